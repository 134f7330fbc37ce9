/*
 * A dialog that takes a list of strings in its constructor and reports its outcome through
 * DialogResult and the public btn_select field. Button properties move their Click handlers from
 * the old control to the new one whenever they are assigned. btn_freq1_Click records its button in
 * btn_select and returns OK, and btn_cancel_Click returns Cancel.
 */
#pragma warning disable 1591

namespace EvviZo {
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogSearchCondRegist : global::System.Windows.Forms.Form {
        /// <summary>
        /// Designer component container; null when nothing was added, hence the check in Dispose.
        /// </summary>
        private global::System.ComponentModel.IContainer components;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel1")]
        private global::System.Windows.Forms.Panel _Panel1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_freq2")]
        private global::System.Windows.Forms.Button _btn_freq2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_cancel")]
        private global::System.Windows.Forms.Button _btn_cancel;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_freq1")]
        private global::System.Windows.Forms.Button _btn_freq1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("pbx_icon")]
        private global::System.Windows.Forms.PictureBox _pbx_icon;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
        private global::System.Windows.Forms.Label _Label4;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_cond")]
        private global::System.Windows.Forms.Label _lbl_cond;
        /// <summary>
        /// The list given to the constructor, assigned only after InitializeComponent, so it is
        /// still null while the designer code runs.
        /// </summary>
        private global::System.Collections.Generic.List<string> m_cond_list;
        /// <summary>
        /// Public so the caller can see which button ended the dialog. It stays null unless a click
        /// handler assigns it, as btn_freq1_Click does, so callers should check DialogResult before
        /// reading it.
        /// </summary>
        public global::System.Windows.Forms.Button btn_select;

        //Form 基本クラスの Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            try {
                if (disposing && components != null) {
                    components.Dispose();
                }
            } finally {
                base.Dispose(disposing);
            }
        }

        internal virtual global::System.Windows.Forms.Panel Panel1 {
            get {
                return _Panel1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Panel1 = value;
            }
        }

            /// <summary>
            /// Uses the same handler-moving pattern as btn_close in DialogSalesInsData: the old
            /// button loses btn_freq2_Click and the new one gains it, and removal works because
            /// equal delegates match.
            /// </summary>
            internal virtual global::System.Windows.Forms.Button btn_freq2 {
            get {
                return _btn_freq2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler w5 = new global::System.EventHandler(btn_freq2_Click);
                if (_btn_freq2 != null) {
                    _btn_freq2.Click -= w5;
                }

                _btn_freq2 = value;
                if (_btn_freq2 != null) {
                    _btn_freq2.Click += w5;
                }
            }
        }

            internal virtual global::System.Windows.Forms.Button btn_cancel {
            get {
                return _btn_cancel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                // Here the cancel handler moves with the button in the same way, so only the
                // currently assigned button triggers btn_cancel_Click.
                global::System.EventHandler q5 = new global::System.EventHandler(btn_cancel_Click);
                if (_btn_cancel != null) {
                    _btn_cancel.Click -= q5;
                }

                _btn_cancel = value;
                if (_btn_cancel != null) {
                    _btn_cancel.Click += q5;
                }
            }
        }

            internal virtual global::System.Windows.Forms.Button btn_freq1 {
            get {
                return _btn_freq1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler t5 = new global::System.EventHandler(btn_freq1_Click);
                if (_btn_freq1 != null) {
                    _btn_freq1.Click -= t5;
                }

                _btn_freq1 = value;
                if (_btn_freq1 != null) {
                    _btn_freq1.Click += t5;
                }
            }
        }

            internal virtual global::System.Windows.Forms.PictureBox pbx_icon {
            get {
                return _pbx_icon;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _pbx_icon = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label4 {
            get {
                return _Label4;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label4 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_cond {
            get {
                return _lbl_cond;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_cond = value;
            }
        }

        /// <summary>
        /// Load is wired before InitializeComponent. A null cond_list is accepted, because the
        /// constructor only stores it.
        /// </summary>
        public DialogSearchCondRegist(global::System.Collections.Generic.List<string> cond_list) : base() {
            Load += new global::System.EventHandler(DialogSearchCondRegist_Load);
            //この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent();
            m_cond_list = cond_list;

        }

        private void btn_freq1_Click(object sender, global::System.EventArgs e) {
            // btn_select is set before DialogResult so that both are in place when ShowDialog
            // returns. Assigning a result other than None to a modally shown form ends the dialog.
            this.btn_select = this.btn_freq1;
            this.DialogResult = global::System.Windows.Forms.DialogResult.OK;
        }

        private void btn_cancel_Click(object sender, global::System.EventArgs e) {
            // btn_select is left unchanged here, so callers go by the Cancel result rather than by
            // that field.
            this.DialogResult = global::System.Windows.Forms.DialogResult.Cancel;
        }
    }

}

#pragma warning restore 1591
