using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{

    [DesignerGenerated]
    public partial class DialogSalesEditChangePay : Form

    { 

        // Form は新しいコンポーネントの一覧をクリーンアップするため dispose をオーバーライドします。

        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && this.components != null)
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Windows フォーム デザイナーで必要です。

        private System.ComponentModel.IContainer components;

        // メモ : 以下のプロシージャは Windows フォーム デザイナーで必要です。
        // Windows フォーム デザイナーを使用して変更できます。  
        // コード エディターを使用して変更しないでください。

        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.pnl_btns = new System.Windows.Forms.Panel();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.btn_ok = new System.Windows.Forms.Button();
            this.cbbx_payment_creditcardcorp = new System.Windows.Forms.ComboBox();
            this.lbl_payment_edit_creditcard_cap = new System.Windows.Forms.Label();
            this.gbx_paymentterm = new System.Windows.Forms.GroupBox();
            this.rbtn_payment_creditcardall = new System.Windows.Forms.RadioButton();
            this.rbtn_payment_cashall = new System.Windows.Forms.RadioButton();
            this.rbtn_payment_none = new System.Windows.Forms.RadioButton();
            this.rbtn_payment_both = new System.Windows.Forms.RadioButton();
            this.tbx_payment_cash = new System.Windows.Forms.TextBox();
            this.tbx_payment_creditcard = new System.Windows.Forms.TextBox();
            this.lbl_payment_edit_cash_cap = new System.Windows.Forms.Label();
            this.lbl_payment_result_cap = new System.Windows.Forms.Label();
            this.lbl_payment_result = new System.Windows.Forms.Label();
            this.Label172 = new System.Windows.Forms.Label();
            this.lbl_remain_result = new System.Windows.Forms.Label();
            this.Label121 = new System.Windows.Forms.Label();
            this.lbl_bill_result = new System.Windows.Forms.Label();
            this.Panel2 = new System.Windows.Forms.Panel();
            this.Label1 = new System.Windows.Forms.Label();
            this.btn_dummy = new System.Windows.Forms.Button();
            this.pnl_btns.SuspendLayout();
            this.gbx_paymentterm.SuspendLayout();
            this.Panel2.SuspendLayout();
            this.SuspendLayout();
            // 
            // pnl_btns
            // 
            this.pnl_btns.Controls.Add(this.btn_cancel);
            this.pnl_btns.Controls.Add(this.btn_ok);
            this.pnl_btns.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.pnl_btns.Location = new System.Drawing.Point(0, 264);
            this.pnl_btns.Name = "pnl_btns";
            this.pnl_btns.Size = new System.Drawing.Size(720, 40);
            this.pnl_btns.TabIndex = 36;
            // 
            // btn_cancel
            // 
            this.btn_cancel.BackColor = System.Drawing.SystemColors.Control;
            this.btn_cancel.ForeColor = System.Drawing.SystemColors.ControlText;
            this.btn_cancel.Location = new System.Drawing.Point(600, 8);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(104, 26);
            this.btn_cancel.TabIndex = 1;
            this.btn_cancel.Text = "キャンセル(&C)";
            this.btn_cancel.UseVisualStyleBackColor = false;
            // 
            // btn_ok
            // 
            this.btn_ok.BackColor = System.Drawing.SystemColors.Control;
            this.btn_ok.Enabled = false;
            this.btn_ok.ForeColor = System.Drawing.SystemColors.ControlText;
            this.btn_ok.Location = new System.Drawing.Point(488, 8);
            this.btn_ok.Name = "btn_ok";
            this.btn_ok.Size = new System.Drawing.Size(104, 26);
            this.btn_ok.TabIndex = 0;
            this.btn_ok.Text = "OK(&O)";
            this.btn_ok.UseVisualStyleBackColor = false;
            // 
            // cbbx_payment_creditcardcorp
            // 
            this.cbbx_payment_creditcardcorp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbbx_payment_creditcardcorp.Location = new System.Drawing.Point(632, 104);
            this.cbbx_payment_creditcardcorp.Name = "cbbx_payment_creditcardcorp";
            this.cbbx_payment_creditcardcorp.Size = new System.Drawing.Size(64, 20);
            this.cbbx_payment_creditcardcorp.TabIndex = 44;
            this.cbbx_payment_creditcardcorp.Visible = false;
            // 
            // lbl_payment_edit_creditcard_cap
            // 
            this.lbl_payment_edit_creditcard_cap.BackColor = System.Drawing.SystemColors.Control;
            this.lbl_payment_edit_creditcard_cap.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.lbl_payment_edit_creditcard_cap.ForeColor = System.Drawing.SystemColors.ControlText;
            this.lbl_payment_edit_creditcard_cap.Location = new System.Drawing.Point(256, 104);
            this.lbl_payment_edit_creditcard_cap.Name = "lbl_payment_edit_creditcard_cap";
            this.lbl_payment_edit_creditcard_cap.Size = new System.Drawing.Size(88, 20);
            this.lbl_payment_edit_creditcard_cap.TabIndex = 43;
            this.lbl_payment_edit_creditcard_cap.Text = "クレジットカード";
            this.lbl_payment_edit_creditcard_cap.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // gbx_paymentterm
            // 
            this.gbx_paymentterm.BackColor = System.Drawing.SystemColors.Control;
            this.gbx_paymentterm.Controls.Add(this.rbtn_payment_creditcardall);
            this.gbx_paymentterm.Controls.Add(this.rbtn_payment_cashall);
            this.gbx_paymentterm.Controls.Add(this.rbtn_payment_none);
            this.gbx_paymentterm.Controls.Add(this.rbtn_payment_both);
            this.gbx_paymentterm.Location = new System.Drawing.Point(48, 8);
            this.gbx_paymentterm.Name = "gbx_paymentterm";
            this.gbx_paymentterm.Padding = new System.Windows.Forms.Padding(0);
            this.gbx_paymentterm.Size = new System.Drawing.Size(224, 80);
            this.gbx_paymentterm.TabIndex = 38;
            this.gbx_paymentterm.TabStop = false;
            this.gbx_paymentterm.Text = "お支払方法";
            // 
            // rbtn_payment_creditcardall
            // 
            this.rbtn_payment_creditcardall.BackColor = System.Drawing.SystemColors.Control;
            this.rbtn_payment_creditcardall.Cursor = System.Windows.Forms.Cursors.Default;
            this.rbtn_payment_creditcardall.ForeColor = System.Drawing.SystemColors.ControlText;
            this.rbtn_payment_creditcardall.Location = new System.Drawing.Point(8, 56);
            this.rbtn_payment_creditcardall.Name = "rbtn_payment_creditcardall";
            this.rbtn_payment_creditcardall.Size = new System.Drawing.Size(208, 16);
            this.rbtn_payment_creditcardall.TabIndex = 3;
            this.rbtn_payment_creditcardall.Text = "全額クレジットカード";
            this.rbtn_payment_creditcardall.UseVisualStyleBackColor = false;
            // 
            // rbtn_payment_cashall
            // 
            this.rbtn_payment_cashall.BackColor = System.Drawing.SystemColors.Control;
            this.rbtn_payment_cashall.Cursor = System.Windows.Forms.Cursors.Default;
            this.rbtn_payment_cashall.ForeColor = System.Drawing.SystemColors.ControlText;
            this.rbtn_payment_cashall.Location = new System.Drawing.Point(8, 40);
            this.rbtn_payment_cashall.Name = "rbtn_payment_cashall";
            this.rbtn_payment_cashall.Size = new System.Drawing.Size(208, 16);
            this.rbtn_payment_cashall.TabIndex = 2;
            this.rbtn_payment_cashall.Text = "全額現金";
            this.rbtn_payment_cashall.UseVisualStyleBackColor = false;
            // 
            // rbtn_payment_none
            // 
            this.rbtn_payment_none.BackColor = System.Drawing.SystemColors.Control;
            this.rbtn_payment_none.Checked = true;
            this.rbtn_payment_none.Cursor = System.Windows.Forms.Cursors.Default;
            this.rbtn_payment_none.ForeColor = System.Drawing.SystemColors.ControlText;
            this.rbtn_payment_none.Location = new System.Drawing.Point(8, 16);
            this.rbtn_payment_none.Name = "rbtn_payment_none";
            this.rbtn_payment_none.Size = new System.Drawing.Size(208, 16);
            this.rbtn_payment_none.TabIndex = 0;
            this.rbtn_payment_none.TabStop = true;
            this.rbtn_payment_none.Text = "未入金";
            this.rbtn_payment_none.UseVisualStyleBackColor = false;
            // 
            // rbtn_payment_both
            // 
            this.rbtn_payment_both.BackColor = System.Drawing.SystemColors.Control;
            this.rbtn_payment_both.Cursor = System.Windows.Forms.Cursors.Default;
            this.rbtn_payment_both.ForeColor = System.Drawing.SystemColors.ControlText;
            this.rbtn_payment_both.Location = new System.Drawing.Point(8, 72);
            this.rbtn_payment_both.Name = "rbtn_payment_both";
            this.rbtn_payment_both.Size = new System.Drawing.Size(208, 16);
            this.rbtn_payment_both.TabIndex = 1;
            this.rbtn_payment_both.Text = "現金(一部)・ｸﾚｼﾞｯﾄ(一部)併用";
            this.rbtn_payment_both.UseVisualStyleBackColor = false;
            // 
            // tbx_payment_cash
            // 
            this.tbx_payment_cash.BackColor = System.Drawing.SystemColors.Window;
            this.tbx_payment_cash.ImeMode = System.Windows.Forms.ImeMode.Off;
            this.tbx_payment_cash.Location = new System.Drawing.Point(344, 80);
            this.tbx_payment_cash.MaxLength = 8;
            this.tbx_payment_cash.Name = "tbx_payment_cash";
            this.tbx_payment_cash.Size = new System.Drawing.Size(88, 19);
            this.tbx_payment_cash.TabIndex = 40;
            this.tbx_payment_cash.Text = "12355";
            this.tbx_payment_cash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // tbx_payment_creditcard
            // 
            this.tbx_payment_creditcard.BackColor = System.Drawing.SystemColors.Window;
            this.tbx_payment_creditcard.ImeMode = System.Windows.Forms.ImeMode.Off;
            this.tbx_payment_creditcard.Location = new System.Drawing.Point(344, 104);
            this.tbx_payment_creditcard.MaxLength = 8;
            this.tbx_payment_creditcard.Name = "tbx_payment_creditcard";
            this.tbx_payment_creditcard.Size = new System.Drawing.Size(88, 19);
            this.tbx_payment_creditcard.TabIndex = 42;
            this.tbx_payment_creditcard.Text = "12355";
            this.tbx_payment_creditcard.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // lbl_payment_edit_cash_cap
            // 
            this.lbl_payment_edit_cash_cap.BackColor = System.Drawing.SystemColors.Control;
            this.lbl_payment_edit_cash_cap.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.lbl_payment_edit_cash_cap.ForeColor = System.Drawing.SystemColors.ControlText;
            this.lbl_payment_edit_cash_cap.Location = new System.Drawing.Point(296, 80);
            this.lbl_payment_edit_cash_cap.Name = "lbl_payment_edit_cash_cap";
            this.lbl_payment_edit_cash_cap.Size = new System.Drawing.Size(48, 23);
            this.lbl_payment_edit_cash_cap.TabIndex = 39;
            this.lbl_payment_edit_cash_cap.Text = "現金";
            this.lbl_payment_edit_cash_cap.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lbl_payment_result_cap
            // 
            this.lbl_payment_result_cap.BackColor = System.Drawing.SystemColors.Control;
            this.lbl_payment_result_cap.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.lbl_payment_result_cap.ForeColor = System.Drawing.SystemColors.ControlText;
            this.lbl_payment_result_cap.Location = new System.Drawing.Point(48, 128);
            this.lbl_payment_result_cap.Name = "lbl_payment_result_cap";
            this.lbl_payment_result_cap.Size = new System.Drawing.Size(72, 16);
            this.lbl_payment_result_cap.TabIndex = 45;
            this.lbl_payment_result_cap.Text = "支払合計";
            // 
            // lbl_payment_result
            // 
            this.lbl_payment_result.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(255)))));
            this.lbl_payment_result.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lbl_payment_result.Enabled = false;
            this.lbl_payment_result.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.lbl_payment_result.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(64)))), ((int)(((byte)(0)))), ((int)(((byte)(64)))));
            this.lbl_payment_result.Location = new System.Drawing.Point(120, 127);
            this.lbl_payment_result.Name = "lbl_payment_result";
            this.lbl_payment_result.Padding = new System.Windows.Forms.Padding(3);
            this.lbl_payment_result.Size = new System.Drawing.Size(112, 21);
            this.lbl_payment_result.TabIndex = 46;
            this.lbl_payment_result.Text = "0000";
            this.lbl_payment_result.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // Label172
            // 
            this.Label172.BackColor = System.Drawing.SystemColors.Control;
            this.Label172.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.Label172.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label172.Location = new System.Drawing.Point(256, 128);
            this.Label172.Name = "Label172";
            this.Label172.Size = new System.Drawing.Size(48, 16);
            this.Label172.TabIndex = 47;
            this.Label172.Text = "つり銭";
            this.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lbl_remain_result
            // 
            this.lbl_remain_result.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(255)))));
            this.lbl_remain_result.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lbl_remain_result.Enabled = false;
            this.lbl_remain_result.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.lbl_remain_result.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(64)))), ((int)(((byte)(0)))), ((int)(((byte)(64)))));
            this.lbl_remain_result.Location = new System.Drawing.Point(328, 127);
            this.lbl_remain_result.Name = "lbl_remain_result";
            this.lbl_remain_result.Padding = new System.Windows.Forms.Padding(3);
            this.lbl_remain_result.Size = new System.Drawing.Size(112, 21);
            this.lbl_remain_result.TabIndex = 48;
            this.lbl_remain_result.Text = "0000";
            this.lbl_remain_result.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // Label121
            // 
            this.Label121.BackColor = System.Drawing.SystemColors.Control;
            this.Label121.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.Label121.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label121.Location = new System.Drawing.Point(256, 153);
            this.Label121.Name = "Label121";
            this.Label121.Size = new System.Drawing.Size(64, 16);
            this.Label121.TabIndex = 49;
            this.Label121.Text = "伝票合計";
            // 
            // lbl_bill_result
            // 
            this.lbl_bill_result.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(255)))));
            this.lbl_bill_result.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lbl_bill_result.Enabled = false;
            this.lbl_bill_result.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.lbl_bill_result.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(64)))), ((int)(((byte)(0)))), ((int)(((byte)(64)))));
            this.lbl_bill_result.Location = new System.Drawing.Point(328, 151);
            this.lbl_bill_result.Name = "lbl_bill_result";
            this.lbl_bill_result.Padding = new System.Windows.Forms.Padding(3);
            this.lbl_bill_result.Size = new System.Drawing.Size(112, 21);
            this.lbl_bill_result.TabIndex = 50;
            this.lbl_bill_result.Text = "0000";
            this.lbl_bill_result.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // Panel2
            // 
            this.Panel2.BackColor = System.Drawing.SystemColors.Control;
            this.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.Panel2.Controls.Add(this.lbl_payment_result_cap);
            this.Panel2.Controls.Add(this.lbl_bill_result);
            this.Panel2.Controls.Add(this.tbx_payment_cash);
            this.Panel2.Controls.Add(this.Label121);
            this.Panel2.Controls.Add(this.cbbx_payment_creditcardcorp);
            this.Panel2.Controls.Add(this.Label172);
            this.Panel2.Controls.Add(this.lbl_payment_edit_creditcard_cap);
            this.Panel2.Controls.Add(this.gbx_paymentterm);
            this.Panel2.Controls.Add(this.lbl_remain_result);
            this.Panel2.Controls.Add(this.lbl_payment_edit_cash_cap);
            this.Panel2.Controls.Add(this.tbx_payment_creditcard);
            this.Panel2.Controls.Add(this.lbl_payment_result);
            this.Panel2.Location = new System.Drawing.Point(8, 24);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new System.Drawing.Size(448, 184);
            this.Panel2.TabIndex = 37;
            // 
            // Label1
            // 
            this.Label1.BackColor = System.Drawing.SystemColors.Control;
            this.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.Label1.Font = new System.Drawing.Font("MS UI Gothic", 10F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Label1.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label1.Location = new System.Drawing.Point(8, 8);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(112, 16);
            this.Label1.TabIndex = 35;
            this.Label1.Text = "支払方法の変更";
            // 
            // btn_dummy
            // 
            this.btn_dummy.BackColor = System.Drawing.SystemColors.Control;
            this.btn_dummy.ForeColor = System.Drawing.SystemColors.ControlText;
            this.btn_dummy.Location = new System.Drawing.Point(0, 280);
            this.btn_dummy.Name = "btn_dummy";
            this.btn_dummy.Size = new System.Drawing.Size(104, 26);
            this.btn_dummy.TabIndex = 51;
            this.btn_dummy.Text = "キャンセル(&C)";
            this.btn_dummy.UseVisualStyleBackColor = false;
            // 
            // DialogSalesEditChangePay
            // 
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
            this.ClientSize = new System.Drawing.Size(720, 304);
            this.Controls.Add(this.pnl_btns);
            this.Controls.Add(this.Panel2);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.btn_dummy);
            this.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.Name = "DialogSalesEditChangePay";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "売上入力 > 支払方法の変更";
            this.pnl_btns.ResumeLayout(false);
            this.gbx_paymentterm.ResumeLayout(false);
            this.Panel2.ResumeLayout(false);
            this.Panel2.PerformLayout();
            this.ResumeLayout(false);

        }

        private Panel _pnl_btns;
        private Button _btn_cancel;
        private Button _btn_ok;
        private ComboBox _cbbx_payment_creditcardcorp;
        private Label _lbl_payment_edit_creditcard_cap;
        private GroupBox _gbx_paymentterm;
        private RadioButton _rbtn_payment_creditcardall;
        private RadioButton _rbtn_payment_cashall;
        private RadioButton _rbtn_payment_none;
        private RadioButton _rbtn_payment_both;
        private TextBox _tbx_payment_cash;
        private TextBox _tbx_payment_creditcard;
        private Label _lbl_payment_edit_cash_cap;
        private Label _lbl_payment_result_cap;
        private Label _lbl_payment_result;
        private Label _Label172;
        private Label _lbl_remain_result;
        private Label _Label121;
        private Label _lbl_bill_result;
        private Panel _Panel2;
        private Label _Label1;
        private Button _btn_dummy;

        internal virtual Panel pnl_btns
        {
            get => this._pnl_btns;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._pnl_btns = value;
        }

        internal virtual Button btn_cancel
        {
            get => this._btn_cancel;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = this.btn_cancel_Click;
                if (this._btn_cancel != null)
                {
                    this._btn_cancel.Click -= click;
                }
                this._btn_cancel = value;
                if (this._btn_cancel != null)
                {
                    this._btn_cancel.Click += click;
                }
            }
        }

        internal virtual Button btn_ok
        {
            get => this._btn_ok;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = this.btn_ok_Click;
                if (this._btn_ok != null)
                {
                    this._btn_ok.Click -= click;
                }
                this._btn_ok = value;
                if (this._btn_ok != null)
                {
                    this._btn_ok.Click += click;
                }
            }
        }

        internal virtual ComboBox cbbx_payment_creditcardcorp
        {
            get => this._cbbx_payment_creditcardcorp;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._cbbx_payment_creditcardcorp = value;
        }

        internal virtual Label lbl_payment_edit_creditcard_cap
        {
            get => this._lbl_payment_edit_creditcard_cap;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._lbl_payment_edit_creditcard_cap = value;
        }

        internal virtual GroupBox gbx_paymentterm
        {
            get => this._gbx_paymentterm;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._gbx_paymentterm = value;
        }

        internal virtual RadioButton rbtn_payment_creditcardall
        {
            get => this._rbtn_payment_creditcardall;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChanged = this.rbtn_payment_creditcardall_CheckedChanged;
                if (this._rbtn_payment_creditcardall != null)
                {
                    this._rbtn_payment_creditcardall.CheckedChanged -= checkedChanged;
                }
                this._rbtn_payment_creditcardall = value;
                if (this._rbtn_payment_creditcardall != null)
                {
                    this._rbtn_payment_creditcardall.CheckedChanged += checkedChanged;
                }
            }
        }

        internal virtual RadioButton rbtn_payment_cashall
        {
            get => this._rbtn_payment_cashall;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChanged = this.rbtn_payment_cashall_CheckedChanged;
                if (this._rbtn_payment_cashall != null)
                {
                    this._rbtn_payment_cashall.CheckedChanged -= checkedChanged;
                }
                this._rbtn_payment_cashall = value;
                if (this._rbtn_payment_cashall != null)
                {
                    this._rbtn_payment_cashall.CheckedChanged += checkedChanged;
                }
            }
        }

        internal virtual RadioButton rbtn_payment_none
        {
            get => this._rbtn_payment_none;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChanged = this.rbtn_payment_none_CheckedChanged;
                if (this._rbtn_payment_none != null)
                {
                    this._rbtn_payment_none.CheckedChanged -= checkedChanged;
                }
                this._rbtn_payment_none = value;
                if (this._rbtn_payment_none != null)
                {
                    this._rbtn_payment_none.CheckedChanged += checkedChanged;
                }
            }
        }

        internal virtual RadioButton rbtn_payment_both
        {
            get => this._rbtn_payment_both;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChanged = this.rbtn_payment_both_CheckedChanged;
                if (this._rbtn_payment_both != null)
                {
                    this._rbtn_payment_both.CheckedChanged -= checkedChanged;
                }
                this._rbtn_payment_both = value;
                if (this._rbtn_payment_both != null)
                {
                    this._rbtn_payment_both.CheckedChanged += checkedChanged;
                }
            }
        }

        internal virtual TextBox tbx_payment_cash
        {
            get => this._tbx_payment_cash;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler mouseDown = this.tbx_payment_cash_MouseDown;
                KeyPressEventHandler keyPress = this.tbx_payment_cash_KeyPress;
                EventHandler leave = this.tbx_payment_cash_Leave;
                EventHandler enter = this.tbx_payment_cash_Enter;
                if (this._tbx_payment_cash != null)
                {
                    this._tbx_payment_cash.MouseDown -= mouseDown;
                    this._tbx_payment_cash.KeyPress -= keyPress;
                    this._tbx_payment_cash.Leave -= leave;
                    this._tbx_payment_cash.Enter -= enter;
                }
                this._tbx_payment_cash = value;
                if (this._tbx_payment_cash != null)
                {
                    this._tbx_payment_cash.MouseDown += mouseDown;
                    this._tbx_payment_cash.KeyPress += keyPress;
                    this._tbx_payment_cash.Leave += leave;
                    this._tbx_payment_cash.Enter += enter;
                }
            }
        }

        internal virtual TextBox tbx_payment_creditcard
        {
            get => this._tbx_payment_creditcard;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler mouseDown = this.tbx_payment_creditcard_MouseDown;
                KeyPressEventHandler keyPress = this.tbx_payment_creditcard_KeyPress;
                EventHandler leave = this.tbx_payment_creditcard_Leave;
                EventHandler enter = this.tbx_payment_creditcard_Enter;
                if (this._tbx_payment_creditcard != null)
                {
                    this._tbx_payment_creditcard.MouseDown -= mouseDown;
                    this._tbx_payment_creditcard.KeyPress -= keyPress;
                    this._tbx_payment_creditcard.Leave -= leave;
                    this._tbx_payment_creditcard.Enter -= enter;
                }
                this._tbx_payment_creditcard = value;
                if (this._tbx_payment_creditcard != null)
                {
                    this._tbx_payment_creditcard.MouseDown += mouseDown;
                    this._tbx_payment_creditcard.KeyPress += keyPress;
                    this._tbx_payment_creditcard.Leave += leave;
                    this._tbx_payment_creditcard.Enter += enter;
                }
            }
        }

        internal virtual Label lbl_payment_edit_cash_cap
        {
            get => this._lbl_payment_edit_cash_cap;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._lbl_payment_edit_cash_cap = value;
        }

        internal virtual Label lbl_payment_result_cap
        {
            get => this._lbl_payment_result_cap;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._lbl_payment_result_cap = value;
        }

        internal virtual Label lbl_payment_result
        {
            get => this._lbl_payment_result;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._lbl_payment_result = value;
        }

        internal virtual Label Label172
        {
            get => this._Label172;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Label172 = value;
        }

        internal virtual Label lbl_remain_result
        {
            get => this._lbl_remain_result;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._lbl_remain_result = value;
        }

        internal virtual Label Label121
        {
            get => this._Label121;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Label121 = value;
        }

        internal virtual Label lbl_bill_result
        {
            get => this._lbl_bill_result;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._lbl_bill_result = value;
        }

        internal virtual Panel Panel2
        {
            get => this._Panel2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Panel2 = value;
        }

        internal virtual Label Label1
        {
            get => this._Label1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Label1 = value;
        }

        internal virtual Button btn_dummy
        {
            get => this._btn_dummy;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._btn_dummy = value;
        }

        private readonly int _mode = 0;

        private readonly int _cash = 0;

        private readonly int _card = 0;

        private readonly string _paymenttype = "";

        internal int intRes = 0;

        internal int intChangeCash = 0;

        internal string strChangePayType = "";

        internal int intChangeBillCash = 0;

        internal int intChangeBillCard = 0;

        private bool blnFirstSelect = false;

        private string txtPrevious = "";

        private string txtPrevious2 = "";

        internal DialogSalesEditChangePay(int mode, int cash, int card, string paymenttype)
        {
            this.Load += this.DialogSalesEditChangePay_Load;
            this.Shown += this.DialogSalesEditChangePay_Shown;
            this.InitializeComponent();
            this._mode = mode;
            this._cash = cash;
            this._card = card;
            this._paymenttype = paymenttype;
            this.intRes = cash;
            this.intChangeCash = card;
            this.strChangePayType = paymenttype;
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.Cancel;
        }

        private void tbx_payment_cash_Enter(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            tbx.Text = Conversions.ToString(this.intRes);
            tbx.SelectAll();
            this.txtPrevious = tbx.Text;
            if (Control.MouseButtons != System.Windows.Forms.MouseButtons.None)
            {
                this.blnFirstSelect = true;
            }
        }

        private void tbx_payment_cash_Leave(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            if (Operators.CompareString(tbx.Text, this.txtPrevious, false) != 0)
            {
                if (!Versioned.IsNumeric(tbx.Text))
                {
                    MessageBox.Show(tbx.Text + "", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    tbx.Text = this.txtPrevious;
                }
                this.CalculatePayment();
            }
        }

        private void tbx_payment_cash_MouseDown(object sender, MouseEventArgs e)
        {
            if (this.blnFirstSelect)
            {
                ((TextBox)sender).SelectAll();
                this.blnFirstSelect = false;
            }
        }

        private void tbx_payment_creditcard_Enter(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            tbx.Text = Conversions.ToString(this.intChangeCash);
            tbx.SelectAll();
            this.txtPrevious2 = tbx.Text;
            if (Control.MouseButtons != System.Windows.Forms.MouseButtons.None)
            {
                this.blnFirstSelect = true;
            }
        }

        private void tbx_payment_creditcard_Leave(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            if (Operators.CompareString(tbx.Text, this.txtPrevious2, false) != 0)
            {
                if (!Versioned.IsNumeric(tbx.Text))
                {
                    MessageBox.Show(tbx.Text + "", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    tbx.Text = this.txtPrevious2;
                }
                this.CalculatePayment();
            }
        }

        private void tbx_payment_creditcard_MouseDown(object sender, MouseEventArgs e)
        {
            if (this.blnFirstSelect)
            {
                ((TextBox)sender).SelectAll();
                this.blnFirstSelect = false;
            }
        }
    }
}
