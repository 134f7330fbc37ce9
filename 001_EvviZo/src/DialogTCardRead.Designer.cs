namespace EvviZo
{
    using Microsoft.VisualBasic.CompilerServices;
    using System.Runtime.CompilerServices;

    [DesignerGenerated()]
    public partial class DialogTCardRead : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;

        [AccessedThroughProperty("pnl_main")]
        private System.Windows.Forms.Panel _pnl_main;

        [AccessedThroughProperty("PictureBox1")]
        private System.Windows.Forms.PictureBox _PictureBox1;

        [AccessedThroughProperty("lbl_msg")]
        private System.Windows.Forms.Label _lbl_msg;

        [AccessedThroughProperty("pnl_background")]
        private System.Windows.Forms.Panel _pnl_background;

        [AccessedThroughProperty("Label2")]
        private System.Windows.Forms.Label _Label2;

        [AccessedThroughProperty("tbx_mag_DEBUG")]
        private System.Windows.Forms.TextBox _tbx_mag_DEBUG;

        [AccessedThroughProperty("lbl_worn")]
        private System.Windows.Forms.Label _lbl_worn;

        [AccessedThroughProperty("GroupBox1")]
        private System.Windows.Forms.GroupBox _GroupBox1;

        [AccessedThroughProperty("btn_close")]
        private System.Windows.Forms.Button _btn_close;

        [AccessedThroughProperty("tbx_mag_card")]
        private System.Windows.Forms.TextBox _tbx_mag_card;

        [AccessedThroughProperty("Label1")]
        private System.Windows.Forms.Label _Label1;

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

        internal virtual System.Windows.Forms.Panel pnl_main
        {
            get
            {
                return _pnl_main;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_main = value;
            }
        }

        internal virtual System.Windows.Forms.PictureBox PictureBox1
        {
            get
            {
                return _PictureBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox1 = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_msg
        {
            get
            {
                return _lbl_msg;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_background
        {
            get
            {
                return _pnl_background;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_background = value;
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

        internal virtual System.Windows.Forms.TextBox tbx_mag_DEBUG
        {
            get
            {
                return _tbx_mag_DEBUG;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_mag_DEBUG = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_worn
        {
            get
            {
                return _lbl_worn;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_worn = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox GroupBox1
        {
            get
            {
                return _GroupBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox1 = value;
            }
        }

        internal virtual System.Windows.Forms.Button btn_close
        {
            get
            {
                return _btn_close;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = btn_close_Click;
                if (_btn_close != null)
                {
                    _btn_close.Click -= obj;
                }

                _btn_close = value;
                if (_btn_close != null)
                {
                    _btn_close.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_mag_card
        {
            get
            {
                return _tbx_mag_card;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = tbx_mag_card_TextChanged;
                if (_tbx_mag_card != null)
                {
                    _tbx_mag_card.TextChanged -= obj;
                }

                _tbx_mag_card = value;
                if (_tbx_mag_card != null)
                {
                    _tbx_mag_card.TextChanged += obj;
                }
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
    }
}
