namespace EvviZo
{
    using Microsoft.VisualBasic.CompilerServices;
    using System.Runtime.CompilerServices;

    [DesignerGenerated()]
    public partial class DialogUnpaidLossWarning : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;

        [AccessedThroughProperty("pbx_icon")]
        private System.Windows.Forms.PictureBox _pbx_icon;

        [AccessedThroughProperty("Label1")]
        private System.Windows.Forms.Label _Label1;

        [AccessedThroughProperty("Label2")]
        private System.Windows.Forms.Label _Label2;

        [AccessedThroughProperty("Label3")]
        private System.Windows.Forms.Label _Label3;

        [AccessedThroughProperty("Label4")]
        private System.Windows.Forms.Label _Label4;

        [AccessedThroughProperty("cbx_start_loss")]
        private System.Windows.Forms.CheckBox _cbx_start_loss;

        [AccessedThroughProperty("pnl_buttons")]
        private System.Windows.Forms.Panel _pnl_buttons;

        [AccessedThroughProperty("btn_cancel")]
        private System.Windows.Forms.Button _btn_cancel;

        [AccessedThroughProperty("btn_ok")]
        private System.Windows.Forms.Button _btn_ok;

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

        internal virtual System.Windows.Forms.PictureBox pbx_icon
        {
            get
            {
                return _pbx_icon;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pbx_icon = value;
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

        internal virtual System.Windows.Forms.Label Label3
        {
            get
            {
                return _Label3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label4
        {
            get
            {
                return _Label4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }

        internal virtual System.Windows.Forms.CheckBox cbx_start_loss
        {
            get
            {
                return _cbx_start_loss;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = cbx_start_loss_CheckedChanged;
                if (_cbx_start_loss != null)
                {
                    _cbx_start_loss.CheckedChanged -= obj;
                }

                _cbx_start_loss = value;
                if (_cbx_start_loss != null)
                {
                    _cbx_start_loss.CheckedChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_buttons
        {
            get
            {
                return _pnl_buttons;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_buttons = value;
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

        internal virtual System.Windows.Forms.Button btn_ok
        {
            get
            {
                return _btn_ok;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = btn_ok_Click;
                if (_btn_ok != null)
                {
                    _btn_ok.Click -= obj;
                }

                _btn_ok = value;
                if (_btn_ok != null)
                {
                    _btn_ok.Click += obj;
                }
            }
        }
    }
}
