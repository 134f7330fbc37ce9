namespace EvviZo
{
    using Microsoft.VisualBasic.CompilerServices;
    using System.Runtime.CompilerServices;

    [DesignerGenerated()]
    public partial class DialogToDoRegisterEdit : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;

        [AccessedThroughProperty("btn_edit")]
        private System.Windows.Forms.Button _btn_edit;

        [AccessedThroughProperty("btn_register")]
        private System.Windows.Forms.Button _btn_register;

        [AccessedThroughProperty("btn_cancel")]
        private System.Windows.Forms.Button _btn_cancel;

        [AccessedThroughProperty("tbx_content")]
        private System.Windows.Forms.TextBox _tbx_content;

        [AccessedThroughProperty("lbl_date")]
        private System.Windows.Forms.Label _lbl_date;

        [AccessedThroughProperty("Label1")]
        private System.Windows.Forms.Label _Label1;

        [AccessedThroughProperty("Label2")]
        private System.Windows.Forms.Label _Label2;

        [System.Diagnostics.DebuggerNonUserCode()]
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

        internal virtual System.Windows.Forms.Button btn_edit
        {
            get
            {
                return _btn_edit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = btn_edit_Click;
                if (_btn_edit != null)
                {
                    _btn_edit.Click -= obj;
                }

                _btn_edit = value;
                if (_btn_edit != null)
                {
                    _btn_edit.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_register
        {
            get
            {
                return _btn_register;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = btn_register_Click;
                if (_btn_register != null)
                {
                    _btn_register.Click -= obj;
                }

                _btn_register = value;
                if (_btn_register != null)
                {
                    _btn_register.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = btn_cancel_Click;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= obj;
                }

                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_content
        {
            get
            {
                return _tbx_content;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_content = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_date
        {
            get
            {
                return _lbl_date;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_date = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label1
        {
            get
            {
                return _Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label2
        {
            get
            {
                return _Label2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }
    }
}
