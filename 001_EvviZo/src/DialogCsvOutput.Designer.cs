namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public partial class DialogCsvOutput : global::System.Windows.Forms.Form
    {
        private global::System.ComponentModel.IContainer components;
        private global::System.Windows.Forms.Panel _Panel1;
        private global::System.Windows.Forms.Button _btn_cancel;
        private global::System.Windows.Forms.Button _btn_ok;
        private global::System.Windows.Forms.Label _lbl_msg;
        private global::System.Windows.Forms.RadioButton _rbtn_current_data;
        private global::System.Windows.Forms.RadioButton _rbtn_assign_range;
        private global::System.Windows.Forms.GroupBox _gbx_assign_range;
        private global::System.Windows.Forms.TextBox _tbx_enddate;
        private global::System.Windows.Forms.TextBox _tbx_begindate;
        private global::System.Windows.Forms.Button _btn_thismonth;
        private global::System.Windows.Forms.Button _btn_today;
        private global::System.Windows.Forms.Label _Label1;
        private global::System.Windows.Forms.Panel _pnl_byday;
        private global::System.Windows.Forms.PictureBox _pbx_icon;
        private global::System.Windows.Forms.Button _btn_enddate;
        private global::System.Windows.Forms.Button _btn_begindate;
        private global::System.Windows.Forms.Label _lbl_info_range;
        private global::System.Windows.Forms.Panel _pnl_bymonth;
        private global::System.Windows.Forms.Label _lbl_bymonth_subcategory_name;
        private global::System.Windows.Forms.RadioButton _rbtn_bymonth_subcategory_name;
        private global::System.Windows.Forms.RadioButton _rbtn_bymonth_cur_data;
        private global::System.Windows.Forms.Panel _pnl_bymonth_bycategory;
        private global::System.Windows.Forms.RadioButton _rbtn_bymonth_subcate_no;
        private global::System.Windows.Forms.RadioButton _rbtn_bymonth_subcate_name;
        private global::System.Windows.Forms.Label _lbl_bymonth_subcate_no;
        private global::System.Windows.Forms.Label _lbl_bymonth_subcate_name;
        private global::System.Windows.Forms.Label _lbl_byday_worn_excel;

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
        internal virtual global::System.Windows.Forms.Label lbl_msg
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_msg;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg = value;
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton rbtn_current_data
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _rbtn_current_data;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler checkedchanged_rbtn_current_data = rbtn_current_data_CheckedChanged;
                if (_rbtn_current_data != null)
                {
                    _rbtn_current_data.CheckedChanged -= checkedchanged_rbtn_current_data;
                }

                _rbtn_current_data = value;
                if (_rbtn_current_data != null)
                {
                    _rbtn_current_data.CheckedChanged += checkedchanged_rbtn_current_data;
                }
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton rbtn_assign_range
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _rbtn_assign_range;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler checkedchanged_rbtn_assign_range = rbtn_assign_range_CheckedChanged;
                if (_rbtn_assign_range != null)
                {
                    _rbtn_assign_range.CheckedChanged -= checkedchanged_rbtn_assign_range;
                }

                _rbtn_assign_range = value;
                if (_rbtn_assign_range != null)
                {
                    _rbtn_assign_range.CheckedChanged += checkedchanged_rbtn_assign_range;
                }
            }
        }
        internal virtual global::System.Windows.Forms.GroupBox gbx_assign_range
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _gbx_assign_range;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _gbx_assign_range = value;
            }
        }
        internal virtual global::System.Windows.Forms.TextBox tbx_enddate
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _tbx_enddate;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler textchanged_tbx_enddate = tbx_enddate_TextChanged;
                global::System.Windows.Forms.KeyPressEventHandler keypress_tbx_enddate = tbx_enddate_KeyPress;
                global::System.EventHandler leave_tbx_enddate = tbx_enddate_Leave;
                global::System.EventHandler enter_tbx_enddate = tbx_enddate_Enter;
                if (_tbx_enddate != null)
                {
                    _tbx_enddate.TextChanged -= textchanged_tbx_enddate;
                    _tbx_enddate.KeyPress -= keypress_tbx_enddate;
                    _tbx_enddate.Leave -= leave_tbx_enddate;
                    _tbx_enddate.Enter -= enter_tbx_enddate;
                }

                _tbx_enddate = value;
                if (_tbx_enddate != null)
                {
                    _tbx_enddate.TextChanged += textchanged_tbx_enddate;
                    _tbx_enddate.KeyPress += keypress_tbx_enddate;
                    _tbx_enddate.Leave += leave_tbx_enddate;
                    _tbx_enddate.Enter += enter_tbx_enddate;
                }
            }
        }
        internal virtual global::System.Windows.Forms.TextBox tbx_begindate
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _tbx_begindate;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler textchanged_tbx_begindate = tbx_begindate_TextChanged;
                global::System.Windows.Forms.KeyPressEventHandler keypress_tbx_begindate = tbx_begindate_KeyPress;
                global::System.EventHandler leave_tbx_begindate = tbx_begindate_Leave;
                global::System.EventHandler enter_tbx_begindate = tbx_begindate_Enter;
                if (_tbx_begindate != null)
                {
                    _tbx_begindate.TextChanged -= textchanged_tbx_begindate;
                    _tbx_begindate.KeyPress -= keypress_tbx_begindate;
                    _tbx_begindate.Leave -= leave_tbx_begindate;
                    _tbx_begindate.Enter -= enter_tbx_begindate;
                }

                _tbx_begindate = value;
                if (_tbx_begindate != null)
                {
                    _tbx_begindate.TextChanged += textchanged_tbx_begindate;
                    _tbx_begindate.KeyPress += keypress_tbx_begindate;
                    _tbx_begindate.Leave += leave_tbx_begindate;
                    _tbx_begindate.Enter += enter_tbx_begindate;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_thismonth
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_thismonth;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler click_btn_thismonth = btn_thismonth_Click;
                if (_btn_thismonth != null)
                {
                    _btn_thismonth.Click -= click_btn_thismonth;
                }

                _btn_thismonth = value;
                if (_btn_thismonth != null)
                {
                    _btn_thismonth.Click += click_btn_thismonth;
                }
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
                global::System.EventHandler click_btn_today = btn_today_Click;
                if (_btn_today != null)
                {
                    _btn_today.Click -= click_btn_today;
                }

                _btn_today = value;
                if (_btn_today != null)
                {
                    _btn_today.Click += click_btn_today;
                }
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
        internal virtual global::System.Windows.Forms.Panel pnl_byday
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pnl_byday;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pnl_byday = value;
            }
        }
        internal virtual global::System.Windows.Forms.PictureBox pbx_icon
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pbx_icon;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pbx_icon = value;
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_enddate
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_enddate;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler click_btn_enddate = btn_enddate_Click;
                if (_btn_enddate != null)
                {
                    _btn_enddate.Click -= click_btn_enddate;
                }

                _btn_enddate = value;
                if (_btn_enddate != null)
                {
                    _btn_enddate.Click += click_btn_enddate;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_begindate
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_begindate;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler click_btn_begindate = btn_begindate_Click;
                if (_btn_begindate != null)
                {
                    _btn_begindate.Click -= click_btn_begindate;
                }

                _btn_begindate = value;
                if (_btn_begindate != null)
                {
                    _btn_begindate.Click += click_btn_begindate;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Label lbl_info_range
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_info_range;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_info_range = value;
            }
        }
        internal virtual global::System.Windows.Forms.Panel pnl_bymonth
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pnl_bymonth;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pnl_bymonth = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label lbl_bymonth_subcategory_name
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_bymonth_subcategory_name;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_bymonth_subcategory_name = value;
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton rbtn_bymonth_subcategory_name
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _rbtn_bymonth_subcategory_name;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler checkedchanged_rbtn_bymonth_subcategory_name = rbtn_bymonth_subcategory_name_CheckedChanged;
                if (_rbtn_bymonth_subcategory_name != null)
                {
                    _rbtn_bymonth_subcategory_name.CheckedChanged -= checkedchanged_rbtn_bymonth_subcategory_name;
                }

                _rbtn_bymonth_subcategory_name = value;
                if (_rbtn_bymonth_subcategory_name != null)
                {
                    _rbtn_bymonth_subcategory_name.CheckedChanged += checkedchanged_rbtn_bymonth_subcategory_name;
                }
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton rbtn_bymonth_cur_data
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _rbtn_bymonth_cur_data;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler checkedchanged_rbtn_bymonth_cur_data = rbtn_bymonth_cur_data_CheckedChanged;
                if (_rbtn_bymonth_cur_data != null)
                {
                    _rbtn_bymonth_cur_data.CheckedChanged -= checkedchanged_rbtn_bymonth_cur_data;
                }

                _rbtn_bymonth_cur_data = value;
                if (_rbtn_bymonth_cur_data != null)
                {
                    _rbtn_bymonth_cur_data.CheckedChanged += checkedchanged_rbtn_bymonth_cur_data;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Panel pnl_bymonth_bycategory
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pnl_bymonth_bycategory;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pnl_bymonth_bycategory = value;
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton rbtn_bymonth_subcate_no
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _rbtn_bymonth_subcate_no;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler checkedchanged_rbtn_bymonth_subcate_no = rbtn_bymonth_subcate_no_CheckedChanged;
                if (_rbtn_bymonth_subcate_no != null)
                {
                    _rbtn_bymonth_subcate_no.CheckedChanged -= checkedchanged_rbtn_bymonth_subcate_no;
                }

                _rbtn_bymonth_subcate_no = value;
                if (_rbtn_bymonth_subcate_no != null)
                {
                    _rbtn_bymonth_subcate_no.CheckedChanged += checkedchanged_rbtn_bymonth_subcate_no;
                }
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton rbtn_bymonth_subcate_name
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _rbtn_bymonth_subcate_name;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler checkedchanged_rbtn_bymonth_subcate_name = rbtn_bymonth_subcate_name_CheckedChanged;
                if (_rbtn_bymonth_subcate_name != null)
                {
                    _rbtn_bymonth_subcate_name.CheckedChanged -= checkedchanged_rbtn_bymonth_subcate_name;
                }

                _rbtn_bymonth_subcate_name = value;
                if (_rbtn_bymonth_subcate_name != null)
                {
                    _rbtn_bymonth_subcate_name.CheckedChanged += checkedchanged_rbtn_bymonth_subcate_name;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Label lbl_bymonth_subcate_no
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_bymonth_subcate_no;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_bymonth_subcate_no = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label lbl_bymonth_subcate_name
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_bymonth_subcate_name;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_bymonth_subcate_name = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label lbl_byday_worn_excel
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_byday_worn_excel;
            }
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_byday_worn_excel = value;
            }
        }
    }

}
