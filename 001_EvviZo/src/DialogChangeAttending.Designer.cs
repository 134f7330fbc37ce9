namespace EvviZo
{
    using System;
    using System.Diagnostics;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using System.ComponentModel;
    using global::Microsoft.VisualBasic.CompilerServices;
    using global::System.Threading;
    using global::System.ComponentModel.Design;

    [DesignerGenerated()]
    public partial class DialogChangeAttending : Form
    {

        // フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        private IContainer components;
        [AccessedThroughProperty("Label5")]
        private Label __DialogChangeAttending_Load_Label5;
        internal virtual Label Label5 {
            get
            {
                return __DialogChangeAttending_Load_Label5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogChangeAttending_Load_Label5 = value;
            }
        }
        [AccessedThroughProperty("Label2")]
        private Label __DialogChangeAttending_Load_Label2;
        internal virtual Label Label2 {
            get
            {
                return __DialogChangeAttending_Load_Label2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogChangeAttending_Load_Label2 = value;
            }
        }
        [AccessedThroughProperty("lbl_karte_no")]
        private Label __DialogChangeAttending_Load_lbl_karte_no;
        internal virtual Label lbl_karte_no {
            get
            {
                return __DialogChangeAttending_Load_lbl_karte_no;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogChangeAttending_Load_lbl_karte_no = value;
            }
        }
        [AccessedThroughProperty("Panel1")]
        private Panel __DialogChangeAttending_Load_Panel1;
        internal virtual Panel Panel1 {
            get
            {
                return __DialogChangeAttending_Load_Panel1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogChangeAttending_Load_Panel1 = value;
            }
        }
        [AccessedThroughProperty("btn_cancel")]
        private Button __DialogChangeAttending_Load_btn_cancel;
        internal virtual Button btn_cancel {
            get
            {
                return __DialogChangeAttending_Load_btn_cancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler Click_EventHandler = new EventHandler(btn_cancel_Click);
                if (__DialogChangeAttending_Load_btn_cancel != null)
                {
                    __DialogChangeAttending_Load_btn_cancel.Click -= Click_EventHandler;
                }

                __DialogChangeAttending_Load_btn_cancel = value;
                if (__DialogChangeAttending_Load_btn_cancel != null)
                {
                    __DialogChangeAttending_Load_btn_cancel.Click += Click_EventHandler;
                }
            }
        }
        [AccessedThroughProperty("btn_yes")]
        private Button __DialogChangeAttending_Load_btn_yes;
        internal virtual Button btn_yes {
            get
            {
                return __DialogChangeAttending_Load_btn_yes;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler Click_EventHandler = new EventHandler(btn_yes_Click);
                if (__DialogChangeAttending_Load_btn_yes != null)
                {
                    __DialogChangeAttending_Load_btn_yes.Click -= Click_EventHandler;
                }

                __DialogChangeAttending_Load_btn_yes = value;
                if (__DialogChangeAttending_Load_btn_yes != null)
                {
                    __DialogChangeAttending_Load_btn_yes.Click += Click_EventHandler;
                }
            }
        }
        [AccessedThroughProperty("pbx_icon")]
        private PictureBox __DialogChangeAttending_Load_pbx_icon;
        internal virtual PictureBox pbx_icon {
            get
            {
                return __DialogChangeAttending_Load_pbx_icon;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogChangeAttending_Load_pbx_icon = value;
            }
        }
        [AccessedThroughProperty("cbbx_attending")]
        private ComboBox __DialogChangeAttending_Load_cbbx_attending;
        internal virtual ComboBox cbbx_attending {
            get
            {
                return __DialogChangeAttending_Load_cbbx_attending;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogChangeAttending_Load_cbbx_attending = value;
            }
        }
        [AccessedThroughProperty("cbx_change_all")]
        private CheckBox __DialogChangeAttending_Load_cbx_change_all;
        internal virtual CheckBox cbx_change_all {
            get
            {
                return __DialogChangeAttending_Load_cbx_change_all;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogChangeAttending_Load_cbx_change_all = value;
            }
        }
    }
}
