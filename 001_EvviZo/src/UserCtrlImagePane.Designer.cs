using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;
namespace EvviZo
{
    [DesignerGenerated()]
    public partial class UserCtrlImagePane : System.Windows.Forms.UserControl
    {

        //UserControl はコンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components is object)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        private System.ComponentModel.IContainer components;
        private PanelEx _pnl_imgback;

        internal virtual PanelEx pnl_imgback
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pnl_imgback;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                System.Windows.Forms.PaintEventHandler paintHandler = (object s, System.Windows.Forms.PaintEventArgs e) => PanelEx_Paint(s, e);
                if (_pnl_imgback != null)
                {
                    _pnl_imgback.Paint -= paintHandler;
                }

                _pnl_imgback = value;
                if (_pnl_imgback != null)
                {
                    _pnl_imgback.Paint += paintHandler;
                }
            }
        }

        private System.Windows.Forms.Panel _pnl_parfo_R;

        internal virtual System.Windows.Forms.Panel pnl_parfo_R
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pnl_parfo_R;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _pnl_parfo_R = value;
            }
        }

        private System.Windows.Forms.Panel _Panel4;

        internal virtual System.Windows.Forms.Panel Panel4
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Panel4 = value;
            }
        }

        private System.Windows.Forms.Panel _Panel11;

        internal virtual System.Windows.Forms.Panel Panel11
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel11;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Panel11 = value;
            }
        }

        private System.Windows.Forms.Panel _Panel12;

        internal virtual System.Windows.Forms.Panel Panel12
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel12;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Panel12 = value;
            }
        }

        private System.Windows.Forms.Panel _Panel13;

        internal virtual System.Windows.Forms.Panel Panel13
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel13;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Panel13 = value;
            }
        }

        private System.Windows.Forms.Panel _Panel14;

        internal virtual System.Windows.Forms.Panel Panel14
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel14;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Panel14 = value;
            }
        }

        private System.Windows.Forms.Panel _Panel16;

        internal virtual System.Windows.Forms.Panel Panel16
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel16;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Panel16 = value;
            }
        }

        private System.Windows.Forms.Panel _pnl_parfo_L;

        internal virtual System.Windows.Forms.Panel pnl_parfo_L
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pnl_parfo_L;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _pnl_parfo_L = value;
            }
        }

        private System.Windows.Forms.Panel _Panel7;

        internal virtual System.Windows.Forms.Panel Panel7
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel7;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Panel7 = value;
            }
        }

        private System.Windows.Forms.Panel _Panel6;

        internal virtual System.Windows.Forms.Panel Panel6
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Panel6 = value;
            }
        }

        private System.Windows.Forms.Panel _Panel5;

        internal virtual System.Windows.Forms.Panel Panel5
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Panel5 = value;
            }
        }

        private System.Windows.Forms.Panel _Panel8;

        internal virtual System.Windows.Forms.Panel Panel8
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel8;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Panel8 = value;
            }
        }

        private System.Windows.Forms.Panel _Panel9;

        internal virtual System.Windows.Forms.Panel Panel9
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel9;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Panel9 = value;
            }
        }

        private System.Windows.Forms.Panel _Panel15;

        internal virtual System.Windows.Forms.Panel Panel15
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel15;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Panel15 = value;
            }
        }

        private System.Windows.Forms.Label _lbl_error;

        internal virtual System.Windows.Forms.Label lbl_error
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_error;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _lbl_error = value;
            }
        }

        private System.Windows.Forms.PictureBox _pbx_img;

        internal virtual System.Windows.Forms.PictureBox pbx_img
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pbx_img;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                System.Windows.Forms.MouseEventHandler mouseDownHandler = (object s, System.Windows.Forms.MouseEventArgs e) => pbx_Image_MouseDown(s, e);
                if (_pbx_img != null)
                {
                    _pbx_img.MouseDown -= mouseDownHandler;
                }

                _pbx_img = value;
                if (_pbx_img != null)
                {
                    _pbx_img.MouseDown += mouseDownHandler;
                }
            }
        }
    }
}
