namespace EvviZo {
    using System;
    
    
    /// <summary>
    ///      注意: 以下のプロシージャはデザイナで必要です。
    ///      修正には、デザイナを使用してください。  
    ///      コード エディタでは修正できません。
    /// </summary>
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogAccountCertificate : System.Windows.Forms.Form {
        
        private System.ComponentModel.IContainer components;
        
        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_calc")]
        private System.Windows.Forms.TextBox _tbx_calc;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
        private System.Windows.Forms.Label _Label1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label8")]
        private System.Windows.Forms.Label _Label8;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_ok")]
        private System.Windows.Forms.Button _btn_ok;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_cancel")]
        private System.Windows.Forms.Button _btn_cancel;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_msg")]
        private System.Windows.Forms.Label _lbl_msg;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_calc_payment")]
        private System.Windows.Forms.Label _lbl_calc_payment;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_calc_payment_cap")]
        private System.Windows.Forms.Label _lbl_calc_payment_cap;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_bill_cap")]
        private System.Windows.Forms.Label _lbl_bill_cap;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_bill")]
        private System.Windows.Forms.Label _lbl_bill;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_payment_cap")]
        private System.Windows.Forms.Label _lbl_payment_cap;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_payment")]
        private System.Windows.Forms.Label _lbl_payment;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_remain_cap")]
        private System.Windows.Forms.Label _lbl_remain_cap;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Panel3")]
        private System.Windows.Forms.Panel _Panel3;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LabelEx1")]
        private LabelEx _LabelEx1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_remain")]
        private System.Windows.Forms.Label _lbl_remain;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_staff")]
        private System.Windows.Forms.Label _lbl_staff;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label21")]
        private System.Windows.Forms.Label _Label21;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_paydate")]
        private System.Windows.Forms.Label _lbl_paydate;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pnl_payment_method")]
        private PanelEx _pnl_payment_method;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_payment_card")]
        private System.Windows.Forms.Label _lbl_payment_card;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_cardcorp")]
        private System.Windows.Forms.Label _lbl_cardcorp;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_payment_card_cap")]
        private System.Windows.Forms.Label _lbl_payment_card_cap;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_payment_cash")]
        private System.Windows.Forms.Label _lbl_payment_cash;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_payment_cash_cap")]
        private System.Windows.Forms.Label _lbl_payment_cash_cap;
        [System.Runtime.CompilerServices.AccessedThroughProperty("PanelEx2")]
        private PanelEx _PanelEx2;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_00")]
        private System.Windows.Forms.Button _btn_00;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_clear")]
        private System.Windows.Forms.Button _btn_clear;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_9")]
        private System.Windows.Forms.Button _btn_9;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_8")]
        private System.Windows.Forms.Button _btn_8;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_6")]
        private System.Windows.Forms.Button _btn_6;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_5")]
        private System.Windows.Forms.Button _btn_5;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_7")]
        private System.Windows.Forms.Button _btn_7;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_3")]
        private System.Windows.Forms.Button _btn_3;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_4")]
        private System.Windows.Forms.Button _btn_4;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_2")]
        private System.Windows.Forms.Button _btn_2;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_1")]
        private System.Windows.Forms.Button _btn_1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_0")]
        private System.Windows.Forms.Button _btn_0;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_charge")]
        private System.Windows.Forms.Label _lbl_charge;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_cap_charge")]
        private System.Windows.Forms.Label _lbl_cap_charge;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_repay_cap")]
        private System.Windows.Forms.Label _lbl_repay_cap;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_pt")]
        private System.Windows.Forms.Label _lbl_pt;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_pt_cap")]
        private System.Windows.Forms.Label _lbl_pt_cap;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pnl_progress1")]
        private System.Windows.Forms.Panel _pnl_progress1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_spread1_msg")]
        private System.Windows.Forms.Label _lbl_spread1_msg;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_spread1_worn_anicom")]
        private System.Windows.Forms.Label _lbl_spread1_worn_anicom;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
        private System.Windows.Forms.Label _Label2;
        [System.Runtime.CompilerServices.AccessedThroughProperty("gbx_progress1_worn_anicom")]
        private System.Windows.Forms.GroupBox _gbx_progress1_worn_anicom;
        
        //フォームは Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            try {
                if (disposing && (components != null)) {
                    components.Dispose();
                }
            }
            finally {
                base.Dispose(disposing);
            }
        }
        
        //メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
        //Windows フォーム デザイナを使用して変更できます。  
        //コード エディタは使用しないでください。
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent() {
            this.Label8 = new System.Windows.Forms.Label();
            this.btn_ok = new System.Windows.Forms.Button();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.lbl_msg = new System.Windows.Forms.Label();
            this.lbl_bill_cap = new System.Windows.Forms.Label();
            this.lbl_bill = new System.Windows.Forms.Label();
            this.lbl_payment_cap = new System.Windows.Forms.Label();
            this.lbl_payment = new System.Windows.Forms.Label();
            this.lbl_remain_cap = new System.Windows.Forms.Label();
            this.Panel3 = new System.Windows.Forms.Panel();
            this.lbl_pt = new System.Windows.Forms.Label();
            this.lbl_pt_cap = new System.Windows.Forms.Label();
            this.LabelEx1 = new LabelEx();
            this.lbl_remain = new System.Windows.Forms.Label();
            this.lbl_staff = new System.Windows.Forms.Label();
            this.Label21 = new System.Windows.Forms.Label();
            this.lbl_paydate = new System.Windows.Forms.Label();
            this.pnl_payment_method = new PanelEx();
            this.lbl_payment_card_cap = new System.Windows.Forms.Label();
            this.lbl_payment_card = new System.Windows.Forms.Label();
            this.lbl_cardcorp = new System.Windows.Forms.Label();
            this.lbl_payment_cash = new System.Windows.Forms.Label();
            this.lbl_payment_cash_cap = new System.Windows.Forms.Label();
            this.lbl_repay_cap = new System.Windows.Forms.Label();
            this.pnl_progress1 = new System.Windows.Forms.Panel();
            this.gbx_progress1_worn_anicom = new System.Windows.Forms.GroupBox();
            this.lbl_spread1_worn_anicom = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.lbl_spread1_msg = new System.Windows.Forms.Label();
            this.PanelEx2 = new PanelEx();
            this.lbl_charge = new System.Windows.Forms.Label();
            this.lbl_cap_charge = new System.Windows.Forms.Label();
            this.lbl_calc_payment_cap = new System.Windows.Forms.Label();
            this.lbl_calc_payment = new System.Windows.Forms.Label();
            this.btn_00 = new System.Windows.Forms.Button();
            this.btn_clear = new System.Windows.Forms.Button();
            this.btn_9 = new System.Windows.Forms.Button();
            this.btn_8 = new System.Windows.Forms.Button();
            this.btn_6 = new System.Windows.Forms.Button();
            this.btn_5 = new System.Windows.Forms.Button();
            this.btn_7 = new System.Windows.Forms.Button();
            this.btn_3 = new System.Windows.Forms.Button();
            this.btn_4 = new System.Windows.Forms.Button();
            this.btn_2 = new System.Windows.Forms.Button();
            this.btn_1 = new System.Windows.Forms.Button();
            this.btn_0 = new System.Windows.Forms.Button();
            this.tbx_calc = new System.Windows.Forms.TextBox();
            this.Label1 = new System.Windows.Forms.Label();
            this.Panel3.SuspendLayout();
            this.pnl_payment_method.SuspendLayout();
            this.pnl_progress1.SuspendLayout();
            this.gbx_progress1_worn_anicom.SuspendLayout();
            this.PanelEx2.SuspendLayout();
            this.SuspendLayout();
            // 
            // Label8
            // 
            this.Label8.AutoSize = true;
            this.Label8.Font = new System.Drawing.Font("ＭＳ ゴシック", 9F);
            this.Label8.Location = new System.Drawing.Point(17, 189);
            this.Label8.Name = "Label8";
            this.Label8.Size = new System.Drawing.Size(44, 18);
            this.Label8.TabIndex = 0;
            this.Label8.Text = "請求額";
            this.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // btn_ok
            // 
            this.btn_ok.AutoSize = true;
            this.btn_ok.Location = new System.Drawing.Point(18, 296);
            this.btn_ok.Name = "btn_ok";
            this.btn_ok.Size = new System.Drawing.Size(82, 28);
            this.btn_ok.TabIndex = 3;
            this.btn_ok.Text = "確定(F12)";
            this.btn_ok.UseVisualStyleBackColor = true;
            // 
            // btn_cancel
            // 
            this.btn_cancel.AutoSize = true;
            this.btn_cancel.Location = new System.Drawing.Point(118, 296);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(82, 28);
            this.btn_cancel.TabIndex = 3;
            this.btn_cancel.Text = "取消(ESC)";
            this.btn_cancel.UseVisualStyleBackColor = true;
            // 
            // lbl_msg
            // 
            this.lbl_msg.AutoSize = true;
            this.lbl_msg.Font = new System.Drawing.Font("ＭＳ ゴシック", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_msg.Location = new System.Drawing.Point(17, 270);
            this.lbl_msg.Name = "lbl_msg";
            this.lbl_msg.Size = new System.Drawing.Size(139, 20);
            this.lbl_msg.TabIndex = 0;
            this.lbl_msg.Text = "ｻｰﾋﾞｽ日(基準日)";
            this.lbl_msg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lbl_bill_cap
            // 
            this.lbl_bill_cap.AutoSize = true;
            this.lbl_bill_cap.Font = new System.Drawing.Font("ＭＳ ゴシック", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_bill_cap.Location = new System.Drawing.Point(20, 12);
            this.lbl_bill_cap.Name = "lbl_bill_cap";
            this.lbl_bill_cap.Size = new System.Drawing.Size(74, 20);
            this.lbl_bill_cap.TabIndex = 4;
            this.lbl_bill_cap.Text = "お会計金額";
            // 
            // lbl_bill
            // 
            this.lbl_bill.Font = new System.Drawing.Font("MS UI Gothic", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_bill.Location = new System.Drawing.Point(101, 11);
            this.lbl_bill.Name = "lbl_bill";
            this.lbl_bill.Size = new System.Drawing.Size(92, 19);
            this.lbl_bill.TabIndex = 4;
            this.lbl_bill.Text = "0,000,000";
            this.lbl_bill.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lbl_payment_cap
            // 
            this.lbl_payment_cap.Font = new System.Drawing.Font("ＭＳ ゴシック", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_payment_cap.Location = new System.Drawing.Point(20, 38);
            this.lbl_payment_cap.Name = "lbl_payment_cap";
            this.lbl_payment_cap.Size = new System.Drawing.Size(82, 17);
            this.lbl_payment_cap.TabIndex = 4;
            this.lbl_payment_cap.Text = "請求金額";
            // 
            // lbl_payment
            // 
            this.lbl_payment.Font = new System.Drawing.Font("MS UI Gothic", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_payment.Location = new System.Drawing.Point(101, 37);
            this.lbl_payment.Name = "lbl_payment";
            this.lbl_payment.Size = new System.Drawing.Size(92, 19);
            this.lbl_payment.TabIndex = 4;
            this.lbl_payment.Text = "0,000,000";
            this.lbl_payment.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lbl_remain_cap
            // 
            this.lbl_remain_cap.AutoSize = true;
            this.lbl_remain_cap.Font = new System.Drawing.Font("MS UI Gothic", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_remain_cap.Location = new System.Drawing.Point(19, 127);
            this.lbl_remain_cap.Name = "lbl_remain_cap";
            this.lbl_remain_cap.Size = new System.Drawing.Size(79, 15);
            this.lbl_remain_cap.TabIndex = 4;
            this.lbl_remain_cap.Text = "残金（差額）";
            // 
            // Panel3
            // 
            this.Panel3.BackColor = System.Drawing.Color.White;
            this.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.Panel3.Controls.Add(this.lbl_remain_cap);
            this.Panel3.Controls.Add(this.lbl_payment);
            this.Panel3.Controls.Add(this.lbl_pt);
            this.Panel3.Controls.Add(this.lbl_pt_cap);
            this.Panel3.Controls.Add(this.lbl_payment_cap);
            this.Panel3.Controls.Add(this.pnl_payment_method);
            this.Panel3.Controls.Add(this.Label8);
            this.Panel3.Controls.Add(this.lbl_remain);
            this.Panel3.Controls.Add(this.LabelEx1);
            this.Panel3.Controls.Add(this.lbl_bill);
            this.Panel3.Controls.Add(this.lbl_bill_cap);
            this.Panel3.Controls.Add(this.lbl_msg);
            this.Panel3.Controls.Add(this.lbl_staff);
            this.Panel3.Controls.Add(this.Label21);
            this.Panel3.Controls.Add(this.lbl_paydate);
            this.Panel3.Controls.Add(this.btn_cancel);
            this.Panel3.Controls.Add(this.btn_ok);
            this.Panel3.Font = new System.Drawing.Font("ＭＳ ゴシック", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Panel3.Location = new System.Drawing.Point(10, 11);
            this.Panel3.Name = "Panel3";
            this.Panel3.Size = new System.Drawing.Size(217, 337);
            this.Panel3.TabIndex = 1;
            // 
            // lbl_pt
            // 
            this.lbl_pt.Font = new System.Drawing.Font("MS UI Gothic", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_pt.Location = new System.Drawing.Point(118, 147);
            this.lbl_pt.Name = "lbl_pt";
            this.lbl_pt.Size = new System.Drawing.Size(74, 19);
            this.lbl_pt.TabIndex = 9;
            this.lbl_pt.Text = "0";
            this.lbl_pt.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lbl_pt_cap
            // 
            this.lbl_pt_cap.Font = new System.Drawing.Font("MS UI Gothic", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_pt_cap.Location = new System.Drawing.Point(19, 150);
            this.lbl_pt_cap.Name = "lbl_pt_cap";
            this.lbl_pt_cap.Size = new System.Drawing.Size(73, 18);
            this.lbl_pt_cap.TabIndex = 8;
            this.lbl_pt_cap.Text = "預り金";
            // 
            // LabelEx1
            // 
            this.LabelEx1.BorderColor = System.Drawing.Color.DarkGray;
            this.LabelEx1.BorderWidth = 1F;
            this.LabelEx1.Location = new System.Drawing.Point(8, 176);
            this.LabelEx1.Marker = false;
            this.LabelEx1.MarkerColor = System.Drawing.Color.Black;
            this.LabelEx1.MarkerWidth = 10;
            this.LabelEx1.Name = "LabelEx1";
            this.LabelEx1.Size = new System.Drawing.Size(197, 2);
            this.LabelEx1.TabIndex = 6;
            // 
            // lbl_remain
            // 
            this.lbl_remain.Font = new System.Drawing.Font("MS UI Gothic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_remain.Location = new System.Drawing.Point(92, 125);
            this.lbl_remain.Name = "lbl_remain";
            this.lbl_remain.Size = new System.Drawing.Size(100, 19);
            this.lbl_remain.TabIndex = 4;
            this.lbl_remain.Text = "0,000,000";
            this.lbl_remain.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lbl_staff
            // 
            this.lbl_staff.Font = new System.Drawing.Font("ＭＳ ゴシック", 9F);
            this.lbl_staff.Location = new System.Drawing.Point(102, 213);
            this.lbl_staff.Name = "lbl_staff";
            this.lbl_staff.Size = new System.Drawing.Size(93, 18);
            this.lbl_staff.TabIndex = 0;
            this.lbl_staff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // Label21
            // 
            this.Label21.AutoSize = true;
            this.Label21.Font = new System.Drawing.Font("ＭＳ ゴシック", 9F);
            this.Label21.Location = new System.Drawing.Point(17, 213);
            this.Label21.Name = "Label21";
            this.Label21.Size = new System.Drawing.Size(80, 18);
            this.Label21.TabIndex = 0;
            this.Label21.Text = "担当者";
            this.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lbl_paydate
            // 
            this.lbl_paydate.Font = new System.Drawing.Font("ＭＳ ゴシック", 9F);
            this.lbl_paydate.Location = new System.Drawing.Point(102, 189);
            this.lbl_paydate.Name = "lbl_paydate";
            this.lbl_paydate.Size = new System.Drawing.Size(93, 20);
            this.lbl_paydate.TabIndex = 0;
            this.lbl_paydate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // pnl_payment_method
            // 
            this.pnl_payment_method.BorderColor = System.Drawing.Color.DarkGray;
            this.pnl_payment_method.BorderWidth = 1F;
            this.pnl_payment_method.Controls.Add(this.lbl_payment_card_cap);
            this.pnl_payment_method.Controls.Add(this.lbl_payment_card);
            this.pnl_payment_method.Controls.Add(this.lbl_cardcorp);
            this.pnl_payment_method.Controls.Add(this.lbl_payment_cash);
            this.pnl_payment_method.Controls.Add(this.lbl_payment_cash_cap);
            this.pnl_payment_method.Controls.Add(this.lbl_repay_cap);
            this.pnl_payment_method.Location = new System.Drawing.Point(13, 47);
            this.pnl_payment_method.Name = "pnl_payment_method";
            this.pnl_payment_method.Size = new System.Drawing.Size(189, 70);
            this.pnl_payment_method.TabIndex = 7;
            // 
            // lbl_payment_card_cap
            // 
            this.lbl_payment_card_cap.Font = new System.Drawing.Font("MS UI Gothic", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_payment_card_cap.Location = new System.Drawing.Point(8, 35);
            this.lbl_payment_card_cap.Name = "lbl_payment_card_cap";
            this.lbl_payment_card_cap.Size = new System.Drawing.Size(80, 17);
            this.lbl_payment_card_cap.TabIndex = 4;
            this.lbl_payment_card_cap.Text = "カード金額";
            // 
            // lbl_payment_card
            // 
            this.lbl_payment_card.Font = new System.Drawing.Font("MS UI Gothic", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_payment_card.Location = new System.Drawing.Point(88, 33);
            this.lbl_payment_card.Name = "lbl_payment_card";
            this.lbl_payment_card.Size = new System.Drawing.Size(92, 17);
            this.lbl_payment_card.TabIndex = 4;
            this.lbl_payment_card.Text = "0,000,000";
            this.lbl_payment_card.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lbl_cardcorp
            // 
            this.lbl_cardcorp.AutoSize = true;
            this.lbl_cardcorp.Font = new System.Drawing.Font("ＭＳ ゴシック", 7F);
            this.lbl_cardcorp.Location = new System.Drawing.Point(7, 49);
            this.lbl_cardcorp.Name = "lbl_cardcorp";
            this.lbl_cardcorp.Size = new System.Drawing.Size(147, 15);
            this.lbl_cardcorp.TabIndex = 4;
            this.lbl_cardcorp.Text = "返金はされません（取消を除く）";
            // 
            // lbl_payment_cash
            // 
            this.lbl_payment_cash.Font = new System.Drawing.Font("MS UI Gothic", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_payment_cash.Location = new System.Drawing.Point(88, 13);
            this.lbl_payment_cash.Name = "lbl_payment_cash";
            this.lbl_payment_cash.Size = new System.Drawing.Size(92, 17);
            this.lbl_payment_cash.TabIndex = 4;
            this.lbl_payment_cash.Text = "0,000,000";
            this.lbl_payment_cash.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lbl_payment_cash_cap
            // 
            this.lbl_payment_cash_cap.Font = new System.Drawing.Font("MS UI Gothic", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_payment_cash_cap.Location = new System.Drawing.Point(8, 14);
            this.lbl_payment_cash_cap.Name = "lbl_payment_cash_cap";
            this.lbl_payment_cash_cap.Size = new System.Drawing.Size(80, 17);
            this.lbl_payment_cash_cap.TabIndex = 4;
            this.lbl_payment_cash_cap.Text = "現金金額";
            //
            // lbl_repay_cap
            //
            this.lbl_repay_cap.AutoSize = true;
            this.lbl_repay_cap.Font = new System.Drawing.Font("ＭＳ ゴシック", 16F);
            this.lbl_repay_cap.ForeColor = System.Drawing.Color.Tomato;
            this.lbl_repay_cap.Location = new System.Drawing.Point(60, 20);
            this.lbl_repay_cap.Name = "lbl_repay_cap";
            this.lbl_repay_cap.Size = new System.Drawing.Size(59, 33);
            this.lbl_repay_cap.TabIndex = 8;
            this.lbl_repay_cap.Text = "負入";
            this.lbl_repay_cap.Visible = false;
            // 
            // pnl_progress1
            // 
            this.pnl_progress1.BackColor = System.Drawing.Color.White;
            this.pnl_progress1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnl_progress1.Controls.Add(this.gbx_progress1_worn_anicom);
            this.pnl_progress1.Controls.Add(this.Label2);
            this.pnl_progress1.Controls.Add(this.lbl_spread1_msg);
            this.pnl_progress1.Font = new System.Drawing.Font("MS UI Gothic", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.pnl_progress1.Location = new System.Drawing.Point(238, 11);
            this.pnl_progress1.Name = "pnl_progress1";
            this.pnl_progress1.Size = new System.Drawing.Size(200, 337);
            this.pnl_progress1.TabIndex = 2;
            this.pnl_progress1.Visible = false;
            // 
            // gbx_progress1_worn_anicom
            // 
            this.gbx_progress1_worn_anicom.Controls.Add(this.lbl_spread1_worn_anicom);
            this.gbx_progress1_worn_anicom.Location = new System.Drawing.Point(5, 170);
            this.gbx_progress1_worn_anicom.Name = "gbx_progress1_worn_anicom";
            this.gbx_progress1_worn_anicom.Size = new System.Drawing.Size(188, 90);
            this.gbx_progress1_worn_anicom.TabIndex = 4;
            this.gbx_progress1_worn_anicom.TabStop = false;
            // 
            // lbl_spread1_worn_anicom
            // 
            this.lbl_spread1_worn_anicom.ForeColor = System.Drawing.Color.Tomato;
            this.lbl_spread1_worn_anicom.Location = new System.Drawing.Point(6, 17);
            this.lbl_spread1_worn_anicom.Name = "lbl_spread1_worn_anicom";
            this.lbl_spread1_worn_anicom.Size = new System.Drawing.Size(180, 65);
            this.lbl_spread1_worn_anicom.TabIndex = 2;
            this.lbl_spread1_worn_anicom.Text = "下記【印刷】ボタン押下時には領収証を印刷しますが、\r\n【閉じる】ボタン押下時には、印刷せ" +
    "ず会計完了になります。";
            // 
            // Label2
            // 
            this.Label2.AutoSize = true;
            this.Label2.Font = new System.Drawing.Font("MS UI Gothic", 12F, System.Drawing.FontStyle.Bold);
            this.Label2.Location = new System.Drawing.Point(1, 12);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(197, 20);
            this.Label2.TabIndex = 3;
            this.Label2.Text = "会計が完了致しました。";
            // 
            // lbl_spread1_msg
            // 
            this.lbl_spread1_msg.Location = new System.Drawing.Point(5, 50);
            this.lbl_spread1_msg.Name = "lbl_spread1_msg";
            this.lbl_spread1_msg.Size = new System.Drawing.Size(190, 120);
            this.lbl_spread1_msg.TabIndex = 0;
            this.lbl_spread1_msg.Text = "ご利用ありがとうございました。本日もペットにとって良い一日となりますように。" +
    "\r\n\r\nE ひと言メモ\r\n\r\n\r\n";
            // 
            // PanelEx2
            // 
            this.PanelEx2.BackColor = System.Drawing.Color.RoyalBlue;
            this.PanelEx2.BorderColor = System.Drawing.Color.SteelBlue;
            this.PanelEx2.BorderWidth = 2F;
            this.PanelEx2.Controls.Add(this.lbl_charge);
            this.PanelEx2.Controls.Add(this.lbl_cap_charge);
            this.PanelEx2.Controls.Add(this.lbl_calc_payment_cap);
            this.PanelEx2.Controls.Add(this.lbl_calc_payment);
            this.PanelEx2.Controls.Add(this.btn_00);
            this.PanelEx2.Controls.Add(this.btn_clear);
            this.PanelEx2.Controls.Add(this.btn_9);
            this.PanelEx2.Controls.Add(this.btn_8);
            this.PanelEx2.Controls.Add(this.btn_6);
            this.PanelEx2.Controls.Add(this.btn_5);
            this.PanelEx2.Controls.Add(this.btn_7);
            this.PanelEx2.Controls.Add(this.btn_3);
            this.PanelEx2.Controls.Add(this.btn_4);
            this.PanelEx2.Controls.Add(this.btn_2);
            this.PanelEx2.Controls.Add(this.btn_1);
            this.PanelEx2.Controls.Add(this.btn_0);
            this.PanelEx2.Controls.Add(this.tbx_calc);
            this.PanelEx2.Controls.Add(this.Label1);
            this.PanelEx2.Font = new System.Drawing.Font("ＭＳ ゴシック", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.PanelEx2.Location = new System.Drawing.Point(238, 11);
            this.PanelEx2.Name = "PanelEx2";
            this.PanelEx2.Size = new System.Drawing.Size(160, 315);
            this.PanelEx2.TabIndex = 0;
            // 
            // lbl_charge
            // 
            this.lbl_charge.Font = new System.Drawing.Font("ＭＳ ゴシック", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_charge.ForeColor = System.Drawing.Color.White;
            this.lbl_charge.Location = new System.Drawing.Point(18, 283);
            this.lbl_charge.Name = "lbl_charge";
            this.lbl_charge.Size = new System.Drawing.Size(125, 28);
            this.lbl_charge.TabIndex = 0;
            this.lbl_charge.Text = "0";
            this.lbl_charge.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lbl_cap_charge
            // 
            this.lbl_cap_charge.AutoSize = true;
            this.lbl_cap_charge.Font = new System.Drawing.Font("MS UI Gothic", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_cap_charge.ForeColor = System.Drawing.Color.White;
            this.lbl_cap_charge.Location = new System.Drawing.Point(12, 265);
            this.lbl_cap_charge.Name = "lbl_cap_charge";
            this.lbl_cap_charge.Size = new System.Drawing.Size(40, 17);
            this.lbl_cap_charge.TabIndex = 0;
            this.lbl_cap_charge.Text = "お釣り";
            this.lbl_cap_charge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lbl_calc_payment_cap
            // 
            this.lbl_calc_payment_cap.AutoSize = true;
            this.lbl_calc_payment_cap.Font = new System.Drawing.Font("ＭＳ ゴシック", 9F);
            this.lbl_calc_payment_cap.ForeColor = System.Drawing.Color.White;
            this.lbl_calc_payment_cap.Location = new System.Drawing.Point(12, 38);
            this.lbl_calc_payment_cap.Name = "lbl_calc_payment_cap";
            this.lbl_calc_payment_cap.Size = new System.Drawing.Size(68, 18);
            this.lbl_calc_payment_cap.TabIndex = 0;
            this.lbl_calc_payment_cap.Text = "現金金額";
            this.lbl_calc_payment_cap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lbl_calc_payment
            // 
            this.lbl_calc_payment.Font = new System.Drawing.Font("ＭＳ ゴシック", 9F);
            this.lbl_calc_payment.ForeColor = System.Drawing.Color.White;
            this.lbl_calc_payment.Location = new System.Drawing.Point(74, 37);
            this.lbl_calc_payment.Name = "lbl_calc_payment";
            this.lbl_calc_payment.Size = new System.Drawing.Size(72, 20);
            this.lbl_calc_payment.TabIndex = 0;
            this.lbl_calc_payment.Text = "0";
            this.lbl_calc_payment.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // btn_00
            // 
            this.btn_00.Font = new System.Drawing.Font("ＭＳ ゴシック", 15F, System.Drawing.FontStyle.Bold);
            this.btn_00.Location = new System.Drawing.Point(60, 220);
            this.btn_00.Name = "btn_00";
            this.btn_00.Size = new System.Drawing.Size(39, 39);
            this.btn_00.TabIndex = 2;
            this.btn_00.TabStop = false;
            this.btn_00.Text = "00";
            this.btn_00.UseVisualStyleBackColor = true;
            // 
            // btn_clear
            // 
            this.btn_clear.Font = new System.Drawing.Font("ＭＳ ゴシック", 16F);
            this.btn_clear.Location = new System.Drawing.Point(104, 220);
            this.btn_clear.Name = "btn_clear";
            this.btn_clear.Size = new System.Drawing.Size(39, 39);
            this.btn_clear.TabIndex = 2;
            this.btn_clear.TabStop = false;
            this.btn_clear.Text = "C";
            this.btn_clear.UseVisualStyleBackColor = true;
            // 
            // btn_9
            // 
            this.btn_9.Font = new System.Drawing.Font("ＭＳ ゴシック", 16F);
            this.btn_9.Location = new System.Drawing.Point(104, 97);
            this.btn_9.Name = "btn_9";
            this.btn_9.Size = new System.Drawing.Size(39, 39);
            this.btn_9.TabIndex = 2;
            this.btn_9.TabStop = false;
            this.btn_9.Tag = "9";
            this.btn_9.Text = "9";
            this.btn_9.UseVisualStyleBackColor = true;
            // 
            // btn_8
            // 
            this.btn_8.Font = new System.Drawing.Font("ＭＳ ゴシック", 16F);
            this.btn_8.Location = new System.Drawing.Point(60, 97);
            this.btn_8.Name = "btn_8";
            this.btn_8.Size = new System.Drawing.Size(39, 39);
            this.btn_8.TabIndex = 2;
            this.btn_8.TabStop = false;
            this.btn_8.Tag = "8";
            this.btn_8.Text = "8";
            this.btn_8.UseVisualStyleBackColor = true;
            // 
            // btn_6
            // 
            this.btn_6.Font = new System.Drawing.Font("ＭＳ ゴシック", 16F);
            this.btn_6.Location = new System.Drawing.Point(104, 138);
            this.btn_6.Name = "btn_6";
            this.btn_6.Size = new System.Drawing.Size(39, 39);
            this.btn_6.TabIndex = 2;
            this.btn_6.TabStop = false;
            this.btn_6.Tag = "6";
            this.btn_6.Text = "6";
            this.btn_6.UseVisualStyleBackColor = true;
            // 
            // btn_5
            // 
            this.btn_5.Font = new System.Drawing.Font("ＭＳ ゴシック", 16F);
            this.btn_5.Location = new System.Drawing.Point(60, 138);
            this.btn_5.Name = "btn_5";
            this.btn_5.Size = new System.Drawing.Size(39, 39);
            this.btn_5.TabIndex = 2;
            this.btn_5.TabStop = false;
            this.btn_5.Tag = "5";
            this.btn_5.Text = "5";
            this.btn_5.UseVisualStyleBackColor = true;
            // 
            // btn_7
            // 
            this.btn_7.Font = new System.Drawing.Font("ＭＳ ゴシック", 16F);
            this.btn_7.Location = new System.Drawing.Point(16, 97);
            this.btn_7.Name = "btn_7";
            this.btn_7.Size = new System.Drawing.Size(39, 39);
            this.btn_7.TabIndex = 2;
            this.btn_7.TabStop = false;
            this.btn_7.Tag = "7";
            this.btn_7.Text = "7";
            this.btn_7.UseVisualStyleBackColor = true;
            // 
            // btn_3
            // 
            this.btn_3.Font = new System.Drawing.Font("ＭＳ ゴシック", 16F);
            this.btn_3.Location = new System.Drawing.Point(104, 179);
            this.btn_3.Name = "btn_3";
            this.btn_3.Size = new System.Drawing.Size(39, 39);
            this.btn_3.TabIndex = 2;
            this.btn_3.TabStop = false;
            this.btn_3.Tag = "3";
            this.btn_3.Text = "3";
            this.btn_3.UseVisualStyleBackColor = true;
            // 
            // btn_4
            // 
            this.btn_4.Font = new System.Drawing.Font("ＭＳ ゴシック", 16F);
            this.btn_4.Location = new System.Drawing.Point(16, 138);
            this.btn_4.Name = "btn_4";
            this.btn_4.Size = new System.Drawing.Size(39, 39);
            this.btn_4.TabIndex = 2;
            this.btn_4.TabStop = false;
            this.btn_4.Tag = "4";
            this.btn_4.Text = "4";
            this.btn_4.UseVisualStyleBackColor = true;
            // 
            // btn_2
            // 
            this.btn_2.Font = new System.Drawing.Font("ＭＳ ゴシック", 16F);
            this.btn_2.Location = new System.Drawing.Point(60, 179);
            this.btn_2.Name = "btn_2";
            this.btn_2.Size = new System.Drawing.Size(39, 39);
            this.btn_2.TabIndex = 2;
            this.btn_2.TabStop = false;
            this.btn_2.Tag = "2";
            this.btn_2.Text = "2";
            this.btn_2.UseVisualStyleBackColor = true;
            // 
            // btn_1
            // 
            this.btn_1.Font = new System.Drawing.Font("ＭＳ ゴシック", 16F);
            this.btn_1.Location = new System.Drawing.Point(16, 179);
            this.btn_1.Name = "btn_1";
            this.btn_1.Size = new System.Drawing.Size(39, 39);
            this.btn_1.TabIndex = 2;
            this.btn_1.TabStop = false;
            this.btn_1.Tag = "1";
            this.btn_1.Text = "1";
            this.btn_1.UseVisualStyleBackColor = true;
            // 
            // btn_0
            // 
            this.btn_0.Font = new System.Drawing.Font("ＭＳ ゴシック", 16F);
            this.btn_0.Location = new System.Drawing.Point(16, 220);
            this.btn_0.Name = "btn_0";
            this.btn_0.Size = new System.Drawing.Size(39, 39);
            this.btn_0.TabIndex = 2;
            this.btn_0.TabStop = false;
            this.btn_0.Tag = "0";
            this.btn_0.Text = "0";
            this.btn_0.UseVisualStyleBackColor = true;
            // 
            // tbx_calc
            // 
            this.tbx_calc.Font = new System.Drawing.Font("MS UI Gothic", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.tbx_calc.ImeMode = System.Windows.Forms.ImeMode.Disable;
            this.tbx_calc.Location = new System.Drawing.Point(17, 60);
            this.tbx_calc.MaxLength = 7;
            this.tbx_calc.Name = "tbx_calc";
            this.tbx_calc.Size = new System.Drawing.Size(125, 32);
            this.tbx_calc.TabIndex = 0;
            this.tbx_calc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // Label1
            // 
            this.Label1.AutoSize = true;
            this.Label1.Font = new System.Drawing.Font("MS UI Gothic", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Label1.ForeColor = System.Drawing.Color.White;
            this.Label1.Location = new System.Drawing.Point(10, 11);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(96, 24);
            this.Label1.TabIndex = 0;
            this.Label1.Text = "現金入力";
            this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // DialogAccountCertificate
            // 
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(409, 362);
            this.Controls.Add(this.PanelEx2);
            this.Controls.Add(this.pnl_progress1);
            this.Controls.Add(this.Panel3);
            this.Font = new System.Drawing.Font("ＭＳ ゴシック", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "DialogAccountCertificate";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
            this.Text = "会計";
            this.Panel3.ResumeLayout(false);
            this.Panel3.PerformLayout();
            this.pnl_payment_method.ResumeLayout(false);
            this.pnl_payment_method.PerformLayout();
            this.pnl_progress1.ResumeLayout(false);
            this.pnl_progress1.PerformLayout();
            this.gbx_progress1_worn_anicom.ResumeLayout(false);
            this.PanelEx2.ResumeLayout(false);
            this.PanelEx2.PerformLayout();
            this.ResumeLayout(false);
        }

        internal virtual System.Windows.Forms.TextBox tbx_calc {
            get {
                return this._tbx_calc;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __tbx_calc_TextChangedEventHandler = new System.EventHandler(this.lbl_zangaku_TextChanged);
                System.EventHandler __tbx_calc_LeaveEventHandler = new System.EventHandler(this.tbx_calc_Leave);
                System.Windows.Forms.KeyPressEventHandler __tbx_calc_KeyPressEventHandler = new System.Windows.Forms.KeyPressEventHandler(this.tbx_calc_KeyPress);
                System.Windows.Forms.KeyEventHandler __tbx_calc_KeyDownEventHandler = new System.Windows.Forms.KeyEventHandler(this.tbx_calc_KeyDown);
                System.EventHandler __tbx_calc_EnterEventHandler = new System.EventHandler(this.tbx_calc_Enter);
                if ((this._tbx_calc != null)) {
                    this._tbx_calc.TextChanged -= __tbx_calc_TextChangedEventHandler;
                    this._tbx_calc.Leave -= __tbx_calc_LeaveEventHandler;
                    this._tbx_calc.KeyPress -= __tbx_calc_KeyPressEventHandler;
                    this._tbx_calc.KeyDown -= __tbx_calc_KeyDownEventHandler;
                    this._tbx_calc.Enter -= __tbx_calc_EnterEventHandler;
                }
                this._tbx_calc = value;
                if ((this._tbx_calc != null)) {
                    this._tbx_calc.TextChanged += __tbx_calc_TextChangedEventHandler;
                    this._tbx_calc.Leave += __tbx_calc_LeaveEventHandler;
                    this._tbx_calc.KeyPress += __tbx_calc_KeyPressEventHandler;
                    this._tbx_calc.KeyDown += __tbx_calc_KeyDownEventHandler;
                    this._tbx_calc.Enter += __tbx_calc_EnterEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Label Label1 {
            get {
                return this._Label1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label8 {
            get {
                return this._Label8;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label8 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_ok {
            get {
                return this._btn_ok;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_ok_ClickEventHandler = new System.EventHandler(this.btn_ok_Click);
                if ((this._btn_ok != null)) {
                    this._btn_ok.Click -= __btn_ok_ClickEventHandler;
                }
                this._btn_ok = value;
                if ((this._btn_ok != null)) {
                    this._btn_ok.Click += __btn_ok_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_cancel {
            get {
                return this._btn_cancel;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_cancel_ClickEventHandler = new System.EventHandler(this.btn_cancel_Click);
                if ((this._btn_cancel != null)) {
                    this._btn_cancel.Click -= __btn_cancel_ClickEventHandler;
                }
                this._btn_cancel = value;
                if ((this._btn_cancel != null)) {
                    this._btn_cancel.Click += __btn_cancel_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_msg {
            get {
                return this._lbl_msg;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_msg = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_calc_payment {
            get {
                return this._lbl_calc_payment;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_calc_payment = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_calc_payment_cap {
            get {
                return this._lbl_calc_payment_cap;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_calc_payment_cap = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_bill_cap {
            get {
                return this._lbl_bill_cap;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_bill_cap = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_bill {
            get {
                return this._lbl_bill;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_bill = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_payment_cap {
            get {
                return this._lbl_payment_cap;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_payment_cap = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_payment {
            get {
                return this._lbl_payment;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_payment = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_remain_cap {
            get {
                return this._lbl_remain_cap;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_remain_cap = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel3 {
            get {
                return this._Panel3;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel3 = value;
            }
        }
        
        internal virtual LabelEx LabelEx1 {
            get {
                return this._LabelEx1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LabelEx1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_remain {
            get {
                return this._lbl_remain;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_remain = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_staff {
            get {
                return this._lbl_staff;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_staff = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label21 {
            get {
                return this._Label21;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label21 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_paydate {
            get {
                return this._lbl_paydate;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_paydate = value;
            }
        }
        
        internal virtual PanelEx pnl_payment_method {
            get {
                return this._pnl_payment_method;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._pnl_payment_method = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_payment_card {
            get {
                return this._lbl_payment_card;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_payment_card = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_cardcorp {
            get {
                return this._lbl_cardcorp;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_cardcorp = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_payment_card_cap {
            get {
                return this._lbl_payment_card_cap;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_payment_card_cap = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_payment_cash {
            get {
                return this._lbl_payment_cash;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_payment_cash = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_payment_cash_cap {
            get {
                return this._lbl_payment_cash_cap;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_payment_cash_cap = value;
            }
        }
        
        internal virtual PanelEx PanelEx2 {
            get {
                return this._PanelEx2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._PanelEx2 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_00 {
            get {
                return this._btn_00;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_00_ClickEventHandler = new System.EventHandler(this.btn_00_Click);
                if ((this._btn_00 != null)) {
                    this._btn_00.Click -= __btn_00_ClickEventHandler;
                }
                this._btn_00 = value;
                if ((this._btn_00 != null)) {
                    this._btn_00.Click += __btn_00_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_clear {
            get {
                return this._btn_clear;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_clear_ClickEventHandler = new System.EventHandler(this.btn_clear_Click);
                if ((this._btn_clear != null)) {
                    this._btn_clear.Click -= __btn_clear_ClickEventHandler;
                }
                this._btn_clear = value;
                if ((this._btn_clear != null)) {
                    this._btn_clear.Click += __btn_clear_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_9 {
            get {
                return this._btn_9;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_9_ClickEventHandler = new System.EventHandler(this.btn_N_Click);
                if ((this._btn_9 != null)) {
                    this._btn_9.Click -= __btn_9_ClickEventHandler;
                }
                this._btn_9 = value;
                if ((this._btn_9 != null)) {
                    this._btn_9.Click += __btn_9_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_8 {
            get {
                return this._btn_8;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_8_ClickEventHandler = new System.EventHandler(this.btn_N_Click);
                if ((this._btn_8 != null)) {
                    this._btn_8.Click -= __btn_8_ClickEventHandler;
                }
                this._btn_8 = value;
                if ((this._btn_8 != null)) {
                    this._btn_8.Click += __btn_8_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_6 {
            get {
                return this._btn_6;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_6_ClickEventHandler = new System.EventHandler(this.btn_N_Click);
                if ((this._btn_6 != null)) {
                    this._btn_6.Click -= __btn_6_ClickEventHandler;
                }
                this._btn_6 = value;
                if ((this._btn_6 != null)) {
                    this._btn_6.Click += __btn_6_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_5 {
            get {
                return this._btn_5;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_5_ClickEventHandler = new System.EventHandler(this.btn_N_Click);
                if ((this._btn_5 != null)) {
                    this._btn_5.Click -= __btn_5_ClickEventHandler;
                }
                this._btn_5 = value;
                if ((this._btn_5 != null)) {
                    this._btn_5.Click += __btn_5_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_7 {
            get {
                return this._btn_7;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_7_ClickEventHandler = new System.EventHandler(this.btn_N_Click);
                if ((this._btn_7 != null)) {
                    this._btn_7.Click -= __btn_7_ClickEventHandler;
                }
                this._btn_7 = value;
                if ((this._btn_7 != null)) {
                    this._btn_7.Click += __btn_7_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_3 {
            get {
                return this._btn_3;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_3_ClickEventHandler = new System.EventHandler(this.btn_N_Click);
                if ((this._btn_3 != null)) {
                    this._btn_3.Click -= __btn_3_ClickEventHandler;
                }
                this._btn_3 = value;
                if ((this._btn_3 != null)) {
                    this._btn_3.Click += __btn_3_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_4 {
            get {
                return this._btn_4;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_4_ClickEventHandler = new System.EventHandler(this.btn_N_Click);
                if ((this._btn_4 != null)) {
                    this._btn_4.Click -= __btn_4_ClickEventHandler;
                }
                this._btn_4 = value;
                if ((this._btn_4 != null)) {
                    this._btn_4.Click += __btn_4_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_2 {
            get {
                return this._btn_2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_2_ClickEventHandler = new System.EventHandler(this.btn_N_Click);
                if ((this._btn_2 != null)) {
                    this._btn_2.Click -= __btn_2_ClickEventHandler;
                }
                this._btn_2 = value;
                if ((this._btn_2 != null)) {
                    this._btn_2.Click += __btn_2_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_1 {
            get {
                return this._btn_1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_1_ClickEventHandler = new System.EventHandler(this.btn_N_Click);
                if ((this._btn_1 != null)) {
                    this._btn_1.Click -= __btn_1_ClickEventHandler;
                }
                this._btn_1 = value;
                if ((this._btn_1 != null)) {
                    this._btn_1.Click += __btn_1_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_0 {
            get {
                return this._btn_0;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler __btn_0_ClickEventHandler = new System.EventHandler(this.btn_N_Click);
                if ((this._btn_0 != null)) {
                    this._btn_0.Click -= __btn_0_ClickEventHandler;
                }
                this._btn_0 = value;
                if ((this._btn_0 != null)) {
                    this._btn_0.Click += __btn_0_ClickEventHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_charge {
            get {
                return this._lbl_charge;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_charge = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_cap_charge {
            get {
                return this._lbl_cap_charge;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_cap_charge = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_repay_cap {
            get {
                return this._lbl_repay_cap;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_repay_cap = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_pt {
            get {
                return this._lbl_pt;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_pt = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_pt_cap {
            get {
                return this._lbl_pt_cap;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_pt_cap = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel pnl_progress1 {
            get {
                return this._pnl_progress1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._pnl_progress1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_spread1_msg {
            get {
                return this._lbl_spread1_msg;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_spread1_msg = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_spread1_worn_anicom {
            get {
                return this._lbl_spread1_worn_anicom;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_spread1_worn_anicom = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label2 {
            get {
                return this._Label2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label2 = value;
            }
        }
        
        internal virtual System.Windows.Forms.GroupBox gbx_progress1_worn_anicom {
            get {
                return this._gbx_progress1_worn_anicom;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._gbx_progress1_worn_anicom = value;
            }
        }
    }
}
