using System;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogOverWrite : Form
    {

        // UserControl は dispose をオーバーライドして、コンポーネント一覧を消去します。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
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

        public DialogOverWrite(string path_src, string path_dest_dir)
        {
            Load += DialogOverWrite_Load;
            result = Result.Cancel;
            InitializeComponent();

            src_path = path_src;
            src_filename = System.IO.Path.GetFileName(path_src);
            dest_dir = path_dest_dir;
        }

        public Result ShowDialog(Form parent = null)
        {
            base.ShowDialog();
            return result;
        }

        private void btn_overwrite_Click(object sender, EventArgs e)
        {
            result = Result.OverWrite;
            Close();
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            result = Result.Cancel;
            Close();
        }

        // 必要なデザイナーです。
        private System.ComponentModel.IContainer components;

        // メモ : 以下のプロシージャはコンポーネント デザイナーで必要とされます。
        // コンポーネント デザイナーを使用して変更できます。  
        // コード エディターは使用しないでください。
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            pnl_btns = new Panel();
            btn_alias_input = new Button();
            btn_cancel = new Button();
            btn_overwrite = new Button();
            lbl_msg = new Label();
            lbl_filename = new Label();
            Label5 = new Label();
            Label6 = new Label();
            Panel1 = new Panel();
            lbl_size_new = new Label();
            Label12 = new Label();
            Label13 = new Label();
            Panel2 = new Panel();
            lbl_date_new = new Label();
            Label15 = new Label();
            Label16 = new Label();
            Panel3 = new Panel();
            GroupBox1 = new GroupBox();
            pbx_icon = new PictureBox();
            GroupBox2 = new GroupBox();
            pnl_path_new = new Panel();
            lbl_path_src = new Label();
            Panel5 = new Panel();
            lbl_size_old = new Label();
            Label8 = new Label();
            Panel6 = new Panel();
            lbl_date_old = new Label();
            Label7 = new Label();
            tbx_new_filename = new TextBox();
            lbl_warn = new Label();
            Label1 = new Label();
            btn_alias_save = new Button();
            lbl_ext = new Label();
            pnl_btns.SuspendLayout();
            Panel1.SuspendLayout();
            Panel2.SuspendLayout();
            Panel3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)pbx_icon).BeginInit();
            GroupBox2.SuspendLayout();
            pnl_path_new.SuspendLayout();
            Panel5.SuspendLayout();
            Panel6.SuspendLayout();
            SuspendLayout();
            // 
            // pnl_btns
            // 
            pnl_btns.BackColor = Color.FromArgb(242, 248, 229);
            pnl_btns.BorderStyle = BorderStyle.FixedSingle;
            pnl_btns.Controls.Add(btn_alias_input);
            pnl_btns.Controls.Add(btn_cancel);
            pnl_btns.Controls.Add(btn_overwrite);
            pnl_btns.Controls.Add(Label1);
            pnl_btns.Controls.Add(tbx_new_filename);
            pnl_btns.Controls.Add(lbl_ext);
            pnl_btns.Controls.Add(btn_alias_save);
            pnl_btns.Controls.Add(lbl_warn);
            pnl_btns.Dock = DockStyle.Bottom;
            pnl_btns.Location = new Point(0, 478);
            pnl_btns.Name = "pnl_btns";
            pnl_btns.Size = new Size(473, 112);
            pnl_btns.TabIndex = 4;
            // 
            // btn_alias_input
            // 
            btn_alias_input.Location = new Point(3, 5);
            btn_alias_input.Name = "btn_alias_input";
            btn_alias_input.Size = new Size(187, 32);
            btn_alias_input.TabIndex = 13;
            btn_alias_input.Text = "別名を入力して登録";
            btn_alias_input.UseVisualStyleBackColor = true;
            // 
            // btn_cancel
            // 
            btn_cancel.Location = new Point(374, 5);
            btn_cancel.Name = "btn_cancel";
            btn_cancel.Size = new Size(95, 32);
            btn_cancel.TabIndex = 12;
            btn_cancel.Text = "キャンセル";
            btn_cancel.UseVisualStyleBackColor = true;
            // 
            // btn_overwrite
            // 
            btn_overwrite.Location = new Point(193, 5);
            btn_overwrite.Name = "btn_overwrite";
            btn_overwrite.Size = new Size(175, 32);
            btn_overwrite.TabIndex = 11;
            btn_overwrite.Text = "上書き保存";
            btn_overwrite.UseVisualStyleBackColor = true;
            // 
            // lbl_msg
            // 
            lbl_msg.AutoSize = true;
            lbl_msg.Dock = DockStyle.Top;
            lbl_msg.Font = new Font("Yu Gothic UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, 128);
            lbl_msg.Location = new Point(47, 2);
            lbl_msg.Name = "lbl_msg";
            lbl_msg.Size = new Size(407, 60);
            lbl_msg.TabIndex = 9;
            lbl_msg.Text = "ファイル名： {%1}\r\n\r\n保存先に保存したいファイルと同じ名前のファイルがすでに存在しています。\r\n上書きするか、別の保存先を選んで下さい。\r\n";
            // 
            // lbl_filename
            // 
            lbl_filename.BorderStyle = BorderStyle.FixedSingle;
            lbl_filename.Dock = DockStyle.Top;
            lbl_filename.Font = new Font("Yu Gothic UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point, 128);
            lbl_filename.Location = new Point(124, 7);
            lbl_filename.Name = "lbl_filename";
            lbl_filename.Size = new Size(328, 29);
            lbl_filename.TabIndex = 0;
            lbl_filename.Text = "SSS";
            lbl_filename.TextAlign = ContentAlignment.MiddleLeft;
            // 
            // Label5
            // 
            Label5.AutoSize = true;
            Label5.BackColor = Color.FromArgb(128, 128, 255);
            Label5.BorderStyle = BorderStyle.FixedSingle;
            Label5.Font = new Font("Yu Gothic UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, 128);
            Label5.ForeColor = Color.White;
            Label5.Location = new Point(5, 119);
            Label5.Name = "Label5";
            Label5.Size = new Size(23, 21);
            Label5.TabIndex = 4;
            Label5.Text = "旧";
            // 
            // Label6
            // 
            Label6.AutoSize = true;
            Label6.BackColor = Color.FromArgb(0, 0, 192);
            Label6.BorderStyle = BorderStyle.FixedSingle;
            Label6.Font = new Font("Yu Gothic UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, 128);
            Label6.ForeColor = Color.White;
            Label6.Location = new Point(11, 14);
            Label6.Name = "Label6";
            Label6.Size = new Size(118, 21);
            Label6.TabIndex = 5;
            Label6.Text = "保存先フォルダ";
            // 
            // Panel1
            // 
            Panel1.BorderStyle = BorderStyle.FixedSingle;
            Panel1.Controls.Add(lbl_size_new);
            Panel1.Controls.Add(Label12);
            Panel1.Controls.Add(Label13);
            Panel1.Dock = DockStyle.Top;
            Panel1.Font = new Font("Yu Gothic UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 128);
            Panel1.Location = new Point(37, 143);
            Panel1.Name = "Panel1";
            Panel1.Size = new Size(413, 54);
            Panel1.TabIndex = 12;
            // 
            // lbl_size_new
            // 
            lbl_size_new.Location = new Point(53, 5);
            lbl_size_new.Name = "lbl_size_new";
            lbl_size_new.Size = new Size(303, 21);
            lbl_size_new.TabIndex = 3;
            lbl_size_new.Text = "021233 byte";
            lbl_size_new.TextAlign = ContentAlignment.TopRight;
            // 
            // Label12
            // 
            Label12.AutoSize = true;
            Label12.Font = new Font("BIZ UDPゴシック", 15.75F, FontStyle.Regular, GraphicsUnit.Point, 128);
            Label12.Location = new Point(180, 24);
            Label12.Name = "Label12";
            Label12.Size = new Size(52, 17);
            Label12.TabIndex = 8;
            Label12.Text = "サイズ";
            // 
            // Label13
            // 
            Label13.AutoSize = true;
            Label13.BackColor = Color.FromArgb(128, 128, 255);
            Label13.BorderStyle = BorderStyle.FixedSingle;
            Label13.ForeColor = SystemColors.ControlLightLight;
            Label13.Location = new Point(4, 6);
            Label13.Name = "Label13";
            Label13.Size = new Size(31, 21);
            Label13.TabIndex = 9;
            Label13.Text = "新";
            // 
            // Panel2
            // 
            Panel2.BorderStyle = BorderStyle.FixedSingle;
            Panel2.Controls.Add(lbl_date_new);
            Panel2.Controls.Add(Label15);
            Panel2.Controls.Add(Label16);
            Panel2.Dock = DockStyle.Top;
            Panel2.Font = new Font("Yu Gothic UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 128);
            Panel2.Location = new Point(37, 197);
            Panel2.Name = "Panel2";
            Panel2.Size = new Size(413, 55);
            Panel2.TabIndex = 13;
            // 
            // lbl_date_new
            // 
            lbl_date_new.AutoSize = true;
            lbl_date_new.BackColor = SystemColors.Control;
            lbl_date_new.Location = new Point(54, 7);
            lbl_date_new.Name = "lbl_date_new";
            lbl_date_new.Size = new Size(112, 13);
            lbl_date_new.TabIndex = 3;
            lbl_date_new.Text = "XXXX/XX/XXX XX:XX";
            lbl_date_new.TextAlign = ContentAlignment.TopRight;
            // 
            // Label15
            // 
            Label15.AutoSize = true;
            Label15.Font = new Font("BIZ UDPゴシック", 15.75F, FontStyle.Regular, GraphicsUnit.Point, 128);
            Label15.Location = new Point(180, 26);
            Label15.Name = "Label15";
            Label15.Size = new Size(69, 17);
            Label15.TabIndex = 8;
            Label15.Text = "更新日時";
            // 
            // Label16
            // 
            Label16.AutoSize = true;
            Label16.BackColor = Color.FromArgb(128, 128, 255);
            Label16.BorderStyle = BorderStyle.FixedSingle;
            Label16.ForeColor = SystemColors.ControlLightLight;
            Label16.Location = new Point(4, 6);
            Label16.Name = "Label16";
            Label16.Size = new Size(31, 21);
            Label16.TabIndex = 9;
            Label16.Text = "新";
            // 
            // Panel3
            // 
            Panel3.BackColor = SystemColors.Control;
            Panel3.Controls.Add(GroupBox1);
            Panel3.Dock = DockStyle.Left;
            Panel3.Location = new Point(0, 0);
            Panel3.Name = "Panel3";
            Panel3.Size = new Size(155, 383);
            Panel3.TabIndex = 15;
            // 
            // GroupBox1
            // 
            GroupBox1.Controls.Add(pbx_icon);
            GroupBox1.Location = new Point(6, 17);
            GroupBox1.Name = "GroupBox1";
            GroupBox1.Size = new Size(140, 240);
            GroupBox1.TabIndex = 0;
            GroupBox1.TabStop = false;
            GroupBox1.Text = "GroupBox1";
            // 
            // pbx_icon
            // 
            pbx_icon.Location = new Point(6, 17);
            pbx_icon.Name = "pbx_icon";
            pbx_icon.Size = new Size(128, 128);
            pbx_icon.SizeMode = PictureBoxSizeMode.Zoom;
            pbx_icon.TabIndex = 0;
            pbx_icon.TabStop = false;
            pbx_icon.Visible = false;
            // 
            // GroupBox2
            // 
            GroupBox2.BackColor = Color.FromArgb(255, 249, 214);
            GroupBox2.Controls.Add(pnl_path_new);
            GroupBox2.Controls.Add(Panel5);
            GroupBox2.Controls.Add(Panel6);
            GroupBox2.Controls.Add(Label5);
            GroupBox2.Dock = DockStyle.Fill;
            GroupBox2.Font = new Font("Yu Gothic UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 128);
            GroupBox2.ForeColor = SystemColors.WindowText;
            GroupBox2.Location = new Point(155, 0);
            GroupBox2.Name = "GroupBox2";
            GroupBox2.Size = new Size(318, 383);
            GroupBox2.TabIndex = 18;
            GroupBox2.TabStop = false;
            GroupBox2.Text = "保存先状況";
            // 
            // pnl_path_new
            // 
            pnl_path_new.BorderStyle = BorderStyle.FixedSingle;
            pnl_path_new.Controls.Add(lbl_path_src);
            pnl_path_new.Controls.Add(Label6);
            pnl_path_new.Font = new Font("Yu Gothic UI", 7.5F, FontStyle.Regular, GraphicsUnit.Point, 128);
            pnl_path_new.Location = new Point(5, 21);
            pnl_path_new.Name = "pnl_path_new";
            pnl_path_new.Size = new Size(308, 65);
            pnl_path_new.TabIndex = 17;
            // 
            // lbl_path_src
            // 
            lbl_path_src.Location = new Point(6, 38);
            lbl_path_src.Name = "lbl_path_src";
            lbl_path_src.Size = new Size(295, 22);
            lbl_path_src.TabIndex = 17;
            lbl_path_src.Text = "C:\\Users\\root\\Desktop\\ＰＣＫＡＲＴＥ\\新登録データ";
            lbl_path_src.TextAlign = ContentAlignment.MiddleRight;
            // 
            // Panel5
            // 
            Panel5.BorderStyle = BorderStyle.FixedSingle;
            Panel5.Controls.Add(lbl_size_old);
            Panel5.Controls.Add(Label8);
            Panel5.Font = new Font("Yu Gothic UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 128);
            Panel5.Location = new Point(5, 143);
            Panel5.Name = "Panel5";
            Panel5.Size = new Size(308, 55);
            Panel5.TabIndex = 16;
            // 
            // lbl_size_old
            // 
            lbl_size_old.Location = new Point(6, 4);
            lbl_size_old.Name = "lbl_size_old";
            lbl_size_old.Size = new Size(294, 20);
            lbl_size_old.TabIndex = 3;
            lbl_size_old.Text = "777233 byte";
            lbl_size_old.TextAlign = ContentAlignment.TopRight;
            // 
            // Label8
            // 
            Label8.AutoSize = true;
            Label8.Font = new Font("BIZ UDPゴシック", 15.75F, FontStyle.Regular, GraphicsUnit.Point, 128);
            Label8.Location = new Point(177, 28);
            Label8.Name = "Label8";
            Label8.Size = new Size(52, 17);
            Label8.TabIndex = 8;
            Label8.Text = "サイズ";
            // 
            // Panel6
            // 
            Panel6.BorderStyle = BorderStyle.FixedSingle;
            Panel6.Controls.Add(lbl_date_old);
            Panel6.Controls.Add(Label7);
            Panel6.Font = new Font("Yu Gothic UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 128);
            Panel6.Location = new Point(5, 197);
            Panel6.Name = "Panel6";
            Panel6.Size = new Size(308, 55);
            Panel6.TabIndex = 15;
            // 
            // lbl_date_old
            // 
            lbl_date_old.AutoSize = true;
            lbl_date_old.BackColor = Color.FromArgb(192, 192, 255);
            lbl_date_old.Location = new Point(71, 7);
            lbl_date_old.Name = "lbl_date_old";
            lbl_date_old.Size = new Size(112, 13);
            lbl_date_old.TabIndex = 3;
            lbl_date_old.Text = "XXXX/XX/XXX XX:XX";
            lbl_date_old.TextAlign = ContentAlignment.TopRight;
            // 
            // Label7
            // 
            Label7.AutoSize = true;
            Label7.Font = new Font("BIZ UDPゴシック", 15.75F, FontStyle.Regular, GraphicsUnit.Point, 128);
            Label7.Location = new Point(177, 26);
            Label7.Name = "Label7";
            Label7.Size = new Size(69, 17);
            Label7.TabIndex = 8;
            Label7.Text = "更新日時";
            // 
            // tbx_new_filename
            // 
            tbx_new_filename.Font = new Font("Yu Gothic UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point, 128);
            tbx_new_filename.ForeColor = SystemColors.WindowText;
            tbx_new_filename.Location = new Point(73, 43);
            tbx_new_filename.Name = "tbx_new_filename";
            tbx_new_filename.Size = new Size(250, 27);
            tbx_new_filename.TabIndex = 21;
            tbx_new_filename.Text = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX";
            // 
            // lbl_warn
            // 
            lbl_warn.AutoSize = true;
            lbl_warn.BackColor = Color.FromArgb(255, 192, 192);
            lbl_warn.Font = new Font("Yu Gothic UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 128);
            lbl_warn.Location = new Point(73, 73);
            lbl_warn.Name = "lbl_warn";
            lbl_warn.Size = new Size(368, 30);
            lbl_warn.TabIndex = 22;
            lbl_warn.Text = "＊別名を入力する場合は、ファイル名を変えてください。\r\nフォルダ名は、頭に@をつけてください。（例@フォルダ_新）";
            lbl_warn.Visible = false;
            // 
            // Label1
            // 
            Label1.AutoSize = true;
            Label1.BackColor = Color.FromArgb(128, 255, 128);
            Label1.BorderStyle = BorderStyle.FixedSingle;
            Label1.Font = new Font("Yu Gothic UI", 10.5F, FontStyle.Regular, GraphicsUnit.Point, 128);
            Label1.Location = new Point(3, 45);
            Label1.Name = "Label1";
            Label1.Size = new Size(67, 23);
            Label1.TabIndex = 23;
            Label1.Text = "別名入力";
            // 
            // btn_alias_save
            // 
            btn_alias_save.BackColor = Color.LightYellow;
            btn_alias_save.Enabled = false;
            btn_alias_save.Font = new Font("Yu Gothic UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 128);
            btn_alias_save.Location = new Point(374, 43);
            btn_alias_save.Name = "btn_alias_save";
            btn_alias_save.Size = new Size(94, 27);
            btn_alias_save.TabIndex = 24;
            btn_alias_save.Text = "登録";
            btn_alias_save.UseVisualStyleBackColor = false;
            // 
            // lbl_ext
            // 
            lbl_ext.BorderStyle = BorderStyle.FixedSingle;
            lbl_ext.Font = new Font("Yu Gothic UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point, 128);
            lbl_ext.Location = new Point(326, 43);
            lbl_ext.Name = "lbl_ext";
            lbl_ext.Size = new Size(45, 27);
            lbl_ext.TabIndex = 25;
            lbl_ext.Text = "SSS";
            lbl_ext.TextAlign = ContentAlignment.MiddleLeft;
            // 
            // DialogOverWrite
            // 
            AcceptButton = btn_overwrite;
            AutoScaleDimensions = new SizeF(7F, 13F);
            AutoScaleMode = AutoScaleMode.Font;
            AutoSize = false;
            BackColor = Color.FromArgb(255, 227, 198);
            ClientSize = new Size(473, 590);
            Controls.Add(GroupBox2);
            Controls.Add(pnl_btns);
            Controls.Add(Panel3);
            Controls.Add(Panel2);
            Controls.Add(Panel1);
            Controls.Add(lbl_filename);
            Controls.Add(lbl_msg);
            Font = new Font("Yu Gothic UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 128);
            FormBorderStyle = FormBorderStyle.FixedSingle;
            MaximizeBox = false;
            MinimizeBox = false;
            Name = "DialogOverWrite";
            StartPosition = FormStartPosition.CenterScreen;
            Text = "既存ファイルの保存";
            Controls.SetChildIndex(pnl_btns, 0);
            Controls.SetChildIndex(Panel3, 0);
            Controls.SetChildIndex(GroupBox2, 0);
            pnl_btns.ResumeLayout(false);
            pnl_btns.PerformLayout();
            Panel1.ResumeLayout(false);
            Panel1.PerformLayout();
            Panel2.ResumeLayout(false);
            Panel2.PerformLayout();
            Panel3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)pbx_icon).EndInit();
            GroupBox2.ResumeLayout(false);
            GroupBox2.PerformLayout();
            pnl_path_new.ResumeLayout(false);
            Panel5.ResumeLayout(false);
            Panel5.PerformLayout();
            Panel6.ResumeLayout(false);
            Panel6.PerformLayout();
            ResumeLayout(false);
            PerformLayout();
        }

        internal virtual Panel pnl_btns { get; set; }

        internal virtual Button btn_overwrite
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _btn_overwrite;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler = new(btn_overwrite_Click);
                var withEventsField__btn_overwrite = _btn_overwrite;
                if (withEventsField__btn_overwrite is not null)
                {
                    withEventsField__btn_overwrite.Click -= EventHandler;
                }

                _btn_overwrite = value;
                withEventsField__btn_overwrite = _btn_overwrite;
                if (withEventsField__btn_overwrite is not null)
                {
                    withEventsField__btn_overwrite.Click += EventHandler;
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

        internal virtual Button btn_alias_input
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _btn_alias_input;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler = new(btn_alias_input_Click);
                var withEventsField__btn_alias_input = _btn_alias_input;
                if (withEventsField__btn_alias_input is not null)
                {
                    withEventsField__btn_alias_input.Click -= EventHandler;
                }

                _btn_alias_input = value;
                withEventsField__btn_alias_input = _btn_alias_input;
                if (withEventsField__btn_alias_input is not null)
                {
                    withEventsField__btn_alias_input.Click += EventHandler;
                }
            }
        }

        internal virtual Label lbl_msg { get; set; }

        internal virtual Label lbl_filename { get; set; }

        internal virtual Label Label5 { get; set; }

        internal virtual Label Label6 { get; set; }

        internal virtual Panel Panel1 { get; set; }

        internal virtual Label lbl_size_old { get; set; }

        internal virtual Label Label8 { get; set; }

        internal virtual Panel Panel2 { get; set; }

        internal virtual Label lbl_date_old { get; set; }

        internal virtual Label Label7 { get; set; }

        internal virtual Panel Panel3 { get; set; }

        internal virtual GroupBox GroupBox1 { get; set; }

        internal virtual PictureBox pbx_icon { get; set; }

        internal virtual GroupBox GroupBox2 { get; set; }

        internal virtual Panel pnl_path_new { get; set; }

        internal virtual Label lbl_path_src { get; set; }

        internal virtual Panel Panel5 { get; set; }

        internal virtual Label lbl_size_new { get; set; }

        internal virtual Label Label12 { get; set; }

        internal virtual Label Label13 { get; set; }

        internal virtual Panel Panel6 { get; set; }

        internal virtual Label lbl_date_new { get; set; }

        internal virtual Label Label15 { get; set; }

        internal virtual Label Label16 { get; set; }

        internal virtual TextBox tbx_new_filename
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _tbx_new_filename;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler = new(tbx_new_filename_TextChanged);
                KeyPressEventHandler KeyPressEventHandler = new(tbx_new_filename_KeyPress);
                EventHandler EventHandler1 = new(tbx_new_filename_Leave);
                EventHandler EventHandler2 = new(tbx_new_filename_Enter);
                var withEventsField__tbx_new_filename = _tbx_new_filename;
                if (withEventsField__tbx_new_filename is not null)
                {
                    withEventsField__tbx_new_filename.TextChanged -= EventHandler;
                    withEventsField__tbx_new_filename.KeyPress -= KeyPressEventHandler;
                    withEventsField__tbx_new_filename.Leave -= EventHandler1;
                    withEventsField__tbx_new_filename.Enter -= EventHandler2;
                }

                _tbx_new_filename = value;
                withEventsField__tbx_new_filename = _tbx_new_filename;
                if (withEventsField__tbx_new_filename is not null)
                {
                    withEventsField__tbx_new_filename.TextChanged += EventHandler;
                    withEventsField__tbx_new_filename.KeyPress += KeyPressEventHandler;
                    withEventsField__tbx_new_filename.Leave += EventHandler1;
                    withEventsField__tbx_new_filename.Enter += EventHandler2;
                }
            }
        }

        internal virtual Label lbl_warn { get; set; }

        internal virtual Label Label1 { get; set; }

        internal virtual Button btn_alias_save
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _btn_alias_save;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler = new(btn_alias_save_Click);
                var withEventsField__btn_alias_save = _btn_alias_save;
                if (withEventsField__btn_alias_save is not null)
                {
                    withEventsField__btn_alias_save.Click -= EventHandler;
                }

                _btn_alias_save = value;
                withEventsField__btn_alias_save = _btn_alias_save;
                if (withEventsField__btn_alias_save is not null)
                {
                    withEventsField__btn_alias_save.Click += EventHandler;
                }
            }
        }

        internal virtual Label lbl_ext { get; set; }

        private Button _btn_overwrite;
        private Button _btn_cancel;
        private Button _btn_alias_input;
        private TextBox _tbx_new_filename;
        private Button _btn_alias_save;

        private string src_path;
        private string src_filename;
        private string dest_dir;
        internal string alias_filename;
        private Result result;

        public enum Result
        {
            Alias = 0,
            OverWrite = 1,
            Cancel = 2
        }
    }
}
