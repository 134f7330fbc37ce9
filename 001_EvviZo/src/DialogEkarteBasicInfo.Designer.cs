namespace EvviZo
{
    using Microsoft.VisualBasic.CompilerServices;
    using Microsoft.VisualBasic;
    using System;
    using System.Windows.Forms;
    
    
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogEkarteBasicInfo : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Panel1")]
        private System.Windows.Forms.Panel _Panel1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_add")]
        private System.Windows.Forms.Button _btn_add;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_cancel")]
        private System.Windows.Forms.Button _btn_cancel;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_edit")]
        private System.Windows.Forms.Button _btn_edit;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label3")]
        private System.Windows.Forms.Label _Label3;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
        private System.Windows.Forms.Label _Label2;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
        private System.Windows.Forms.Label _Label4;
        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_basic_info")]
        private System.Windows.Forms.TextBox _tbx_basic_info;
        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_anamnesis")]
        private System.Windows.Forms.TextBox _tbx_anamnesis;
        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_allergy")]
        private System.Windows.Forms.TextBox _tbx_allergy;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_dummy")]
        private System.Windows.Forms.Button _btn_dummy;
        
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
        
        internal virtual System.Windows.Forms.Button btn_edit
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_edit;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_edit_Click);
                if ((this._btn_edit != null))
                {
                    this._btn_edit.Click -= handler;
                }
                this._btn_edit = value;
                if ((this._btn_edit != null))
                {
                    this._btn_edit.Click += handler;
                }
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
        
        internal virtual System.Windows.Forms.TextBox tbx_basic_info
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _tbx_basic_info;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _tbx_basic_info = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_anamnesis
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _tbx_anamnesis;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _tbx_anamnesis = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_allergy
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _tbx_allergy;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _tbx_allergy = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_dummy
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_dummy;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _btn_dummy = value;
            }
        }
    }
}
