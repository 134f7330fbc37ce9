namespace EvviZo {
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogInsRezeptIncomp : System.Windows.Forms.Form {

        private System.ComponentModel.IContainer components;

        public DialogInsRezeptIncomp() {
            InitializeComponent();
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

        internal virtual System.Windows.Forms.Label lbl_title {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _lbl_title; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _lbl_title = value; }
        }
        private System.Windows.Forms.Label _lbl_title;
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
        internal virtual System.Windows.Forms.Label Label3 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Label3; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label3 = value; }
        }
        private System.Windows.Forms.Label _Label3;
        internal virtual System.Windows.Forms.Button btn_pdf {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _btn_pdf; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _btn_pdf = value; }
        }
        private System.Windows.Forms.Button _btn_pdf;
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

        private void btn_close_Click(object sender, global::System.EventArgs e) {
            Close();
        }
    }
}
