/*
 * Declares the designer half of the dialog: its controls, the component container it disposes, and
 * property wrappers for the buttons and the timer. Each wrapper attaches the Click or Tick handler
 * when a control is assigned to it. InitializeComponent assigning these properties is what
 * connects the print, preview, cancel, settings and timer handlers.
 */
namespace EvviZo {
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogPrintSettingDm : System.Windows.Forms.Form {
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Disposes the component container only when called with disposing true and a container
        /// exists. base.Dispose runs in finally, so the form is still released if disposing the
        /// container throws.
        /// </summary>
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

        internal virtual System.Windows.Forms.Panel pnl_est { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_cap1 { get; set; }

        internal virtual System.Windows.Forms.Panel pnl_print { get; set; }

        internal virtual System.Windows.Forms.GroupBox gbx_msg { get; set; }

        internal virtual System.Windows.Forms.Label lbl_msg { get; set; }

        internal virtual System.Windows.Forms.GroupBox gbx_prt_setting { get; set; }

        internal virtual System.Windows.Forms.Label lbl_land { get; set; }

        /// <summary>
        /// This is the backing field for btn_prt_setting. Assign the button through the property,
        /// so its Click handler moves with it.
        /// </summary>
        private System.Windows.Forms.Button _btn_prt_setting;

        /// <summary>
        /// Assigning a new button detaches btn_prt_setting_Click from the previous one and attaches
        /// it to the new one. Assigning null only detaches, so the handler is never attached twice
        /// and never stays on a replaced button.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_prt_setting {
            get {
                return _btn_prt_setting;
            }

            set {
                System.EventHandler obj = btn_prt_setting_Click;
                if (_btn_prt_setting != null) {
                    _btn_prt_setting.Click -= obj;
                }

                _btn_prt_setting = value;
                if (_btn_prt_setting != null) {
                    _btn_prt_setting.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label lbl_paper_name { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_name { get; set; }

        internal virtual System.Windows.Forms.Label Label13 { get; set; }

        internal virtual System.Windows.Forms.Label Label14 { get; set; }

        internal virtual System.Windows.Forms.Label Label15 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_msg_prtset_load { get; set; }

        internal virtual System.Windows.Forms.Panel pnl_btns { get; set; }

        private System.Windows.Forms.Button _btn_preview;

        /// <summary>
        /// Uses the same detach-then-attach pattern, wiring Click to btn_preview_Click, which calls
        /// _Preview.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_preview {
            get {
                return _btn_preview;
            }

            set {
                System.EventHandler obj = btn_preview_Click;
                if (_btn_preview != null) {
                    _btn_preview.Click -= obj;
                }

                _btn_preview = value;
                if (_btn_preview != null) {
                    _btn_preview.Click += obj;
                }
            }
        }

        private System.Windows.Forms.Button _btn_cancel;

        /// <summary>
        /// Click goes to btn_cancel_Click, which sets DialogResult to Cancel and closes the dialog.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_cancel {
            get {
                return _btn_cancel;
            }

            set {
                System.EventHandler obj = btn_cancel_Click;
                if (_btn_cancel != null) {
                    _btn_cancel.Click -= obj;
                }

                _btn_cancel = value;
                if (_btn_cancel != null) {
                    _btn_cancel.Click += obj;
                }
            }
        }

        private System.Windows.Forms.Button _btn_print;

        /// <summary>
        /// Click goes to btn_print_Click, which hides the dialog, passes it to the DM form and then
        /// closes it.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_print {
            get {
                return _btn_print;
            }

            set {
                System.EventHandler obj = btn_print_Click;
                if (_btn_print != null) {
                    _btn_print.Click -= obj;
                }

                _btn_print = value;
                if (_btn_print != null) {
                    _btn_print.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_cap2 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_cap7 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_cap6 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_cap5 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_cap4 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_cap3 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_data7 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_data6 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_data5 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_data4 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_data3 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_data2 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_prt_setting_data1 { get; set; }

        internal virtual System.Windows.Forms.GroupBox GroupBox1 { get; set; }

        private System.Windows.Forms.Timer _Timer1;

        /// <summary>
        /// Tick is wired to Timer1_Tick with the same pattern. Replacing the timer moves the
        /// handler, and setting null removes it.
        /// </summary>
        internal virtual System.Windows.Forms.Timer Timer1 {
            get {
                return _Timer1;
            }

            set {
                System.EventHandler obj = Timer1_Tick;
                if (_Timer1 != null) {
                    _Timer1.Tick -= obj;
                }

                _Timer1 = value;
                if (_Timer1 != null) {
                    _Timer1.Tick += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.GroupBox grp_src_size { get; set; }

        internal virtual System.Windows.Forms.Label lbl_src_paper_name { get; set; }

        internal virtual System.Windows.Forms.Label lbl_src_paper_lotate { get; set; }

        internal virtual System.Windows.Forms.Label Label3 { get; set; }

        internal virtual System.Windows.Forms.Label Label2 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_msg_prtset_not_exist { get; set; }
    }
}
