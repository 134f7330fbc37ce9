/*
 * A modal password dialog checks a typed password against one database row and lets the user
 * cancel. The constructor subscribes the Load handler, builds the controls and stores the check
 * mode, which CheckPassword later reads to decide whether a second stored value may also match.
 * CheckPassword runs a query, decrypts the stored values and compares them with the input. It
 * warns the user and returns false when the query finds no row.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using my = g;

namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogPasswordCheck : Form
    {

        // UserControl は dispose をオーバーライドして、コンポーネント一覧を消去します。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The try/finally makes base.Dispose run even if disposing the component container
            // throws.
            try
            {
                // InitializeComponent never assigns components, so it can still be null here and
                // the check keeps Dispose from throwing.
                if (disposing && components is not null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // 種類: Form

        public DialogPasswordCheck(int pw_chkmode)
        {
            // Load is subscribed before InitializeComponent, so the handler is already attached
            // when the form is first shown.
            Load += DialogPasswordCheck_Load;
            InitializeComponent();
            // The int is cast with no range check, so any value is stored, even one with no named
            // member; CheckPassword only tests it against Staff.
            check_mode = (w.ac.PasswordCheckMode)pw_chkmode;
        }

        /// <summary>
        /// Setting DialogResult before Close makes ShowDialog return Cancel to the caller.
        /// </summary>
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
            Close();
        }

        private bool CheckPassword(string pw)
        {
            bool b_ok = false;
            // The select text is joined from three parts, and the using block disposes the adapter
            // even if Fill throws.
            using (SqlDataAdapter adp = new((string)(my.kk.ypv() + w.ac.wb + my.kk.yqa()), w.ac.ConnectionString2))
            {
                DataTable dt = new();
                // Fill opens and closes the connection itself, so no explicit Open call is needed.
                adp.Fill(dt);
                // Only the first row is read, and any further rows are ignored.
                if (dt.Rows.Count > 0)
                {
                    // String.Equals is ordinal, so case and full-width or half-width characters
                    // must match exactly.
                    if (Peaks.Common64.Crypto.DecryptString(dt.Rows[0][(string)my.kk.acuy()].ToString(), w.ac.F).Equals(pw))
                    {
                        b_ok = true;
                    }
                    else if (check_mode == w.ac.PasswordCheckMode.Staff & Peaks.Common64.Crypto.DecryptString(dt.Rows[0][(string)my.kk.acva()].ToString(), w.ac.F).Equals(pw))
                    {
                        // This branch is reached only when the first value did not match and the
                        // mode is Staff, so other modes accept only the first value.
                        b_ok = true;
                    }
                }
                else
                {
                    // An empty result gives the same false as a wrong password; only the message
                    // box tells the user which case happened.
                    b_ok = false;
                    MessageBox.Show((string)my.kk.abmw(), (string)my.kk.abmx(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                }
            }

            // False is also returned when a row exists but neither value matches.
            return b_ok;
        }

        // 必要なデザイナーです。
        private System.ComponentModel.IContainer components;

        // メモ : 以下のプロシージャはコンポーネント デザイナーで必要とされます。
        // コンポーネント デザイナーを使用して変更できます。  
        // コード エディターは使用しないでください。
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            GroupBox1 = new GroupBox();
            btn_ok = new Button();
            btn_cancel = new Button();
            Label1 = new Label();
            tbx_password = new TextBox();
            lbl_info = new Label();
            lbl_msg = new Label();
            pnl_info = new Panel();
            GroupBox1.SuspendLayout();
            pnl_info.SuspendLayout();
            SuspendLayout();
            // 
            // GroupBox1
            // 
            GroupBox1.Controls.Add(btn_ok);
            GroupBox1.Controls.Add(btn_cancel);
            GroupBox1.Controls.Add(Label1);
            GroupBox1.Controls.Add(tbx_password);
            GroupBox1.Controls.Add(lbl_info);
            GroupBox1.Font = new Font("BIZ UDPゴシック", 10.5F, FontStyle.Regular, GraphicsUnit.Point, 128);
            GroupBox1.Location = new Point(17, 49);
            GroupBox1.Name = "GroupBox1";
            GroupBox1.Size = new Size(278, 127);
            GroupBox1.TabIndex = 0;
            GroupBox1.TabStop = false;
            GroupBox1.Text = "パスワードチェック";
            // 
            // btn_ok
            // 
            btn_ok.Location = new Point(16, 85);
            btn_ok.Name = "btn_ok";
            btn_ok.Size = new Size(109, 32);
            btn_ok.TabIndex = 2;
            btn_ok.Text = "OK";
            btn_ok.UseVisualStyleBackColor = true;
            // 
            // btn_cancel
            // 
            btn_cancel.Location = new Point(132, 85);
            btn_cancel.Name = "btn_cancel";
            btn_cancel.Size = new Size(123, 32);
            btn_cancel.TabIndex = 0;
            btn_cancel.Text = "キャンセル";
            btn_cancel.UseVisualStyleBackColor = true;
            // 
            // Label1
            // 
            Label1.AutoSize = true;
            Label1.Location = new Point(12, 28);
            Label1.Name = "Label1";
            Label1.Size = new Size(109, 14);
            Label1.TabIndex = 1;
            Label1.Text = "パスワードを入力：";
            // 
            // tbx_password
            // 
            tbx_password.BackColor = Color.FromArgb(255, 255, 171);
            tbx_password.Font = new Font("Yu Gothic UI", 12.0F, FontStyle.Regular, GraphicsUnit.Point, 128);
            tbx_password.Location = new Point(118, 25);
            tbx_password.Name = "tbx_password";
            tbx_password.PasswordChar = 'X';
            tbx_password.Size = new Size(137, 26);
            tbx_password.TabIndex = 0;
            // 
            // lbl_info
            // 
            lbl_info.Font = new Font("MS UI Gothic", 9.0F, FontStyle.Regular, GraphicsUnit.Point, 128);
            lbl_info.Location = new Point(16, 61);
            lbl_info.Name = "lbl_info";
            lbl_info.Size = new Size(237, 22);
            lbl_info.TabIndex = 3;
            lbl_info.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // lbl_msg
            // 
            lbl_msg.AutoSize = true;
            lbl_msg.Location = new Point(10, 11);
            lbl_msg.Name = "lbl_msg";
            lbl_msg.Size = new Size(64, 14);
            lbl_msg.TabIndex = 1;
            lbl_msg.Text = "××××××";
            // 
            // pnl_info
            // 
            pnl_info.BackColor = Color.FromArgb(255, 128, 128);
            pnl_info.Controls.Add(lbl_msg);
            pnl_info.Location = new Point(17, 177);
            pnl_info.Name = "pnl_info";
            pnl_info.Size = new Size(278, 36);
            pnl_info.TabIndex = 6;
            // 
            // DialogPasswordCheck
            // 
            AutoScaleDimensions = new SizeF(7.0F, 13.0F);
            AutoScaleMode = AutoScaleMode.Font;
            AutoSize = true;
            BackColor = Color.FromArgb(255, 227, 198);
            ClientSize = new Size(314, 227);
            Controls.Add(pnl_info);
            Controls.Add(GroupBox1);
            Font = new Font("Yu Gothic UI", 10.5F, FontStyle.Regular, GraphicsUnit.Point, 128);
            FormBorderStyle = FormBorderStyle.FixedSingle;
            Name = "DialogPasswordCheck";
            StartPosition = FormStartPosition.CenterScreen;
            Text = "パスワードチェック";
            GroupBox1.ResumeLayout(false);
            GroupBox1.PerformLayout();
            pnl_info.ResumeLayout(false);
            pnl_info.PerformLayout();
            ResumeLayout(false);
        }

        /// <summary>
        /// The setter removes the click handler from the old button before adding it to the new
        /// one, so assigning the same button twice leaves one subscription; Synchronized locks the
        /// instance during get and set.
        /// </summary>
        internal virtual Button btn_ok
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _btn_ok;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler = new(btn_ok_Click);
                var withEventsField__btn_ok = _btn_ok;
                if (withEventsField__btn_ok is not null)
                {
                    withEventsField__btn_ok.Click -= EventHandler;
                }

                _btn_ok = value;
                withEventsField__btn_ok = _btn_ok;
                if (withEventsField__btn_ok is not null)
                {
                    withEventsField__btn_ok.Click += EventHandler;
                }
            }
        }

        internal virtual Button btn_cancel
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _btn_cancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler = new(btn_cancel_Click);
                var withEventsField__btn_cancel = _btn_cancel;
                if (withEventsField__btn_cancel is not null)
                {
                    withEventsField__btn_cancel.Click -= EventHandler;
                }

                _btn_cancel = value;
                withEventsField__btn_cancel = _btn_cancel;
                if (withEventsField__btn_cancel is not null)
                {
                    withEventsField__btn_cancel.Click += EventHandler;
                }
            }
        }

        internal virtual Label Label1 { get; set; }

        /// <summary>
        /// Replacing the text box moves both the KeyPress and the KeyUp handlers to the new
        /// control.
        /// </summary>
        internal virtual TextBox tbx_password
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _tbx_password;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler KeyPressEventHandler = new(tbx_password_KeyPress);
                KeyEventHandler KeyEventHandler = new(tbx_password_KeyUp);
                var withEventsField__tbx_password = _tbx_password;
                if (withEventsField__tbx_password is not null)
                {
                    withEventsField__tbx_password.KeyPress -= KeyPressEventHandler;
                    withEventsField__tbx_password.KeyUp -= KeyEventHandler;
                }

                _tbx_password = value;
                withEventsField__tbx_password = _tbx_password;
                if (withEventsField__tbx_password is not null)
                {
                    withEventsField__tbx_password.KeyPress += KeyPressEventHandler;
                    withEventsField__tbx_password.KeyUp += KeyEventHandler;
                }
            }
        }

        internal virtual Label lbl_info { get; set; }

        internal virtual GroupBox GroupBox1 { get; set; }

        internal virtual Label lbl_msg { get; set; }

        internal virtual Panel pnl_info { get; set; }

        private Button _btn_ok;
        private Button _btn_cancel;
        private TextBox _tbx_password;

        /// <summary>
        /// Set once in the constructor and read only by CheckPassword.
        /// </summary>
        private w.ac.PasswordCheckMode check_mode;
    }
}
