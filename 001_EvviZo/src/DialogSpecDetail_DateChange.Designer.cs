#pragma warning disable
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogSpecDetail_DateChange
	{
#region Designer generated code

    private System.ComponentModel.IContainer components;

    [AccessedThroughProperty("Panel1")]
    private System.Windows.Forms.Panel _Panel1;
    [AccessedThroughProperty("btn_ok")]
    private System.Windows.Forms.Button _btn_ok;
    [AccessedThroughProperty("btn_cancel")]
    private System.Windows.Forms.Button _btn_cancel;
    [AccessedThroughProperty("btn_today")]
    private System.Windows.Forms.Button _btn_today;
    [AccessedThroughProperty("tbx_consult_date_dest")]
    private System.Windows.Forms.TextBox _tbx_consult_date_dest;
    [AccessedThroughProperty("btn_consult_date_dest_calendar")]
    private System.Windows.Forms.Button _btn_consult_date_dest_calendar;
    [AccessedThroughProperty("Label21")]
    private System.Windows.Forms.Label _Label21;
    [AccessedThroughProperty("lbl_consult_date")]
    private System.Windows.Forms.Label _lbl_consult_date;
    [AccessedThroughProperty("Label3")]
    private System.Windows.Forms.Label _Label3;
    [AccessedThroughProperty("Label1")]
    private System.Windows.Forms.Label _Label1;
    [AccessedThroughProperty("btn_dummy")]
    private System.Windows.Forms.Button _btn_dummy;

    internal virtual System.Windows.Forms.Panel Panel1 {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _Panel1; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { _Panel1 = value; }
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

    internal virtual System.Windows.Forms.Button btn_today {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _btn_today; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set {
            PaintEventHandler val = new PaintEventHandler(btn_today_Paint);
            EventHandler obj = new EventHandler(btn_today_Click);
            if (_btn_today != null) {
                _btn_today.Paint -= val;
                _btn_today.Click -= obj;
            }
            _btn_today = value;
            if (_btn_today != null) {
                _btn_today.Paint += val;
                _btn_today.Click += obj;
            }
        }
    }

    internal virtual System.Windows.Forms.TextBox tbx_consult_date_dest {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _tbx_consult_date_dest; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set {
            KeyPressEventHandler val = new KeyPressEventHandler(tbx_value_dest_KeyPress);
            EventHandler obj = new EventHandler(tbx_value_dest_Leave);
            EventHandler val2 = new EventHandler(tbx_value_dest_Enter);
            if (_tbx_consult_date_dest != null) {
                _tbx_consult_date_dest.KeyPress -= val;
                _tbx_consult_date_dest.Leave -= obj;
                _tbx_consult_date_dest.Enter -= val2;
            }
            _tbx_consult_date_dest = value;
            if (_tbx_consult_date_dest != null) {
                _tbx_consult_date_dest.KeyPress += val;
                _tbx_consult_date_dest.Leave += obj;
                _tbx_consult_date_dest.Enter += val2;
            }
        }
    }

    internal virtual System.Windows.Forms.Button btn_consult_date_dest_calendar {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _btn_consult_date_dest_calendar; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set {
            EventHandler obj = new EventHandler(btn_value_dest_calendar_Click);
            if (_btn_consult_date_dest_calendar != null) {
                _btn_consult_date_dest_calendar.Click -= obj;
            }
            _btn_consult_date_dest_calendar = value;
            if (_btn_consult_date_dest_calendar != null) {
                _btn_consult_date_dest_calendar.Click += obj;
            }
        }
    }

    internal virtual System.Windows.Forms.Label Label21 {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _Label21; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { _Label21 = value; }
    }

    internal virtual System.Windows.Forms.Label lbl_consult_date {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _lbl_consult_date; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { _lbl_consult_date = value; }
    }

    internal virtual System.Windows.Forms.Label Label3 {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _Label3; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { _Label3 = value; }
    }

    internal virtual System.Windows.Forms.Label Label1 {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _Label1; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { _Label1 = value; }
    }

    internal virtual System.Windows.Forms.Button btn_dummy {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        get { return _btn_dummy; }
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set { _btn_dummy = value; }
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
