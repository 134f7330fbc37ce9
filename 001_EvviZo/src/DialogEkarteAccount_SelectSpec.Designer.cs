namespace EvviZo
{
    using Microsoft.VisualBasic.CompilerServices;
    using Microsoft.VisualBasic;
    using System;
    using System.Windows.Forms;
    
    
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogEkarteAccount_SelectSpec : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Panel1")]
        private System.Windows.Forms.Panel _Panel1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_new")]
        private System.Windows.Forms.Button _btn_new;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_add")]
        private System.Windows.Forms.Button _btn_add;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pbx_icon")]
        private System.Windows.Forms.PictureBox _pbx_icon;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_msg1")]
        private System.Windows.Forms.Label _lbl_msg1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_cancel")]
        private System.Windows.Forms.Button _btn_cancel;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
        private System.Windows.Forms.Label _Label1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
        private System.Windows.Forms.Label _Label2;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label3")]
        private System.Windows.Forms.Label _Label3;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
        private System.Windows.Forms.Label _Label4;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label5")]
        private System.Windows.Forms.Label _Label5;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label6")]
        private System.Windows.Forms.Label _Label6;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label7")]
        private System.Windows.Forms.Label _Label7;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pnl_msg2")]
        private System.Windows.Forms.Panel _pnl_msg2;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pnl_msg1")]
        private System.Windows.Forms.Panel _pnl_msg1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label8")]
        private System.Windows.Forms.Label _Label8;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pnl_warn")]
        private System.Windows.Forms.Panel _pnl_warn;
        
        //Form は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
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
        
        internal enum ResultCode
        {
            Cancel,
            AddSpec,
            EditSpec,
        }
        
        internal virtual System.Windows.Forms.Panel Panel1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Panel1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_new
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_new;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_new_Click);
                if ((this._btn_new != null))
                {
                    this._btn_new.Click -= handler;
                }
                this._btn_new = value;
                if ((this._btn_new != null))
                {
                    this._btn_new.Click += handler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_add
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_add;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_add_Click);
                if ((this._btn_add != null))
                {
                    this._btn_add.Click -= handler;
                }
                this._btn_add = value;
                if ((this._btn_add != null))
                {
                    this._btn_add.Click += handler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.PictureBox pbx_icon
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pbx_icon;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pbx_icon = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_msg1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_msg1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_cancel
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_cancel;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_cancel_Click);
                if ((this._btn_cancel != null))
                {
                    this._btn_cancel.Click -= handler;
                }
                this._btn_cancel = value;
                if ((this._btn_cancel != null))
                {
                    this._btn_cancel.Click += handler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Label Label1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label2;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label3
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label3;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label4
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label4;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label5
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label5;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label5 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label6
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label6;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label6 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label7
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label7;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label7 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel pnl_msg2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pnl_msg2;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pnl_msg2 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel pnl_msg1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pnl_msg1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pnl_msg1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label8
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label8;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label8 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel pnl_warn
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pnl_warn;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pnl_warn = value;
            }
        }
    }
}
