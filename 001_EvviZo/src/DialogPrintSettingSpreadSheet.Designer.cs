using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogPrintSettingSpreadSheet : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;
        [AccessedThroughProperty("Panel2")]
        private Panel _Panel2;
        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;
        [AccessedThroughProperty("btn_next")]
        private Button _btn_next;
        [AccessedThroughProperty("TabControl1")]
        private TabControl _TabControl1;
        [AccessedThroughProperty("TabPage1")]
        private TabPage _TabPage1;
        [AccessedThroughProperty("pnl_byday")]
        private Panel _pnl_byday;
        [AccessedThroughProperty("rbtn_lastmonth")]
        private RadioButton _rbtn_lastmonth;
        [AccessedThroughProperty("TabPage2")]
        private TabPage _TabPage2;
        [AccessedThroughProperty("pnl_bymonth")]
        private Panel _pnl_bymonth;
        [AccessedThroughProperty("TabPage3")]
        private TabPage _TabPage3;
        [AccessedThroughProperty("TabPage4")]
        private TabPage _TabPage4;
        [AccessedThroughProperty("TabPage5")]
        private TabPage _TabPage5;
        [AccessedThroughProperty("pnl_nk")]
        private Panel _pnl_nk;
        [AccessedThroughProperty("gbx_rep_nk")]
        private GroupBox _gbx_rep_nk;
        [AccessedThroughProperty("rbtn_attending_nk")]
        private RadioButton _rbtn_attending_nk;
        [AccessedThroughProperty("rbtn_director_nk")]
        private RadioButton _rbtn_director_nk;
        [AccessedThroughProperty("cbbx_repname_nk")]
        private ComboBox _cbbx_repname_nk;
        [AccessedThroughProperty("cbx_comment_nk")]
        private CheckBox _cbx_comment_nk;
        [AccessedThroughProperty("rbtn_thismonth")]
        private RadioButton _rbtn_thismonth;
        [AccessedThroughProperty("lbl_lastmonth_enddate")]
        private Label _lbl_lastmonth_enddate;
        [AccessedThroughProperty("lbl_lastmonth_begindate")]
        private Label _lbl_lastmonth_begindate;
        [AccessedThroughProperty("cbx_creditcard_only")]
        private CheckBox _cbx_creditcard_only;
        [AccessedThroughProperty("cbx_pagebreak")]
        private CheckBox _cbx_pagebreak;
        [AccessedThroughProperty("cbx_byday_printdate")]
        private CheckBox _cbx_byday_printdate;
        [AccessedThroughProperty("rbtn_range")]
        private RadioButton _rbtn_range;
        [AccessedThroughProperty("tbx_enddate")]
        private TextBox _tbx_enddate;
        [AccessedThroughProperty("tbx_begindate")]
        private TextBox _tbx_begindate;
        [AccessedThroughProperty("lbl_thismonth_enddate")]
        private Label _lbl_thismonth_enddate;
        [AccessedThroughProperty("Label7")]
        private Label _Label7;
        [AccessedThroughProperty("Label6")]
        private Label _Label6;
        [AccessedThroughProperty("Label5")]
        private Label _Label5;
        [AccessedThroughProperty("lbl_thismonth_begindate")]
        private Label _lbl_thismonth_begindate;
        [AccessedThroughProperty("pnl_creditcard_only")]
        private Panel _pnl_creditcard_only;
        [AccessedThroughProperty("Label8")]
        private Label _Label8;
        [AccessedThroughProperty("btn_range_begindate")]
        private Button _btn_range_begindate;
        [AccessedThroughProperty("btn_range_enddate")]
        private Button _btn_range_enddate;
        [AccessedThroughProperty("rbtn_dispdata")]
        private RadioButton _rbtn_dispdata;
        [AccessedThroughProperty("lbl_msg_bymonth")]
        private Label _lbl_msg_bymonth;
        [AccessedThroughProperty("lbl_msg_byday")]
        private Label _lbl_msg_byday;
        [AccessedThroughProperty("gbx_byday")]
        private GroupBox _gbx_byday;
        [AccessedThroughProperty("cbx_bymonth_byattending")]
        private CheckBox _cbx_bymonth_byattending;
        [AccessedThroughProperty("cbx_bymonth_printdate")]
        private CheckBox _cbx_bymonth_printdate;
        [AccessedThroughProperty("cbbx_attending")]
        private ComboBox _cbbx_attending;
        [AccessedThroughProperty("pnl_range")]
        private Panel _pnl_range;
        [AccessedThroughProperty("pnl_bymonth_attending")]
        private Panel _pnl_bymonth_attending;
        [AccessedThroughProperty("lbl_info_range")]
        private Label _lbl_info_range;
        [AccessedThroughProperty("pnl_byyear")]
        private Panel _pnl_byyear;
        [AccessedThroughProperty("cbx_byyear_printdate")]
        private CheckBox _cbx_byyear_printdate;
        [AccessedThroughProperty("lbl_msg_byyear")]
        private Label _lbl_msg_byyear;
        [AccessedThroughProperty("pnl_unpaid")]
        private Panel _pnl_unpaid;
        [AccessedThroughProperty("cbx_unpaid_printdate")]
        private CheckBox _cbx_unpaid_printdate;
        [AccessedThroughProperty("Label1")]
        private Label _Label1;
        [AccessedThroughProperty("cbx_unpaid_contain_excl_del")]
        private CheckBox _cbx_unpaid_contain_excl_del;
        [AccessedThroughProperty("pnl_btns")]
        private Panel _pnl_btns;
        [AccessedThroughProperty("btn_preview")]
        private Button _btn_preview;
        [AccessedThroughProperty("btn_print")]
        private Button _btn_print;
        [AccessedThroughProperty("pnl_print")]
        private Panel _pnl_print;
        [AccessedThroughProperty("gbx_msg")]
        private GroupBox _gbx_msg;
        [AccessedThroughProperty("lbl_msg")]
        private Label _lbl_msg;
        [AccessedThroughProperty("gbx_prt_setting")]
        private GroupBox _gbx_prt_setting;
        [AccessedThroughProperty("lbl_land")]
        private Label _lbl_land;
        [AccessedThroughProperty("btn_prt_setting")]
        private Button _btn_prt_setting;
        [AccessedThroughProperty("lbl_paper_name")]
        private Label _lbl_paper_name;
        [AccessedThroughProperty("lbl_prt_name")]
        private Label _lbl_prt_name;
        [AccessedThroughProperty("Label13")]
        private Label _Label13;
        [AccessedThroughProperty("Label14")]
        private Label _Label14;
        [AccessedThroughProperty("Label15")]
        private Label _Label15;
        [AccessedThroughProperty("lbl_msg_prtset_load")]
        private Label _lbl_msg_prtset_load;
        [AccessedThroughProperty("Timer1")]
        private Timer _Timer1;
        [AccessedThroughProperty("TabPage6")]
        private TabPage _TabPage6;
        [AccessedThroughProperty("pnl_deposit")]
        private Panel _pnl_deposit;
        [AccessedThroughProperty("cbx_deposit_contain_excl_del")]
        private CheckBox _cbx_deposit_contain_excl_del;
        [AccessedThroughProperty("cbx_deposit_printdate")]
        private CheckBox _cbx_deposit_printdate;
        [AccessedThroughProperty("Label2")]
        private Label _Label2;

        // Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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

        internal virtual Panel Panel2
        {
            get
            {
                return _Panel2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel2 = value;
            }
        }

        internal virtual Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = btn_cancel_Click;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= EventHandler_inst;
                }

                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += EventHandler_inst;
                }
            }
        }

        internal virtual Button btn_next
        {
            get
            {
                return _btn_next;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_next = value;
            }
        }

        internal virtual TabControl TabControl1
        {
            get
            {
                return _TabControl1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabControl1 = value;
            }
        }

        internal virtual TabPage TabPage1
        {
            get
            {
                return _TabPage1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabPage1 = value;
            }
        }

        internal virtual Panel pnl_byday
        {
            get
            {
                return _pnl_byday;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_byday = value;
            }
        }

        internal virtual RadioButton rbtn_lastmonth
        {
            get
            {
                return _rbtn_lastmonth;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = rbtn_lastmonth_CheckedChanged;
                if (_rbtn_lastmonth != null)
                {
                    _rbtn_lastmonth.CheckedChanged -= EventHandler_inst;
                }

                _rbtn_lastmonth = value;
                if (_rbtn_lastmonth != null)
                {
                    _rbtn_lastmonth.CheckedChanged += EventHandler_inst;
                }
            }
        }

        internal virtual TabPage TabPage2
        {
            get
            {
                return _TabPage2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabPage2 = value;
            }
        }

        internal virtual Panel pnl_bymonth
        {
            get
            {
                return _pnl_bymonth;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_bymonth = value;
            }
        }

        internal virtual TabPage TabPage3
        {
            get
            {
                return _TabPage3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabPage3 = value;
            }
        }

        internal virtual TabPage TabPage4
        {
            get
            {
                return _TabPage4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabPage4 = value;
            }
        }

        internal virtual TabPage TabPage5
        {
            get
            {
                return _TabPage5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabPage5 = value;
            }
        }

        internal virtual Panel pnl_nk
        {
            get
            {
                return _pnl_nk;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_nk = value;
            }
        }

        internal virtual GroupBox gbx_rep_nk
        {
            get
            {
                return _gbx_rep_nk;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_rep_nk = value;
            }
        }

        internal virtual RadioButton rbtn_attending_nk
        {
            get
            {
                return _rbtn_attending_nk;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_attending_nk = value;
            }
        }

        internal virtual RadioButton rbtn_director_nk
        {
            get
            {
                return _rbtn_director_nk;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_director_nk = value;
            }
        }

        internal virtual ComboBox cbbx_repname_nk
        {
            get
            {
                return _cbbx_repname_nk;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbbx_repname_nk = value;
            }
        }

        internal virtual CheckBox cbx_comment_nk
        {
            get
            {
                return _cbx_comment_nk;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_comment_nk = value;
            }
        }

        internal virtual RadioButton rbtn_thismonth
        {
            get
            {
                return _rbtn_thismonth;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = rbtn_thismonth_CheckedChanged;
                if (_rbtn_thismonth != null)
                {
                    _rbtn_thismonth.CheckedChanged -= EventHandler_inst;
                }

                _rbtn_thismonth = value;
                if (_rbtn_thismonth != null)
                {
                    _rbtn_thismonth.CheckedChanged += EventHandler_inst;
                }
            }
        }

        internal virtual Label lbl_lastmonth_enddate
        {
            get
            {
                return _lbl_lastmonth_enddate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_lastmonth_enddate = value;
            }
        }

        internal virtual Label lbl_lastmonth_begindate
        {
            get
            {
                return _lbl_lastmonth_begindate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_lastmonth_begindate = value;
            }
        }

        internal virtual CheckBox cbx_creditcard_only
        {
            get
            {
                return _cbx_creditcard_only;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = cbx_creditcard_only_CheckedChanged;
                if (_cbx_creditcard_only != null)
                {
                    _cbx_creditcard_only.CheckedChanged -= EventHandler_inst;
                }

                _cbx_creditcard_only = value;
                if (_cbx_creditcard_only != null)
                {
                    _cbx_creditcard_only.CheckedChanged += EventHandler_inst;
                }
            }
        }

        internal virtual CheckBox cbx_pagebreak
        {
            get
            {
                return _cbx_pagebreak;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_pagebreak = value;
            }
        }

        internal virtual CheckBox cbx_byday_printdate
        {
            get
            {
                return _cbx_byday_printdate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_byday_printdate = value;
            }
        }

        internal virtual RadioButton rbtn_range
        {
            get
            {
                return _rbtn_range;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = rbtn_range_CheckedChanged;
                if (_rbtn_range != null)
                {
                    _rbtn_range.CheckedChanged -= EventHandler_inst;
                }

                _rbtn_range = value;
                if (_rbtn_range != null)
                {
                    _rbtn_range.CheckedChanged += EventHandler_inst;
                }
            }
        }

        internal virtual TextBox tbx_enddate
        {
            get
            {
                return _tbx_enddate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler KeyPressEventHandler_inst = tbx_enddate_KeyPress;
                EventHandler EventHandler_inst = tbx_enddate_Leave;
                EventHandler EventHandler_inst1 = tbx_enddate_Enter;
                EventHandler EventHandler_inst2 = tbx_enddate_TextChanged;
                if (_tbx_enddate != null)
                {
                    _tbx_enddate.KeyPress -= KeyPressEventHandler_inst;
                    _tbx_enddate.Leave -= EventHandler_inst;
                    _tbx_enddate.Enter -= EventHandler_inst1;
                    _tbx_enddate.TextChanged -= EventHandler_inst2;
                }

                _tbx_enddate = value;
                if (_tbx_enddate != null)
                {
                    _tbx_enddate.KeyPress += KeyPressEventHandler_inst;
                    _tbx_enddate.Leave += EventHandler_inst;
                    _tbx_enddate.Enter += EventHandler_inst1;
                    _tbx_enddate.TextChanged += EventHandler_inst2;
                }
            }
        }

        internal virtual TextBox tbx_begindate
        {
            get
            {
                return _tbx_begindate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler KeyPressEventHandler_inst = tbx_begindate_KeyPress;
                EventHandler EventHandler_inst = tbx_begindate_TextChanged;
                EventHandler EventHandler_inst1 = tbx_begindate_Leave;
                EventHandler EventHandler_inst2 = tbx_begindate_Enter;
                if (_tbx_begindate != null)
                {
                    _tbx_begindate.KeyPress -= KeyPressEventHandler_inst;
                    _tbx_begindate.TextChanged -= EventHandler_inst;
                    _tbx_begindate.Leave -= EventHandler_inst1;
                    _tbx_begindate.Enter -= EventHandler_inst2;
                }

                _tbx_begindate = value;
                if (_tbx_begindate != null)
                {
                    _tbx_begindate.KeyPress += KeyPressEventHandler_inst;
                    _tbx_begindate.TextChanged += EventHandler_inst;
                    _tbx_begindate.Leave += EventHandler_inst1;
                    _tbx_begindate.Enter += EventHandler_inst2;
                }
            }
        }

        internal virtual Label lbl_thismonth_enddate
        {
            get
            {
                return _lbl_thismonth_enddate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_thismonth_enddate = value;
            }
        }

        internal virtual Label Label7
        {
            get
            {
                return _Label7;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label7 = value;
            }
        }

        internal virtual Label Label6
        {
            get
            {
                return _Label6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label6 = value;
            }
        }

        internal virtual Label Label5
        {
            get
            {
                return _Label5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label5 = value;
            }
        }

        internal virtual Label lbl_thismonth_begindate
        {
            get
            {
                return _lbl_thismonth_begindate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_thismonth_begindate = value;
            }
        }

        internal virtual Panel pnl_creditcard_only
        {
            get
            {
                return _pnl_creditcard_only;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_creditcard_only = value;
            }
        }

        internal virtual Label Label8
        {
            get
            {
                return _Label8;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label8 = value;
            }
        }

        internal virtual Button btn_range_begindate
        {
            get
            {
                return _btn_range_begindate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = btn_range_begindate_Click;
                if (_btn_range_begindate != null)
                {
                    _btn_range_begindate.Click -= EventHandler_inst;
                }

                _btn_range_begindate = value;
                if (_btn_range_begindate != null)
                {
                    _btn_range_begindate.Click += EventHandler_inst;
                }
            }
        }

        internal virtual Button btn_range_enddate
        {
            get
            {
                return _btn_range_enddate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = btn_range_enddate_Click;
                if (_btn_range_enddate != null)
                {
                    _btn_range_enddate.Click -= EventHandler_inst;
                }

                _btn_range_enddate = value;
                if (_btn_range_enddate != null)
                {
                    _btn_range_enddate.Click += EventHandler_inst;
                }
            }
        }

        internal virtual RadioButton rbtn_dispdata
        {
            get
            {
                return _rbtn_dispdata;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = rbtn_dispdata_CheckedChanged;
                if (_rbtn_dispdata != null)
                {
                    _rbtn_dispdata.CheckedChanged -= EventHandler_inst;
                }

                _rbtn_dispdata = value;
                if (_rbtn_dispdata != null)
                {
                    _rbtn_dispdata.CheckedChanged += EventHandler_inst;
                }
            }
        }

        internal virtual Label lbl_msg_bymonth
        {
            get
            {
                return _lbl_msg_bymonth;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg_bymonth = value;
            }
        }

        internal virtual Label lbl_msg_byday
        {
            get
            {
                return _lbl_msg_byday;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg_byday = value;
            }
        }

        internal virtual GroupBox gbx_byday
        {
            get
            {
                return _gbx_byday;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_byday = value;
            }
        }

        internal virtual CheckBox cbx_bymonth_byattending
        {
            get
            {
                return _cbx_bymonth_byattending;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = cbx_bymonth_byattending_CheckedChanged;
                if (_cbx_bymonth_byattending != null)
                {
                    _cbx_bymonth_byattending.CheckedChanged -= EventHandler_inst;
                }

                _cbx_bymonth_byattending = value;
                if (_cbx_bymonth_byattending != null)
                {
                    _cbx_bymonth_byattending.CheckedChanged += EventHandler_inst;
                }
            }
        }

        internal virtual CheckBox cbx_bymonth_printdate
        {
            get
            {
                return _cbx_bymonth_printdate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_bymonth_printdate = value;
            }
        }

        internal virtual ComboBox cbbx_attending
        {
            get
            {
                return _cbbx_attending;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbbx_attending = value;
            }
        }

        internal virtual Panel pnl_range
        {
            get
            {
                return _pnl_range;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_range = value;
            }
        }

        internal virtual Panel pnl_bymonth_attending
        {
            get
            {
                return _pnl_bymonth_attending;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_bymonth_attending = value;
            }
        }

        internal virtual Label lbl_info_range
        {
            get
            {
                return _lbl_info_range;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_info_range = value;
            }
        }

        internal virtual Panel pnl_byyear
        {
            get
            {
                return _pnl_byyear;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_byyear = value;
            }
        }

        internal virtual CheckBox cbx_byyear_printdate
        {
            get
            {
                return _cbx_byyear_printdate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_byyear_printdate = value;
            }
        }

        internal virtual Label lbl_msg_byyear
        {
            get
            {
                return _lbl_msg_byyear;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg_byyear = value;
            }
        }

        internal virtual Panel pnl_unpaid
        {
            get
            {
                return _pnl_unpaid;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_unpaid = value;
            }
        }

        internal virtual CheckBox cbx_unpaid_printdate
        {
            get
            {
                return _cbx_unpaid_printdate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_unpaid_printdate = value;
            }
        }

        internal virtual Label Label1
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

        internal virtual CheckBox cbx_unpaid_contain_excl_del
        {
            get
            {
                return _cbx_unpaid_contain_excl_del;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_unpaid_contain_excl_del = value;
            }
        }

        internal virtual Panel pnl_btns
        {
            get
            {
                return _pnl_btns;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_btns = value;
            }
        }

        internal virtual Button btn_preview
        {
            get
            {
                return _btn_preview;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = btn_preview_Click;
                if (_btn_preview != null)
                {
                    _btn_preview.Click -= EventHandler_inst;
                }

                _btn_preview = value;
                if (_btn_preview != null)
                {
                    _btn_preview.Click += EventHandler_inst;
                }
            }
        }

        internal virtual Button btn_print
        {
            get
            {
                return _btn_print;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = btn_print_Click;
                if (_btn_print != null)
                {
                    _btn_print.Click -= EventHandler_inst;
                }

                _btn_print = value;
                if (_btn_print != null)
                {
                    _btn_print.Click += EventHandler_inst;
                }
            }
        }

        internal virtual Panel pnl_print
        {
            get
            {
                return _pnl_print;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_print = value;
            }
        }

        internal virtual GroupBox gbx_msg
        {
            get
            {
                return _gbx_msg;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_msg = value;
            }
        }

        internal virtual Label lbl_msg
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

        internal virtual GroupBox gbx_prt_setting
        {
            get
            {
                return _gbx_prt_setting;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_prt_setting = value;
            }
        }

        internal virtual Label lbl_land
        {
            get
            {
                return _lbl_land;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_land = value;
            }
        }

        internal virtual Button btn_prt_setting
        {
            get
            {
                return _btn_prt_setting;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = Button11_Click;
                if (_btn_prt_setting != null)
                {
                    _btn_prt_setting.Click -= EventHandler_inst;
                }

                _btn_prt_setting = value;
                if (_btn_prt_setting != null)
                {
                    _btn_prt_setting.Click += EventHandler_inst;
                }
            }
        }

        internal virtual Label lbl_paper_name
        {
            get
            {
                return _lbl_paper_name;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_paper_name = value;
            }
        }

        internal virtual Label lbl_prt_name
        {
            get
            {
                return _lbl_prt_name;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_prt_name = value;
            }
        }

        internal virtual Label Label13
        {
            get
            {
                return _Label13;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label13 = value;
            }
        }

        internal virtual Label Label14
        {
            get
            {
                return _Label14;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label14 = value;
            }
        }

        internal virtual Label Label15
        {
            get
            {
                return _Label15;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label15 = value;
            }
        }

        internal virtual Label lbl_msg_prtset_load
        {
            get
            {
                return _lbl_msg_prtset_load;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg_prtset_load = value;
            }
        }

        internal virtual Timer Timer1
        {
            get
            {
                return _Timer1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = Timer1_Tick;
                if (_Timer1 != null)
                {
                    _Timer1.Tick -= EventHandler_inst;
                }

                _Timer1 = value;
                if (_Timer1 != null)
                {
                    _Timer1.Tick += EventHandler_inst;
                }
            }
        }

        internal virtual TabPage TabPage6
        {
            get
            {
                return _TabPage6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabPage6 = value;
            }
        }

        internal virtual Panel pnl_deposit
        {
            get
            {
                return _pnl_deposit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_deposit = value;
            }
        }

        internal virtual CheckBox cbx_deposit_contain_excl_del
        {
            get
            {
                return _cbx_deposit_contain_excl_del;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_deposit_contain_excl_del = value;
            }
        }

        internal virtual CheckBox cbx_deposit_printdate
        {
            get
            {
                return _cbx_deposit_printdate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_deposit_printdate = value;
            }
        }

        internal virtual Label Label2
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

        public static readonly int BYDAY = 0;
        public static readonly int BYMONTH = 1;
        public static readonly int BYYEAR = 2;
        public static readonly int UNPAID = 3;
        internal static readonly int DEPOSIT = 4;
        private readonly static string m_init_text = Consts.INIT_TEXT;

        private int m_mode = BYDAY;
        private string m_spreadsheet_name = "";
        private ComboBox.ObjectCollection m_attendings = null;
        private bool m_is_exclude = false;
        public string begindate = "";
        public string enddate = "";
        private string m_enter_text = "";
        private string m_printer_name = "";
        internal string m_paper_name = "";
        internal string m_landscape = Consts.VALUE_OFF;
        internal string m_color = Consts.VALUE_ON;
        internal string m_source_name = "";
        private int m_paper_width = 0;
        private int m_paper_height = 0;
        [AccessedThroughProperty("m_frmpreview")]
        private FormPrintPreview _m_frmpreview;
        private int m_dots = 0;

        public DialogPrintSettingSpreadSheet(int mode, string spreadsheet_name)
        {
            Load += new EventHandler(DialogPrintSettingSpreadSheet_Load);
            Shown += new EventHandler(DialogPrintSettingSpreadSheet_Shown);

            // この呼び出しはデザイナーで必要です。
            this.InitializeComponent();

            // InitializeComponent() 呼び出しの後で初期化を追加します。
            m_mode = mode;
            m_spreadsheet_name = spreadsheet_name;
        }

        public DialogPrintSettingSpreadSheet(int mode, string spreadsheet_name, ComboBox.ObjectCollection attendings)
        {
            Load += new EventHandler(DialogPrintSettingSpreadSheet_Load);
            Shown += new EventHandler(DialogPrintSettingSpreadSheet_Shown);

            // この呼び出しはデザイナーで必要です。
            this.InitializeComponent();

            // InitializeComponent() 呼び出しの後で初期化を追加します。
            m_mode = mode;
            m_spreadsheet_name = spreadsheet_name;
            m_attendings = attendings;
        }

        public DialogPrintSettingSpreadSheet(int mode, string spreadsheet_name, bool is_execlude)
        {
            Load += new EventHandler(DialogPrintSettingSpreadSheet_Load);
            Shown += new EventHandler(DialogPrintSettingSpreadSheet_Shown);

            // この呼び出しはデザイナーで必要です。
            this.InitializeComponent();

            // InitializeComponent() 呼び出しの後で初期化を追加します。
            m_mode = mode;
            m_spreadsheet_name = spreadsheet_name;
            m_is_exclude = is_execlude;
        }

        private void key_press_proc()
        {
        }

        private void key_release_proc()
        {
        }

        private void tbx_begindate_Enter(object sender, EventArgs e)
        {
            m_enter_text = ((TextBox)sender).Text;
        }

        private void tbx_enddate_Enter(object sender, EventArgs e)
        {
            m_enter_text = ((TextBox)sender).Text;
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            DialogResult = System.Windows.Forms.DialogResult.Cancel;
            Close();
        }

        private void btn_preview_Click(object sender, EventArgs e)
        {
            exec_preview();
        }

        internal Margins adjust_printpage_center(PrintDocument prtdoc, C1.C1Report.C1Report report, bool is_landscape, double defmargin_top, double defmargin_bottom)
        {
            Margins ret = new Margins();

            if (is_landscape == false)
            {
                // 縦方向
                try
                {
                    double report_width = report.Layout.Width / 56.7; // 印刷幅 mm単位
                    RectangleF prt_area = prtdoc.DefaultPageSettings.PrintableArea;
                    RectangleF prtarea_mm = new RectangleF((float)(prt_area.X * 0.254), (float)(prt_area.Y * 0.254), (float)(prt_area.Width * 0.254), (float)(prt_area.Height * 0.254));

                    double cnt_X = (prtarea_mm.Width - report_width) / 2.0;    // 左右余白
                    if (cnt_X < 0.0)
                    {
                        cnt_X = 0.0;
                    }

                    double new_margin_L = prtarea_mm.X + cnt_X;

                    double new_margin_T = prtarea_mm.Y;     // 上余白
                    if (new_margin_T < defmargin_top)
                    {
                        new_margin_T = defmargin_top;
                    }

                    double new_margin_B = 297.0 - prtarea_mm.Y - prtarea_mm.Height;  // 下余白
                    if (new_margin_B < 0.0)
                    {
                        new_margin_B = 0.0;
                    }

                    if (new_margin_B < defmargin_bottom)
                    {
                        new_margin_B = defmargin_bottom;
                    }

                    ret = checked(new Margins((int)Math.Round(new_margin_L / 0.254), 0, (int)Math.Round(new_margin_T / 0.254), (int)Math.Round(new_margin_B / 0.254))); // mm --> 1/100inch
                }
                catch (Exception ex)
                {
                    MessageBox.Show((string)"余白サイズの調整に失敗しました。" + ex.Message, (string)"余白エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    ret = new Margins(20, 0, 20, 31);
                }
            }
            else
            {
                // 横方向
                try
                {
                    double report_width = report.Layout.Width / 56.7; // 印刷幅 mm単位
                    RectangleF prt_area = prtdoc.DefaultPageSettings.PrintableArea;
                    RectangleF prtarea_mm = new RectangleF((float)(prt_area.X * 0.254), (float)(prt_area.Y * 0.254), (float)(prt_area.Width * 0.254), (float)(prt_area.Height * 0.254));

                    // 横向き指定なのに印刷可能領域が縦長の場合は縦横を入れ替える
                    if (prt_area.Width < prt_area.Height && prtdoc.PrinterSettings.DefaultPageSettings.Landscape)
                    {
                        prtarea_mm = new RectangleF((float)(prt_area.Y * 0.254), (float)(prt_area.X * 0.254), (float)(prt_area.Height * 0.254), (float)(prt_area.Width * 0.254));
                    }

                    double cnt_X = (prtarea_mm.Width - report_width) / 2.0;    // 左右余白
                    if (cnt_X < 0.0)
                    {
                        cnt_X = 0.0;
                    }

                    double new_margin_L = prtarea_mm.X + cnt_X;

                    double new_margin_T = prtarea_mm.Y;     // 上余白
                    if (new_margin_T < defmargin_top)
                    {
                        new_margin_T = defmargin_top;
                    }

                    double new_margin_B = 210.0 - prtarea_mm.Y - prtarea_mm.Height;  // 下余白
                    if ((prt_area.Width < prt_area.Height) && prtdoc.PrinterSettings.DefaultPageSettings.Landscape)
                    {
                        new_margin_B = 297.0 - prtarea_mm.X - prtarea_mm.Width;
                    }

                    if (new_margin_B < 0.0)
                    {
                        new_margin_B = 0.0;
                    }

                    if (new_margin_B < defmargin_bottom)
                    {
                        new_margin_B = defmargin_bottom;
                    }

                    ret = checked(new Margins((int)Math.Round(new_margin_L / 0.254), 0, (int)Math.Round(new_margin_T / 0.254), (int)Math.Round(new_margin_B / 0.254))); // mm --> 1/100inch
                }
                catch (Exception ex)
                {
                    MessageBox.Show((string)"余白サイズの調整に失敗しました。" + ex.Message, (string)"余白エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    ret = new Margins(20, 0, 20, 20);
                }
            }

            return ret;
        }

        private void setup_initvalue(string printer_name)
        {
            PrintDocument prt_obj = new PrintDocument();
            prt_obj.PrinterSettings.PrinterName = printer_name;
            foreach (PaperSize ps in prt_obj.PrinterSettings.PaperSizes)
            {
                if (ps.Kind == PaperKind.A4)
                {
                    m_paper_name = ps.PaperName;
                    lbl_paper_name.Text = m_paper_name;

                    prt_obj.PrinterSettings.DefaultPageSettings.PaperSize = ps;
                    m_paper_height = prt_obj.PrinterSettings.DefaultPageSettings.PaperSize.Height;
                    m_paper_width = prt_obj.PrinterSettings.DefaultPageSettings.PaperSize.Width;
                    break;
                }
            }

            if (m_mode != BYMONTH || m_spreadsheet_name == Consts.CAPTION_SPREADSHEET)
            {
                // 縦方向
                m_landscape = Consts.VALUE_OFF;
                lbl_land.Text = Consts.LABEL_PORTRAIT;
            }
            else
            {
                // 横方向
                m_landscape = Consts.VALUE_ON;
                lbl_land.Text = Consts.LABEL_LANDSCAPE;
            }

            PrinterSettings.PaperSourceCollection paper_collection = prt_obj.PrinterSettings.PaperSources;
            m_source_name = paper_collection.Count != 0 ? paper_collection[0].SourceName : "";

            // カラー印刷情報
            m_color = Consts.VALUE_ON;  // カラー印刷
        }

        private void Button11_Click(object sender, EventArgs e)
        {
            string regname = "";
            string printcaption = "";

            if (m_mode != BYMONTH || m_spreadsheet_name == Consts.CAPTION_SPREADSHEET)
            {
                regname = Consts.REG_KEY_SPREADSHEET;
                printcaption = Consts.CAPTION_SPREADSHEET;
            }
            else
            {
                regname = Consts.REG_KEY_SPREADSHEET_LANDSCAPE;
                printcaption = Consts.CAPTION_SPREADSHEET_LANDSCAPE;
            }

            DialogPrinterProperty dlg = new DialogPrinterProperty(m_printer_name, printcaption, false);
            if (dlg.ShowDialog() == DialogResult.OK)
            {
                lbl_prt_name.Text = "";
                lbl_paper_name.Text = "";
                lbl_land.Text = "";
                lbl_msg_prtset_load.Visible = true;
                this.Update();
                PrintDocument prt_obj = dlg.PrintDoc;

                // レジストリ登録情報
                m_printer_name = prt_obj.PrinterSettings.PrinterName;
                m_paper_name = prt_obj.DefaultPageSettings.PaperSize.PaperName;
                m_paper_width = prt_obj.DefaultPageSettings.PaperSize.Width;
                m_paper_height = prt_obj.DefaultPageSettings.PaperSize.Height;

                // 縦方向
                if (!prt_obj.DefaultPageSettings.Landscape)
                {
                    m_landscape = Consts.VALUE_OFF;
                }
                else
                {
                    m_landscape = Consts.VALUE_ON;
                }

                // 用紙トレイ
                m_source_name = prt_obj.DefaultPageSettings.PaperSource.SourceName;

                // カラー印刷
                if (!prt_obj.DefaultPageSettings.Color)
                {
                    m_color = Consts.VALUE_OFF;
                }
                else
                {
                    m_color = Consts.VALUE_ON;
                }

                // レジストリ登録
                setREGREG(regname);

                lbl_msg_prtset_load.Visible = false;
                lbl_prt_name.Text = m_printer_name;
                lbl_paper_name.Text = m_paper_name;
                if (m_landscape != System.Convert.ToString(Consts.VALUE_ON))
                {
                    lbl_land.Text = Consts.LABEL_PORTRAIT;
                }
                else
                {
                    lbl_land.Text = Consts.LABEL_LANDSCAPE;
                }
            }

            this.Visible = true;
            Activate();
        }

        private void setREGREG(string stSectionKey)
        {
            RegistryUtil.SaveSetting(stSectionKey, Consts.REG_NAME_PRINTERNAME, m_printer_name);
            RegistryUtil.SaveSetting(stSectionKey, Consts.REG_NAME_PAPERNAME, m_paper_name);
            RegistryUtil.SaveSetting(stSectionKey, Consts.REG_NAME_PAPERSIZE, Conversions.ToString(m_paper_width) + Consts.SIZE_SEPARATOR + Conversions.ToString(m_paper_height));
            RegistryUtil.SaveSetting(stSectionKey, Consts.REG_NAME_LANDSCAPE, m_landscape);
            RegistryUtil.SaveSetting(stSectionKey, Consts.REG_NAME_SOURCENAME, m_source_name);
            RegistryUtil.SaveSetting(stSectionKey, Consts.REG_NAME_COLOR, m_color);
        }

        private FormPrintPreview m_frmpreview
        {
            get
            {
                return _m_frmpreview;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler_inst = m_frmpreview_Shown;
                if (_m_frmpreview != null)
                {
                    _m_frmpreview.Shown -= EventHandler_inst;
                }

                _m_frmpreview = value;
                if (_m_frmpreview != null)
                {
                    _m_frmpreview.Shown += EventHandler_inst;
                }
            }
        }

        private void Timer1_Tick(object sender, EventArgs e)
        {
            if (m_dots > 1)
                lbl_msg.Visible = true;
            if (m_dots >= 4)
                m_dots = 1;

            string SetStr = My.Resources.Resources.label66;
            for (int i = 0, loopTo = m_dots - 1; i <= loopTo; i++)
                SetStr = SetStr + My.Resources.Resources.label67;
            m_dots += 1;
            lbl_msg.Text = SetStr;
            lbl_msg.Update();
        }

        private static void TabControl1_Selecting(object sender, TabControlCancelEventArgs ev)
        {
            ev.Cancel = true;
        }
    }
}
