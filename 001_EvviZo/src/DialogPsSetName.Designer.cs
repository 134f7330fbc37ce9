#pragma warning disable 1591

using System.Runtime.CompilerServices;

namespace EvviZo {
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogPsSetName : System.Windows.Forms.Form {
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            try {
                if (disposing && components != null) {
                    components.Dispose();
                }
            } finally {
                base.Dispose(disposing);
            }
        }
        
        private System.ComponentModel.IContainer components;

        [AccessedThroughProperty("Panel1")]
        private System.Windows.Forms.Panel _Panel1;

        [AccessedThroughProperty("btn_ok")]
        private System.Windows.Forms.Button _btn_ok;

        [AccessedThroughProperty("btn_cancel")]
        private System.Windows.Forms.Button _btn_cancel;

        [AccessedThroughProperty("Label1")]
        private System.Windows.Forms.Label _Label1;

        [AccessedThroughProperty("tbx_ps_set_name")]
        private System.Windows.Forms.TextBox _tbx_ps_set_name;

        [AccessedThroughProperty("lbl_msg")]
        private System.Windows.Forms.Label _lbl_msg;

        [AccessedThroughProperty("pbx_icon")]
        private System.Windows.Forms.PictureBox _pbx_icon;

        internal virtual System.Windows.Forms.Panel Panel1 {
            get {
                return this._Panel1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Panel1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_ok {
            get {
                return this._btn_ok;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                System.EventHandler value_1 = this.btn_ok_Click;
                if ((this._btn_ok != null)) {
                    this._btn_ok.Click -= value_1;
                }
                this._btn_ok = value;
                if ((this._btn_ok != null)) {
                    this._btn_ok.Click += value_1;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_cancel {
            get {
                return this._btn_cancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                System.EventHandler value_2 = this.btn_cancel_Click;
                if ((this._btn_cancel != null)) {
                    this._btn_cancel.Click -= value_2;
                }
                this._btn_cancel = value;
                if ((this._btn_cancel != null)) {
                    this._btn_cancel.Click += value_2;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Label Label1 {
            get {
                return this._Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_ps_set_name {
            get {
                return this._tbx_ps_set_name;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._tbx_ps_set_name = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_msg {
            get {
                return this._lbl_msg;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_msg = value;
            }
        }
        
        internal virtual System.Windows.Forms.PictureBox pbx_icon {
            get {
                return this._pbx_icon;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._pbx_icon = value;
            }
        }
    }
}

#pragma warning restore 1591
