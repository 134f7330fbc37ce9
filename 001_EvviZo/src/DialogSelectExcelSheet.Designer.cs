#pragma warning disable
using System;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	partial class DialogSelectExcelSheet
	{
#region Designer generated code

    private System.ComponentModel.IContainer components;

    [AccessedThroughProperty("Panel1")]
    private System.Windows.Forms.Panel _Panel1;
    [AccessedThroughProperty("btn_cancel")]
    private System.Windows.Forms.Button _btn_cancel;
    [AccessedThroughProperty("btn_ok")]
    private System.Windows.Forms.Button _btn_ok;
    [AccessedThroughProperty("pbx_icon")]
    private System.Windows.Forms.PictureBox _pbx_icon;
    [AccessedThroughProperty("lbl_msg")]
    private System.Windows.Forms.Label _lbl_msg;
    [AccessedThroughProperty("cbbx_sheetname")]
    private System.Windows.Forms.ComboBox _cbbx_sheetname;
    [AccessedThroughProperty("Label1")]
    private System.Windows.Forms.Label _Label1;

    internal virtual System.Windows.Forms.Panel Panel1 {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _Panel1; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { _Panel1 = value; }
    }

    internal virtual System.Windows.Forms.Button btn_cancel {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _btn_cancel; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set {
            EventHandler obj = new EventHandler(btn_cancel_Click);
            if (_btn_cancel != null) {
                _btn_cancel.Click -= obj;
            }
            _btn_cancel = value;
            if (_btn_cancel != null) {
                _btn_cancel.Click += obj;
            }
        }
    }

    internal virtual System.Windows.Forms.Button btn_ok {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _btn_ok; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set {
            EventHandler obj = new EventHandler(btn_ok_Click);
            if (_btn_ok != null) {
                _btn_ok.Click -= obj;
            }
            _btn_ok = value;
            if (_btn_ok != null) {
                _btn_ok.Click += obj;
            }
        }
    }

    internal virtual System.Windows.Forms.PictureBox pbx_icon {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _pbx_icon; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { _pbx_icon = value; }
    }

    internal virtual System.Windows.Forms.Label lbl_msg {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _lbl_msg; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { _lbl_msg = value; }
    }

    internal virtual System.Windows.Forms.ComboBox cbbx_sheetname {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _cbbx_sheetname; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { _cbbx_sheetname = value; }
    }

    internal virtual System.Windows.Forms.Label Label1 {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _Label1; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { _Label1 = value; }
    }

    [System.Diagnostics.DebuggerNonUserCode()]
    protected override void Dispose(bool disposing)
    {
        try {
            if (disposing && components != null) {
                components.Dispose();
            }
        }
        finally {
            base.Dispose(disposing);
        }
    }
#endregion
	}
}
