using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{

    [DesignerGenerated]
    public partial class DialogSalesEditDiagnosis : Form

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
            this.Panel1 = new System.Windows.Forms.Panel();
            this.Panel2 = new System.Windows.Forms.Panel();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.btn_ok = new System.Windows.Forms.Button();
            this.lbl_msg = new System.Windows.Forms.Label();
            this.GroupBox13 = new System.Windows.Forms.GroupBox();
            this.btn_diagnosis = new System.Windows.Forms.Button();
            this.tbx_diagnosis2_anicom_ipet = new System.Windows.Forms.TextBox();
            this.tbx_diagnosis1_anicom_ipet = new System.Windows.Forms.TextBox();
            this.GroupBox4 = new System.Windows.Forms.GroupBox();
            this.tbx_diagnosis2_pf = new System.Windows.Forms.TextBox();
            this.btn_diagnosis2_pf = new System.Windows.Forms.Button();
            this.Label15 = new System.Windows.Forms.Label();
            this.GroupBox3 = new System.Windows.Forms.GroupBox();
            this.tbx_diagnosis1_pf = new System.Windows.Forms.TextBox();
            this.btn_diagnosis1_pf = new System.Windows.Forms.Button();
            this.Label14 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.pnl_diag_pf = new System.Windows.Forms.Panel();
            this.pnl_diag = new System.Windows.Forms.Panel();
            this.Label1 = new System.Windows.Forms.Label();
            this.lbl_ins_info = new System.Windows.Forms.Label();
            this.Label3 = new System.Windows.Forms.Label();
            this.Panel1.SuspendLayout();
            this.Panel2.SuspendLayout();
            this.GroupBox13.SuspendLayout();
            this.GroupBox4.SuspendLayout();
            this.GroupBox3.SuspendLayout();
            this.SuspendLayout();
            // 
            // Panel1
            // 
            this.Panel1.Controls.Add(this.lbl_ins_info);
            this.Panel1.Controls.Add(this.Panel2);
            this.Panel1.Controls.Add(this.lbl_msg);
            this.Panel1.Controls.Add(this.GroupBox13);
            this.Panel1.Font = new System.Drawing.Font("MS UI Gothic", 18F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Panel1.Location = new System.Drawing.Point(0, 0);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(686, 282);
            this.Panel1.TabIndex = 3;
            // 
            // Panel2
            // 
            this.Panel2.Controls.Add(this.btn_cancel);
            this.Panel2.Controls.Add(this.btn_ok);
            this.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.Panel2.Location = new System.Drawing.Point(0, 242);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new System.Drawing.Size(686, 40);
            this.Panel2.TabIndex = 2;
            // 
            // btn_cancel
            // 
            this.btn_cancel.BackColor = System.Drawing.SystemColors.Control;
            this.btn_cancel.ForeColor = System.Drawing.SystemColors.ControlText;
            this.btn_cancel.Location = new System.Drawing.Point(576, 8);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(100, 24);
            this.btn_cancel.TabIndex = 2;
            this.btn_cancel.Text = "キャンセル(&C)";
            this.btn_cancel.UseVisualStyleBackColor = false;
            // 
            // btn_ok
            // 
            this.btn_ok.BackColor = System.Drawing.SystemColors.Control;
            this.btn_ok.Enabled = false;
            this.btn_ok.ForeColor = System.Drawing.SystemColors.ControlText;
            this.btn_ok.Location = new System.Drawing.Point(472, 8);
            this.btn_ok.Name = "btn_ok";
            this.btn_ok.Size = new System.Drawing.Size(100, 24);
            this.btn_ok.TabIndex = 1;
            this.btn_ok.Text = "保存";
            this.btn_ok.UseVisualStyleBackColor = false;
            // 
            // lbl_msg
            // 
            this.lbl_msg.BackColor = System.Drawing.SystemColors.Control;
            this.lbl_msg.Font = new System.Drawing.Font("MS UI Gothic", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_msg.ForeColor = System.Drawing.SystemColors.ControlText;
            this.lbl_msg.Location = new System.Drawing.Point(16, 8);
            this.lbl_msg.Name = "lbl_msg";
            this.lbl_msg.Size = new System.Drawing.Size(448, 24);
            this.lbl_msg.TabIndex = 0;
            this.lbl_msg.Text = "以下の病名を登録します";
            // 
            // GroupBox13
            // 
            this.GroupBox13.BackColor = System.Drawing.SystemColors.Control;
            this.GroupBox13.Controls.Add(this.Label3);
            this.GroupBox13.Controls.Add(this.btn_diagnosis);
            this.GroupBox13.Controls.Add(this.tbx_diagnosis2_anicom_ipet);
            this.GroupBox13.Controls.Add(this.tbx_diagnosis1_anicom_ipet);
            this.GroupBox13.Controls.Add(this.Label2);
            this.GroupBox13.Enabled = false;
            this.GroupBox13.Location = new System.Drawing.Point(480, 32);
            this.GroupBox13.Name = "GroupBox13";
            this.GroupBox13.Size = new System.Drawing.Size(196, 96);
            this.GroupBox13.TabIndex = 1;
            this.GroupBox13.TabStop = false;
            this.GroupBox13.Text = "共通病名";
            // 
            // btn_diagnosis
            // 
            this.btn_diagnosis.BackColor = System.Drawing.SystemColors.Control;
            this.btn_diagnosis.ForeColor = System.Drawing.SystemColors.ControlText;
            this.btn_diagnosis.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btn_diagnosis.Location = new System.Drawing.Point(16, 64);
            this.btn_diagnosis.Name = "btn_diagnosis";
            this.btn_diagnosis.Size = new System.Drawing.Size(100, 24);
            this.btn_diagnosis.TabIndex = 2;
            this.btn_diagnosis.Text = "病名検索";
            this.btn_diagnosis.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.btn_diagnosis.UseVisualStyleBackColor = false;
            // 
            // tbx_diagnosis2_anicom_ipet
            // 
            this.tbx_diagnosis2_anicom_ipet.BackColor = System.Drawing.SystemColors.Window;
            this.tbx_diagnosis2_anicom_ipet.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
            this.tbx_diagnosis2_anicom_ipet.Location = new System.Drawing.Point(8, 64);
            this.tbx_diagnosis2_anicom_ipet.MaxLength = 64;
            this.tbx_diagnosis2_anicom_ipet.Name = "tbx_diagnosis2_anicom_ipet";
            this.tbx_diagnosis2_anicom_ipet.Size = new System.Drawing.Size(176, 19);
            this.tbx_diagnosis2_anicom_ipet.TabIndex = 1;
            // 
            // tbx_diagnosis1_anicom_ipet
            // 
            this.tbx_diagnosis1_anicom_ipet.BackColor = System.Drawing.SystemColors.Window;
            this.tbx_diagnosis1_anicom_ipet.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
            this.tbx_diagnosis1_anicom_ipet.Location = new System.Drawing.Point(8, 32);
            this.tbx_diagnosis1_anicom_ipet.MaxLength = 64;
            this.tbx_diagnosis1_anicom_ipet.Name = "tbx_diagnosis1_anicom_ipet";
            this.tbx_diagnosis1_anicom_ipet.Size = new System.Drawing.Size(176, 19);
            this.tbx_diagnosis1_anicom_ipet.TabIndex = 0;
            // 
            // GroupBox4
            // 
            this.GroupBox4.BackColor = System.Drawing.SystemColors.Control;
            this.GroupBox4.Controls.Add(this.tbx_diagnosis2_pf);
            this.GroupBox4.Controls.Add(this.btn_diagnosis2_pf);
            this.GroupBox4.Controls.Add(this.Label15);
            this.GroupBox4.Location = new System.Drawing.Point(336, 32);
            this.GroupBox4.Name = "GroupBox4";
            this.GroupBox4.Size = new System.Drawing.Size(128, 72);
            this.GroupBox4.TabIndex = 1;
            this.GroupBox4.TabStop = false;
            this.GroupBox4.Text = "２番目";
            // 
            // tbx_diagnosis2_pf
            // 
            this.tbx_diagnosis2_pf.BackColor = System.Drawing.SystemColors.Window;
            this.tbx_diagnosis2_pf.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
            this.tbx_diagnosis2_pf.Location = new System.Drawing.Point(32, 16);
            this.tbx_diagnosis2_pf.MaxLength = 64;
            this.tbx_diagnosis2_pf.Name = "tbx_diagnosis2_pf";
            this.tbx_diagnosis2_pf.Size = new System.Drawing.Size(88, 19);
            this.tbx_diagnosis2_pf.TabIndex = 0;
            // 
            // btn_diagnosis2_pf
            // 
            this.btn_diagnosis2_pf.BackColor = System.Drawing.SystemColors.Control;
            this.btn_diagnosis2_pf.ForeColor = System.Drawing.SystemColors.ControlText;
            this.btn_diagnosis2_pf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btn_diagnosis2_pf.Location = new System.Drawing.Point(16, 40);
            this.btn_diagnosis2_pf.Name = "btn_diagnosis2_pf";
            this.btn_diagnosis2_pf.Size = new System.Drawing.Size(100, 24);
            this.btn_diagnosis2_pf.TabIndex = 1;
            this.btn_diagnosis2_pf.Text = "病名検索";
            this.btn_diagnosis2_pf.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.btn_diagnosis2_pf.UseVisualStyleBackColor = false;
            // 
            // Label15
            // 
            this.Label15.BackColor = System.Drawing.SystemColors.Control;
            this.Label15.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.Label15.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label15.Location = new System.Drawing.Point(8, 16);
            this.Label15.Name = "Label15";
            this.Label15.Size = new System.Drawing.Size(24, 20);
            this.Label15.TabIndex = 0;
            this.Label15.Text = "PF";
            this.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // GroupBox3
            // 
            this.GroupBox3.BackColor = System.Drawing.SystemColors.Control;
            this.GroupBox3.Controls.Add(this.tbx_diagnosis1_pf);
            this.GroupBox3.Controls.Add(this.btn_diagnosis1_pf);
            this.GroupBox3.Controls.Add(this.Label14);
            this.GroupBox3.Location = new System.Drawing.Point(200, 32);
            this.GroupBox3.Name = "GroupBox3";
            this.GroupBox3.Size = new System.Drawing.Size(128, 72);
            this.GroupBox3.TabIndex = 0;
            this.GroupBox3.TabStop = false;
            this.GroupBox3.Text = "第一候補";
            // 
            // tbx_diagnosis1_pf
            // 
            this.tbx_diagnosis1_pf.BackColor = System.Drawing.SystemColors.Window;
            this.tbx_diagnosis1_pf.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
            this.tbx_diagnosis1_pf.Location = new System.Drawing.Point(32, 16);
            this.tbx_diagnosis1_pf.MaxLength = 64;
            this.tbx_diagnosis1_pf.Name = "tbx_diagnosis1_pf";
            this.tbx_diagnosis1_pf.Size = new System.Drawing.Size(88, 19);
            this.tbx_diagnosis1_pf.TabIndex = 0;
            // 
            // btn_diagnosis1_pf
            // 
            this.btn_diagnosis1_pf.BackColor = System.Drawing.SystemColors.Control;
            this.btn_diagnosis1_pf.ForeColor = System.Drawing.SystemColors.ControlText;
            this.btn_diagnosis1_pf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btn_diagnosis1_pf.Location = new System.Drawing.Point(16, 40);
            this.btn_diagnosis1_pf.Name = "btn_diagnosis1_pf";
            this.btn_diagnosis1_pf.Size = new System.Drawing.Size(100, 24);
            this.btn_diagnosis1_pf.TabIndex = 1;
            this.btn_diagnosis1_pf.Text = "病名検索";
            this.btn_diagnosis1_pf.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.btn_diagnosis1_pf.UseVisualStyleBackColor = false;
            // 
            // Label14
            // 
            this.Label14.AutoSize = true;
            this.Label14.BackColor = System.Drawing.SystemColors.Control;
            this.Label14.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.Label14.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label14.Location = new System.Drawing.Point(8, 16);
            this.Label14.Name = "Label14";
            this.Label14.Size = new System.Drawing.Size(23, 12);
            this.Label14.TabIndex = 0;
            this.Label14.Text = "PF";
            this.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // Label2
            // 
            this.Label2.AutoSize = true;
            this.Label2.BackColor = System.Drawing.SystemColors.Control;
            this.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.Label2.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label2.Location = new System.Drawing.Point(8, 16);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(30, 12);
            this.Label2.TabIndex = 0;
            this.Label2.Text = "IPET";
            this.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // pnl_diag_pf
            // 
            this.pnl_diag_pf.BackColor = System.Drawing.SystemColors.Control;
            this.pnl_diag_pf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnl_diag_pf.Location = new System.Drawing.Point(8, 40);
            this.pnl_diag_pf.Name = "pnl_diag_pf";
            this.pnl_diag_pf.Size = new System.Drawing.Size(336, 64);
            this.pnl_diag_pf.TabIndex = 0;
            // 
            // pnl_diag
            // 
            this.pnl_diag.BackColor = System.Drawing.SystemColors.Control;
            this.pnl_diag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnl_diag.Location = new System.Drawing.Point(19, 45);
            this.pnl_diag.Name = "pnl_diag";
            this.pnl_diag.Size = new System.Drawing.Size(444, 144);
            this.pnl_diag.TabIndex = 1;
            // 
            // Label1
            // 
            this.Label1.BackColor = System.Drawing.SystemColors.Control;
            this.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.Label1.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label1.Location = new System.Drawing.Point(200, 110);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(110, 20);
            this.Label1.TabIndex = 3;
            this.Label1.Text = "保険病名(ノーマル)";
            this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lbl_ins_info
            // 
            this.lbl_ins_info.BackColor = System.Drawing.SystemColors.Control;
            this.lbl_ins_info.Font = new System.Drawing.Font("MS UI Gothic", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lbl_ins_info.ForeColor = System.Drawing.SystemColors.ControlText;
            this.lbl_ins_info.Location = new System.Drawing.Point(32, 136);
            this.lbl_ins_info.Name = "lbl_ins_info";
            this.lbl_ins_info.Size = new System.Drawing.Size(432, 48);
            this.lbl_ins_info.TabIndex = 3;
            // 
            // Label3
            // 
            this.Label3.AutoSize = true;
            this.Label3.BackColor = System.Drawing.SystemColors.Control;
            this.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.Label3.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label3.Location = new System.Drawing.Point(8, 48);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(30, 12);
            this.Label3.TabIndex = 3;
            this.Label3.Text = "IPET";
            this.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // DialogSalesEditDiagnosis
            // 
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
            this.ClientSize = new System.Drawing.Size(688, 282);
            this.Controls.Add(this.GroupBox4);
            this.Controls.Add(this.GroupBox3);
            this.Controls.Add(this.pnl_diag_pf);
            this.Controls.Add(this.pnl_diag);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.Panel1);
            this.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.Name = "DialogSalesEditDiagnosis";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "売上入力 > 病名入力";
            this.Panel1.ResumeLayout(false);
            this.Panel2.ResumeLayout(false);
            this.GroupBox13.ResumeLayout(false);
            this.GroupBox13.PerformLayout();
            this.GroupBox4.ResumeLayout(false);
            this.GroupBox4.PerformLayout();
            this.GroupBox3.ResumeLayout(false);
            this.GroupBox3.PerformLayout();
            this.ResumeLayout(false);

        }

        private Panel _Panel1;

        private Panel _Panel2;

        private Button _btn_cancel;

        private Button _btn_ok;

        private Label _lbl_msg;

        private GroupBox _GroupBox13;

        private Button _btn_diagnosis;

        private TextBox _tbx_diagnosis2_anicom_ipet;

        private TextBox _tbx_diagnosis1_anicom_ipet;

        private GroupBox _GroupBox4;

        private TextBox _tbx_diagnosis2_pf;

        private Button _btn_diagnosis2_pf;

        private Label _Label15;

        private GroupBox _GroupBox3;

        private TextBox _tbx_diagnosis1_pf;

        private Button _btn_diagnosis1_pf;

        private Label _Label14;

        private Label _Label2;

        private Panel _pnl_diag_pf;

        private Panel _pnl_diag;

        private Label _Label1;

        private Label _lbl_ins_info;

        private Label _Label3;

        internal DataRow _data_row = null;

        internal virtual Panel Panel1
        {
            get => this._Panel1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Panel1 = value;
        }

        internal virtual Panel Panel2
        {
            get => this._Panel2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Panel2 = value;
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

        internal virtual Label lbl_msg
        {
            get => this._lbl_msg;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._lbl_msg = value;
        }

        internal virtual GroupBox GroupBox13
        {
            get => this._GroupBox13;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._GroupBox13 = value;
        }

        internal virtual Button btn_diagnosis
        {
            get => this._btn_diagnosis;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = this.btn_diagnosis_Click;
                if (this._btn_diagnosis != null)
                {
                    this._btn_diagnosis.Click -= click;
                }
                this._btn_diagnosis = value;
                if (this._btn_diagnosis != null)
                {
                    this._btn_diagnosis.Click += click;
                }
            }
        }

        internal virtual TextBox tbx_diagnosis2_anicom_ipet
        {
            get => this._tbx_diagnosis2_anicom_ipet;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._tbx_diagnosis2_anicom_ipet = value;
        }

        internal virtual TextBox tbx_diagnosis1_anicom_ipet
        {
            get => this._tbx_diagnosis1_anicom_ipet;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._tbx_diagnosis1_anicom_ipet = value;
        }

        internal virtual GroupBox GroupBox4
        {
            get => this._GroupBox4;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._GroupBox4 = value;
        }

        internal virtual TextBox tbx_diagnosis2_pf
        {
            get => this._tbx_diagnosis2_pf;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._tbx_diagnosis2_pf = value;
        }

        internal virtual Button btn_diagnosis2_pf
        {
            get => this._btn_diagnosis2_pf;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = this.btn_diagnosis2_pf_Click;
                if (this._btn_diagnosis2_pf != null)
                {
                    this._btn_diagnosis2_pf.Click -= click;
                }
                this._btn_diagnosis2_pf = value;
                if (this._btn_diagnosis2_pf != null)
                {
                    this._btn_diagnosis2_pf.Click += click;
                }
            }
        }

        internal virtual Label Label15
        {
            get => this._Label15;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Label15 = value;
        }

        internal virtual GroupBox GroupBox3
        {
            get => this._GroupBox3;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._GroupBox3 = value;
        }

        internal virtual TextBox tbx_diagnosis1_pf
        {
            get => this._tbx_diagnosis1_pf;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._tbx_diagnosis1_pf = value;
        }

        internal virtual Button btn_diagnosis1_pf
        {
            get => this._btn_diagnosis1_pf;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = this.btn_diagnosis1_pf_Click;
                if (this._btn_diagnosis1_pf != null)
                {
                    this._btn_diagnosis1_pf.Click -= click;
                }
                this._btn_diagnosis1_pf = value;
                if (this._btn_diagnosis1_pf != null)
                {
                    this._btn_diagnosis1_pf.Click += click;
                }
            }
        }

        internal virtual Label Label14
        {
            get => this._Label14;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Label14 = value;
        }

        internal virtual Label Label2
        {
            get => this._Label2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Label2 = value;
        }

        internal virtual Panel pnl_diag_pf
        {
            get => this._pnl_diag_pf;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._pnl_diag_pf = value;
        }

        internal virtual Panel pnl_diag
        {
            get => this._pnl_diag;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._pnl_diag = value;
        }

        internal virtual Label Label1
        {
            get => this._Label1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Label1 = value;
        }

        internal virtual Label lbl_ins_info
        {
            get => this._lbl_ins_info;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._lbl_ins_info = value;
        }

        internal virtual Label Label3
        {
            get => this._Label3;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Label3 = value;
        }

        public DialogSalesEditDiagnosis(DataRow row)
        {
            this.Load += this.DialogSalesEditDiagnosis_Load;
            this.InitializeComponent();
            this._data_row = row;
            if (Conversions.ToBoolean(this._data_row[""]))
            {
                switch (Conversions.ToInteger(this._data_row[""]))
                {
                    case 1:
                    case 2:
                    case 4:
                    case 5:
                        this.Width = 680;
                        this.Height = 280;
                        break;
                    case 3:
                        this.Width = 730;
                        this.Height = 280;
                        break;
                }
            }
            else
            {
                this.Width = 680;
                this.Height = 280;
            }
        }

        private void DialogSalesEditDiagnosis_Load(object sender, EventArgs e)
        {
            this.InitializeDisplay();
            this.ShowDiagnosis();
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.Cancel;
        }
    }
}
