using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class DialogRewriteReadCust : System.Windows.Forms.Form
    {
        //Form はコンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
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

        //Windows フォーム デザイナで必要です。
        private System.ComponentModel.IContainer components;

        [AccessedThroughProperty("PanelEx1")]
        private PanelEx _PanelEx1;
        [AccessedThroughProperty("Label1")]
        private System.Windows.Forms.Label _Label1;
        [AccessedThroughProperty("pnl_msg")]
        private PanelEx _pnl_msg;
        [AccessedThroughProperty("btn_cancel")]
        private System.Windows.Forms.Button _btn_cancel;
        [AccessedThroughProperty("pbx_info")]
        private System.Windows.Forms.PictureBox _pbx_info;
        [AccessedThroughProperty("lbl_msg")]
        private System.Windows.Forms.Label _lbl_msg;
        [AccessedThroughProperty("btn_close")]
        private System.Windows.Forms.Button _btn_close;
        [AccessedThroughProperty("pnl_status")]
        private PanelEx _pnl_status;
        [AccessedThroughProperty("lbl_status")]
        private System.Windows.Forms.Label _lbl_status;
        [AccessedThroughProperty("Label3")]
        private System.Windows.Forms.Label _Label3;
        [AccessedThroughProperty("Panel1")]
        private System.Windows.Forms.Panel _Panel1;
        [AccessedThroughProperty("lbl_cust_name")]
        private System.Windows.Forms.Label _lbl_cust_name;

        internal virtual PanelEx PanelEx1
        {
            get
            {
                return _PanelEx1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PanelEx1 = value;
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
        internal virtual PanelEx pnl_msg
        {
            get
            {
                return _pnl_msg;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_msg = value;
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
                EventHandler obj = this.btn_cancel_Click;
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
        internal virtual System.Windows.Forms.PictureBox pbx_info
        {
            get
            {
                return _pbx_info;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pbx_info = value;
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
        internal virtual System.Windows.Forms.Button btn_close
        {
            get
            {
                return _btn_close;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = this.btn_close_Click;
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
        internal virtual PanelEx pnl_status
        {
            get
            {
                return _pnl_status;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_status = value;
            }
        }
        internal virtual System.Windows.Forms.Label lbl_status
        {
            get
            {
                return _lbl_status;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_status = value;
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
        internal virtual System.Windows.Forms.Panel Panel1
        {
            get
            {
                return _Panel1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel1 = value;
            }
        }
        internal virtual System.Windows.Forms.Label lbl_cust_name
        {
            get
            {
                return _lbl_cust_name;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_cust_name = value;
            }
        }
    }
}
