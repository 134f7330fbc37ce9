namespace EvviZo {
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogInsRezeptIPetDetail : System.Windows.Forms.Form {

        private System.ComponentModel.IContainer components;

        public DialogInsRezeptIPetDetail() {
            Load += new global::System.EventHandler(DialogInsRezeptIPetDetail_Load);
            Shown += new global::System.EventHandler(DialogInsRezeptIPetDetail_Shown);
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

        internal virtual System.Windows.Forms.Label lbl_msg {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _lbl_msg; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _lbl_msg = value; }
        }
        private System.Windows.Forms.Label _lbl_msg;
        internal virtual System.Windows.Forms.PictureBox pbx_icon {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _pbx_icon; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _pbx_icon = value; }
        }
        private System.Windows.Forms.PictureBox _pbx_icon;
        internal virtual System.Windows.Forms.Panel Panel1 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Panel1; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Panel1 = value; }
        }
        private System.Windows.Forms.Panel _Panel1;
        internal virtual System.Windows.Forms.Button btn_no {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _btn_no; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value_btn_no_Click = new global::System.EventHandler(btn_no_Click);
                if (_btn_no != null) {
                    _btn_no.Click -= value_btn_no_Click;
                }
                _btn_no = value;
                if (_btn_no != null) {
                    _btn_no.Click += value_btn_no_Click;
                }
            }
        }
        private System.Windows.Forms.Button _btn_no;
        internal virtual System.Windows.Forms.Button btn_ok {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _btn_ok; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _btn_ok = value; }
        }
        private System.Windows.Forms.Button _btn_ok;
        internal virtual System.Windows.Forms.Button btn_yes {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _btn_yes; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value_btn_yes_Click = new global::System.EventHandler(btn_yes_Click);
                if (_btn_yes != null) {
                    _btn_yes.Click -= value_btn_yes_Click;
                }
                _btn_yes = value;
                if (_btn_yes != null) {
                    _btn_yes.Click += value_btn_yes_Click;
                }
            }
        }
        private System.Windows.Forms.Button _btn_yes;
        internal virtual System.Windows.Forms.Button btn_dummy {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _btn_dummy; }
            [System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _btn_dummy = value; }
        }
        private System.Windows.Forms.Button _btn_dummy;

        private void DialogInsRezeptIPetDetail_Shown(object sender, global::System.EventArgs e) {
            btn_dummy.Focus();
        }

        private void btn_yes_Click(object sender, global::System.EventArgs e) {
            DialogResult = System.Windows.Forms.DialogResult.Yes;
            Close();
        }

        private void btn_no_Click(object sender, global::System.EventArgs e) {
            DialogResult = System.Windows.Forms.DialogResult.No;
            Close();
        }
    }
}
