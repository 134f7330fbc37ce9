namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public partial class DialogConsultImg_DateChange : global::System.Windows.Forms.Form
    {
        private global::System.ComponentModel.IContainer components;
        private global::System.Windows.Forms.Panel _Panel1;
        private global::System.Windows.Forms.Button _btn_ok;
        private global::System.Windows.Forms.Button _btn_cancel;
        private global::System.Windows.Forms.Label _lbl_consult_date;
        private global::System.Windows.Forms.Label _Label1;
        private global::System.Windows.Forms.Label _Label3;
        private global::System.Windows.Forms.Label _Label21;
        private global::System.Windows.Forms.TextBox _tbx_consult_date_dest;
        private global::System.Windows.Forms.Button _btn_consult_date_dest_calendar;
        private global::System.Windows.Forms.Button _btn_dummy;
        private global::System.Windows.Forms.Button _btn_today;

        // Form は dispose をオーバーライドして、コンポーネント一覧を消去します。
        [global::System.Diagnostics.DebuggerNonUserCode()]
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
        // 関数を変更する場合、デザイナ フォーム (デザイナ上で表示する場合) が使用します。
        // コード エディタを使って変更しないでください。
        internal virtual global::System.Windows.Forms.Panel Panel1
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel1;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Panel1 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_ok
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_ok;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler click_btn_ok = btn_ok_Click;
                if (_btn_ok != null)
                {
                    _btn_ok.Click -= click_btn_ok;
                }

                _btn_ok = value;
                if (_btn_ok != null)
                {
                    _btn_ok.Click += click_btn_ok;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_cancel
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_cancel;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler click_btn_cancel = btn_cancel_Click;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= click_btn_cancel;
                }

                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += click_btn_cancel;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Label lbl_consult_date
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_consult_date;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_consult_date = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label Label1
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label1;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label Label3
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label3;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label Label21
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label21;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label21 = value;
            }
        }

        internal virtual global::System.Windows.Forms.TextBox tbx_consult_date_dest
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _tbx_consult_date_dest;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.Windows.Forms.KeyPressEventHandler keypress_tbx_consult_date_dest = tbx_consult_date_dest_KeyPress;
                global::System.EventHandler leave_tbx_consult_date_dest = tbx_consult_date_dest_Leave;
                global::System.EventHandler enter_tbx_consult_date_dest = tbx_consult_date_dest_Enter;
                if (_tbx_consult_date_dest != null)
                {
                    _tbx_consult_date_dest.KeyPress -= keypress_tbx_consult_date_dest;
                    _tbx_consult_date_dest.Leave -= leave_tbx_consult_date_dest;
                    _tbx_consult_date_dest.Enter -= enter_tbx_consult_date_dest;
                }

                _tbx_consult_date_dest = value;
                if (_tbx_consult_date_dest != null)
                {
                    _tbx_consult_date_dest.KeyPress += keypress_tbx_consult_date_dest;
                    _tbx_consult_date_dest.Leave += leave_tbx_consult_date_dest;
                    _tbx_consult_date_dest.Enter += enter_tbx_consult_date_dest;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_consult_date_dest_calendar
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_consult_date_dest_calendar;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler click_btn_consult_date_dest_calendar = btn_consult_date_dest_calendar_Click;
                if (_btn_consult_date_dest_calendar != null)
                {
                    _btn_consult_date_dest_calendar.Click -= click_btn_consult_date_dest_calendar;
                }

                _btn_consult_date_dest_calendar = value;
                if (_btn_consult_date_dest_calendar != null)
                {
                    _btn_consult_date_dest_calendar.Click += click_btn_consult_date_dest_calendar;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_dummy
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_dummy;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _btn_dummy = value;
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_today
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_today;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.Windows.Forms.PaintEventHandler paint_btn_today = btn_today_Paint;
                global::System.EventHandler click_btn_today = btn_today_Click;
                if (_btn_today != null)
                {
                    _btn_today.Paint -= paint_btn_today;
                    _btn_today.Click -= click_btn_today;
                }

                _btn_today = value;
                if (_btn_today != null)
                {
                    _btn_today.Paint += paint_btn_today;
                    _btn_today.Click += click_btn_today;
                }
            }
        }

    }

}
