using CommonUtil = global::w.EtcFunction;
namespace EvviZo {
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogInsRezeptAnicomOnlineMsg : System.Windows.Forms.Form {

        private System.ComponentModel.IContainer components;

        private string _h_cd = "";

        public DialogInsRezeptAnicomOnlineMsg(string h_cd) {
            Load += new global::System.EventHandler(DialogInsRezeptAnicomOnlineMsg_Load);
            InitializeComponent();
            _h_cd = h_cd;
        }

        //フォームは Dispose をオーバーライドしてコンポーネント一覧を消去します。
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
        internal virtual System.Windows.Forms.Panel Panel1 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Panel1; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Panel1 = value; }
        }
        private System.Windows.Forms.Panel _Panel1;
        internal virtual System.Windows.Forms.Button btn_close {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _btn_close; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value_btn_close_Click = new global::System.EventHandler(btn_close_Click);
                if (_btn_close != null) {
                    _btn_close.Click -= value_btn_close_Click;
                }
                _btn_close = value;
                if (_btn_close != null) {
                    _btn_close.Click += value_btn_close_Click;
                }
            }
        }
        private System.Windows.Forms.Button _btn_close;
        internal virtual System.Windows.Forms.Label Label1 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label1; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label1 = value; }
        }
        private System.Windows.Forms.Label _Label1;
        internal virtual System.Windows.Forms.Label Label2 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label2; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label2 = value; }
        }
        private System.Windows.Forms.Label _Label2;
        internal virtual System.Windows.Forms.Label Label4 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label4; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label4 = value; }
        }
        private System.Windows.Forms.Label _Label4;
        internal virtual System.Windows.Forms.Label lbl_h_cd {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _lbl_h_cd; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _lbl_h_cd = value; }
        }
        private System.Windows.Forms.Label _lbl_h_cd;
        internal virtual System.Windows.Forms.Label Label5 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label5; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label5 = value; }
        }
        private System.Windows.Forms.Label _Label5;
        internal virtual System.Windows.Forms.Label lbl_pw {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _lbl_pw; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _lbl_pw = value; }
        }
        private System.Windows.Forms.Label _lbl_pw;
        internal virtual System.Windows.Forms.Label lbl_title {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _lbl_title; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _lbl_title = value; }
        }
        private System.Windows.Forms.Label _lbl_title;
        internal virtual System.Windows.Forms.Label Label6 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label6; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label6 = value; }
        }
        private System.Windows.Forms.Label _Label6;
        internal virtual System.Windows.Forms.Label Label7 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label7; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label7 = value; }
        }
        private System.Windows.Forms.Label _Label7;
        internal virtual System.Windows.Forms.Label Label8 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label8; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label8 = value; }
        }
        private System.Windows.Forms.Label _Label8;
        internal virtual System.Windows.Forms.GroupBox GroupBox1 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _GroupBox1; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox1 = value; }
        }
        private System.Windows.Forms.GroupBox _GroupBox1;
        internal virtual System.Windows.Forms.Label Label9 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label9; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label9 = value; }
        }
        private System.Windows.Forms.Label _Label9;
        internal virtual System.Windows.Forms.Label Label3 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label3; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label3 = value; }
        }
        private System.Windows.Forms.Label _Label3;
        internal virtual System.Windows.Forms.Label Label10 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label10; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label10 = value; }
        }
        private System.Windows.Forms.Label _Label10;
        internal virtual System.Windows.Forms.Panel Panel2 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Panel2; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Panel2 = value; }
        }
        private System.Windows.Forms.Panel _Panel2;
        internal virtual System.Windows.Forms.Panel Panel3 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Panel3; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Panel3 = value; }
        }
        private System.Windows.Forms.Panel _Panel3;
        internal virtual System.Windows.Forms.Label Label11 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label11; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label11 = value; }
        }
        private System.Windows.Forms.Label _Label11;
        internal virtual System.Windows.Forms.Label Label16 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label16; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label16 = value; }
        }
        private System.Windows.Forms.Label _Label16;
        internal virtual System.Windows.Forms.Label Label14 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label14; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label14 = value; }
        }
        private System.Windows.Forms.Label _Label14;
        internal virtual System.Windows.Forms.Label Label15 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label15; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label15 = value; }
        }
        private System.Windows.Forms.Label _Label15;
        internal virtual System.Windows.Forms.Label Label13 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label13; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label13 = value; }
        }
        private System.Windows.Forms.Label _Label13;
        internal virtual System.Windows.Forms.Label Label12 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label12; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label12 = value; }
        }
        private System.Windows.Forms.Label _Label12;
        internal virtual System.Windows.Forms.Button btn_pdf {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _btn_pdf; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value_btn_pdf_Click = new global::System.EventHandler(btn_pdf_Click);
                if (_btn_pdf != null) {
                    _btn_pdf.Click -= value_btn_pdf_Click;
                }
                _btn_pdf = value;
                if (_btn_pdf != null) {
                    _btn_pdf.Click += value_btn_pdf_Click;
                }
            }
        }
        private System.Windows.Forms.Button _btn_pdf;
        internal virtual System.Windows.Forms.Label Label17 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label17; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label17 = value; }
        }
        private System.Windows.Forms.Label _Label17;
        internal virtual System.Windows.Forms.Label Label18 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label18; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label18 = value; }
        }
        private System.Windows.Forms.Label _Label18;
        internal virtual System.Windows.Forms.Label Label19 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label19; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label19 = value; }
        }
        private System.Windows.Forms.Label _Label19;
        internal virtual System.Windows.Forms.Label Label20 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label20; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label20 = value; }
        }
        private System.Windows.Forms.Label _Label20;

        private void btn_close_Click(object sender, global::System.EventArgs e) {
            Close();
        }

        private void btn_pdf_Click(object sender, global::System.EventArgs e) {
            try {
                if (!CommonUtil.IsExistPdf()) {
                    System.Windows.Forms.MessageBox.Show(ResourceText.PdfViewerNotFound);
                    return;
                }
                string fileName = ResourceText.AnicomOnlineManualFileName;
                if (!string.IsNullOrEmpty(fileName)) {
                    string path = System.IO.Path.GetFullPath(Consts.PATH_MANUAL_DIR + fileName);
                    if (!System.IO.File.Exists(path)) {
                        System.Windows.Forms.MessageBox.Show(
                            ResourceText.ManualNotFoundPrefix + path + ResourceText.ManualNotFoundMiddle + fileName + ResourceText.ManualNotFoundSuffix,
                            ResourceText.ManualCaption,
                            System.Windows.Forms.MessageBoxButtons.OK,
                            System.Windows.Forms.MessageBoxIcon.Exclamation);
                        return;
                    }
                    Cursor = System.Windows.Forms.Cursors.WaitCursor;
                    System.Diagnostics.Process.Start(path);
                    System.Threading.Thread.Sleep(100);
                    Cursor = System.Windows.Forms.Cursors.Default;
                }
            }
            catch (global::System.Exception ex) {
                System.Windows.Forms.MessageBox.Show(
                    ResourceText.ErrorMessagePrefix + ex.Message,
                    ResourceText.ErrorCaption,
                    System.Windows.Forms.MessageBoxButtons.OK,
                    System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
        }

        private static void Button_Paint(object sender, System.Windows.Forms.PaintEventArgs e) {
            System.Drawing.Graphics g = e.Graphics;
            string text = ResourceText.PdfButtonText;
            System.Drawing.Font font = ((System.Windows.Forms.Button)sender).Font;
            System.Drawing.Brush brush = System.Drawing.Brushes.Black;
            System.Drawing.PointF point = new System.Drawing.PointF(4f, 4f);
            g.DrawString(text, font, brush, point);
        }
    }
}
