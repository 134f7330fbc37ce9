/*
 * A dialog that takes an insurance record and its start and end dates, checks and reformats the
 * dates typed into its text boxes, and asks an external web-connector program for an approval
 * result. The OK button takes one of two paths. If the second constructor was given a registered
 * DataRow, it calls RegisteredIns. Otherwise the data must pass Check_Data and get_approvalno, and
 * then the dataset is updated and handed to the account form. register_specins and
 * doInpatientSpecInsOnlineCode build a request URL, run the connector with a result-file name and
 * block until it exits; ChangeApprovalNO reads that file back into web_result, and
 * CanChangeApprovalNO checks the value it holds against the sales table. The connector process,
 * web_result and the saved text of the focused date box are shared by the whole form.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    [DesignerGenerated]
    public partial class DialogInsIPet : Form
    {
        /// <summary>
        /// Designer component container; Dispose releases it when the form is disposed.
        /// </summary>
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Encoding name, read once per type. It goes into the query string sent to the connector
        /// and is also the encoding ChangeApprovalNO uses to read the result file, so request and
        /// result are handled with the same name.
        /// </summary>
        private static readonly string char_set = (string)global::g.kk.zzp();

        /// <summary>
        /// Insurance dataset worked on by the OK path, CheckUpdate and register_specins. Only the
        /// first constructor assigns it, so those paths rely on the form having been built that
        /// way.
        /// </summary>
        internal global::w.ac.DataSet_SpecIns dsspecins;
        /// <summary>
        /// Set true when OK finishes its insert and when btn_close is pressed; Cancel leaves it as
        /// it was. It is public so it can be read once the dialog has closed.
        /// </summary>
        public bool is_registered = false;

        private string org_st = "", org_ed = "", date_st_temp = "", date_ed_temp = "";
        /// <summary>
        /// Inclusive lower bound for chk_date. It is readonly, so it is fixed by whichever
        /// constructor ran.
        /// </summary>
        private readonly DateTime temp_st;
        /// <summary>
        /// Inclusive upper bound for chk_date, parsed from the p_ed argument.
        /// </summary>
        private readonly DateTime temp_ed;
        private int state_value = 0;
        /// <summary>
        /// One Process object reused by both connector calls. Each call overwrites StartInfo,
        /// starts it, waits for it and closes it, so the calls must not overlap.
        /// </summary>
        private System.Diagnostics.Process p = new System.Diagnostics.Process();
        /// <summary>
        /// Taken from the constructor argument; GetSpecInsOnlineCode sets it back to false.
        /// </summary>
        private bool is_use_ipet = false;
        private bool state_flag = false;
        private string work_text = "";
        /// <summary>
        /// When this is non-null, OK goes to RegisteredIns instead of the validate-and-insert path.
        /// CheckUpdateOP and doInpatientSpecInsOnlineCode read their column values from it.
        /// </summary>
        private DataRow row_is_registered = null;
        /// <summary>
        /// Value passed to the second constructor. doInpatientSpecInsOnlineCode puts it into the
        /// request with the separator text removed; the first constructor leaves it "".
        /// </summary>
        private string url_get = "";
        /// <summary>
        /// Like the other readonly fixed_text fields, it gets its string once, when the instance is
        /// created.
        /// </summary>
        private readonly string fixed_text00 = (string)global::g.kk.awzh();
        private string enter_text = "";
        private readonly string fixed_text01 = (string)global::g.kk.awvn();
        private readonly string fixed_text02 = (string)global::g.kk.awvo();
        private readonly string fixed_text03 = (string)global::g.kk.awvp();
        private readonly string fixed_text04 = (string)global::g.kk.awzi();
        private readonly string fixed_text05 = (string)global::g.kk.agvt();
        /// <summary>
        /// Key handed to GetResultValue by both CanChangeApprovalNO overloads to pull one value out
        /// of web_result.
        /// </summary>
        private readonly string web_result_key = (string)global::g.kk.aeeu();
        private readonly string fixed_text06 = (string)global::g.kk.awzj();
        private readonly string fixed_text07 = (string)global::g.kk.awzk();
        private readonly string fixed_text08 = (string)global::g.kk.awzl();
        private readonly string fixed_text09 = (string)global::g.kk.yjw();
        private readonly string fixed_text10 = (string)global::g.kk.aazd();
        private readonly string fixed_text11 = (string)global::g.kk.awzm();
        private readonly string fixed_text12 = (string)global::g.kk.awzn();
        private readonly string fixed_text13 = (string)global::g.kk.awzo();
        private readonly string fixed_text14 = (string)global::g.kk.awzp();
        private readonly string fixed_text15 = (string)global::g.kk.awzq();
        private readonly string fixed_text16 = (string)global::g.kk.awzr();
        private readonly string fixed_text17 = (string)global::g.kk.awzs();
        private readonly string fixed_text18 = (string)global::g.kk.awzt();
        private readonly string fixed_text19 = (string)global::g.kk.awzu();
        private readonly string fixed_text20 = (string)global::g.kk.awzv();
        /// <summary>
        /// Raw text of the connector's result file. ChangeApprovalNO sets it to "" before reading,
        /// so a missing or unreadable file leaves it empty rather than holding the previous run's
        /// text.
        /// </summary>
        private string web_result = "";
        /// <summary>
        /// The internal result fields below are values that other code can read from the dialog.
        /// GetSpecInsOnlineCode resets approval_no, approval_dtime, method and is_checked.
        /// </summary>
        internal string approval_no = "";
        internal string info_text1 = "";
        internal string info_text2 = "";
        internal string info_text3 = "";
        internal string info_text4 = "";
        internal int info_value1 = 0;
        internal int info_value2 = 0;
        internal int info_value3 = 0;
        internal string approval_dtime = "";
        internal bool is_checked = false;
        internal string method = "";
        internal int info_value4 = 0;
        internal int info_value5 = 0;
        internal string info_text5 = "";
        internal string info_text6 = "";
        internal string info_text7 = "";

        #region "controls"

        [AccessedThroughProperty("Label6")]
        private Label _Label6;
        internal virtual Label Label6
        {
            get { return _Label6; }
            // Because the setter is Synchronized, replacing a control locks the form instance
            // while the field is swapped.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label6 = value; }
        }

        [AccessedThroughProperty("lbl_ins_no_page1")]
        private Label _lbl_ins_no_page1;
        internal virtual Label lbl_ins_no_page1
        {
            get { return _lbl_ins_no_page1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_ins_no_page1 = value; }
        }

        [AccessedThroughProperty("lbl_code_page1")]
        private Label _lbl_code_page1;
        internal virtual Label lbl_code_page1
        {
            get { return _lbl_code_page1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_code_page1 = value; }
        }

        [AccessedThroughProperty("Label2")]
        private Label _Label2;
        internal virtual Label Label2
        {
            get { return _Label2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label2 = value; }
        }

        [AccessedThroughProperty("pnl_dates_op")]
        private Panel _pnl_dates_op;
        internal virtual Panel pnl_dates_op
        {
            get { return _pnl_dates_op; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _pnl_dates_op = value; }
        }

        [AccessedThroughProperty("btn_discharge_date")]
        private Button _btn_discharge_date;
        internal virtual Button btn_discharge_date
        {
            get { return _btn_discharge_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A new delegate can still unhook the old one, because delegate equality compares
                // target and method. Without the removal, a replaced button would keep firing this
                // handler.
                EventHandler handler = new EventHandler(btn_discharge_date_Click);
                if (_btn_discharge_date != null)
                {
                    _btn_discharge_date.Click -= handler;
                }
                _btn_discharge_date = value;
                if (_btn_discharge_date != null)
                {
                    _btn_discharge_date.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_inpatient_date")]
        private Button _btn_inpatient_date;
        internal virtual Button btn_inpatient_date
        {
            get { return _btn_inpatient_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_inpatient_date_Click);
                if (_btn_inpatient_date != null)
                {
                    _btn_inpatient_date.Click -= handler;
                }
                _btn_inpatient_date = value;
                if (_btn_inpatient_date != null)
                {
                    _btn_inpatient_date.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("tbx_outpatient_date")]
        private TextBox _tbx_outpatient_date;
        internal virtual TextBox tbx_outpatient_date
        {
            get { return _tbx_outpatient_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // All three handlers move together from the old text box to the new one. The
                // Enter/Leave pair depends on enter_text, and TextChanged re-runs the range check.
                EventHandler changed = new EventHandler(tbx_outpatient_date_TextChanged);
                EventHandler leave = new EventHandler(tbx_outpatient_date_Leave);
                EventHandler enter = new EventHandler(tbx_outpatient_date_Enter);
                if (_tbx_outpatient_date != null)
                {
                    _tbx_outpatient_date.TextChanged -= changed;
                    _tbx_outpatient_date.Leave -= leave;
                    _tbx_outpatient_date.Enter -= enter;
                }
                _tbx_outpatient_date = value;
                if (_tbx_outpatient_date != null)
                {
                    _tbx_outpatient_date.TextChanged += changed;
                    _tbx_outpatient_date.Leave += leave;
                    _tbx_outpatient_date.Enter += enter;
                }
            }
        }

        [AccessedThroughProperty("tbx_discharge_date")]
        private TextBox _tbx_discharge_date;
        internal virtual TextBox tbx_discharge_date
        {
            get { return _tbx_discharge_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler leave = new EventHandler(tbx_discharge_date_Leave);
                EventHandler enter = new EventHandler(tbx_discharge_date_Enter);
                EventHandler changed = new EventHandler(tbx_discharge_date_TextChanged);
                if (_tbx_discharge_date != null)
                {
                    _tbx_discharge_date.Leave -= leave;
                    _tbx_discharge_date.Enter -= enter;
                    _tbx_discharge_date.TextChanged -= changed;
                }
                _tbx_discharge_date = value;
                if (_tbx_discharge_date != null)
                {
                    _tbx_discharge_date.Leave += leave;
                    _tbx_discharge_date.Enter += enter;
                    _tbx_discharge_date.TextChanged += changed;
                }
            }
        }

        [AccessedThroughProperty("btn_outpatient_date")]
        private Button _btn_outpatient_date;
        internal virtual Button btn_outpatient_date
        {
            get { return _btn_outpatient_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_outpatient_date_Click);
                if (_btn_outpatient_date != null)
                {
                    _btn_outpatient_date.Click -= handler;
                }
                _btn_outpatient_date = value;
                if (_btn_outpatient_date != null)
                {
                    _btn_outpatient_date.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("lbl_info_inpatient")]
        private Label _lbl_info_inpatient;
        internal virtual Label lbl_info_inpatient
        {
            get { return _lbl_info_inpatient; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_info_inpatient = value; }
        }

        [AccessedThroughProperty("tbx_inpatient_date")]
        private TextBox _tbx_inpatient_date;
        internal virtual TextBox tbx_inpatient_date
        {
            get { return _tbx_inpatient_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler changed = new EventHandler(tbx_inpatient_date_TextChanged);
                EventHandler leave = new EventHandler(tbx_inpatient_date_Leave);
                EventHandler enter = new EventHandler(tbx_inpatient_date_Enter);
                if (_tbx_inpatient_date != null)
                {
                    _tbx_inpatient_date.TextChanged -= changed;
                    _tbx_inpatient_date.Leave -= leave;
                    _tbx_inpatient_date.Enter -= enter;
                }
                _tbx_inpatient_date = value;
                if (_tbx_inpatient_date != null)
                {
                    _tbx_inpatient_date.TextChanged += changed;
                    _tbx_inpatient_date.Leave += leave;
                    _tbx_inpatient_date.Enter += enter;
                }
            }
        }

        [AccessedThroughProperty("rbtn_inpatient")]
        private RadioButton _rbtn_inpatient;
        internal virtual RadioButton rbtn_inpatient
        {
            get { return _rbtn_inpatient; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // CheckedChanged fires both when the button is checked and when it is unchecked,
                // so the handler runs for either transition.
                EventHandler handler = new EventHandler(rbtn_inpatient_CheckedChanged);
                if (_rbtn_inpatient != null)
                {
                    _rbtn_inpatient.CheckedChanged -= handler;
                }
                _rbtn_inpatient = value;
                if (_rbtn_inpatient != null)
                {
                    _rbtn_inpatient.CheckedChanged += handler;
                }
            }
        }

        [AccessedThroughProperty("rbtn_outpatient")]
        private RadioButton _rbtn_outpatient;
        internal virtual RadioButton rbtn_outpatient
        {
            get { return _rbtn_outpatient; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(rbtn_outpatient_CheckedChanged);
                if (_rbtn_outpatient != null)
                {
                    _rbtn_outpatient.CheckedChanged -= handler;
                }
                _rbtn_outpatient = value;
                if (_rbtn_outpatient != null)
                {
                    _rbtn_outpatient.CheckedChanged += handler;
                }
            }
        }

        [AccessedThroughProperty("lbl_cap_discharge_date")]
        private Label _lbl_cap_discharge_date;
        internal virtual Label lbl_cap_discharge_date
        {
            get { return _lbl_cap_discharge_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_cap_discharge_date = value; }
        }

        [AccessedThroughProperty("lbl_cap_inpatient_date")]
        private Label _lbl_cap_inpatient_date;
        internal virtual Label lbl_cap_inpatient_date
        {
            get { return _lbl_cap_inpatient_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_cap_inpatient_date = value; }
        }

        [AccessedThroughProperty("lbl_cap_outpatient_date")]
        private Label _lbl_cap_outpatient_date;
        internal virtual Label lbl_cap_outpatient_date
        {
            get { return _lbl_cap_outpatient_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_cap_outpatient_date = value; }
        }

        [AccessedThroughProperty("lbl_planname")]
        private Label _lbl_planname;
        internal virtual Label lbl_planname
        {
            get { return _lbl_planname; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_planname = value; }
        }

        [AccessedThroughProperty("btn_op_date")]
        private Button _btn_op_date;
        internal virtual Button btn_op_date
        {
            get { return _btn_op_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_op_date_Click);
                if (_btn_op_date != null)
                {
                    _btn_op_date.Click -= handler;
                }
                _btn_op_date = value;
                if (_btn_op_date != null)
                {
                    _btn_op_date.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("tbx_op_date")]
        private TextBox _tbx_op_date;
        internal virtual TextBox tbx_op_date
        {
            get { return _tbx_op_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler leave = new EventHandler(tbx_op_date_Leave);
                EventHandler enter = new EventHandler(tbx_op_date_Enter);
                EventHandler changed = new EventHandler(tbx_op_date_TextChanged);
                if (_tbx_op_date != null)
                {
                    _tbx_op_date.Leave -= leave;
                    _tbx_op_date.Enter -= enter;
                    _tbx_op_date.TextChanged -= changed;
                }
                _tbx_op_date = value;
                if (_tbx_op_date != null)
                {
                    _tbx_op_date.Leave += leave;
                    _tbx_op_date.Enter += enter;
                    _tbx_op_date.TextChanged += changed;
                }
            }
        }

        [AccessedThroughProperty("cbx_op")]
        private CheckBox _cbx_op;
        internal virtual CheckBox cbx_op
        {
            get { return _cbx_op; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The same detach-then-attach pattern is used, so reassigning the check box never
                // leaves two subscriptions.
                EventHandler handler = new EventHandler(cbx_op_CheckedChanged);
                if (_cbx_op != null)
                {
                    _cbx_op.CheckedChanged -= handler;
                }
                _cbx_op = value;
                if (_cbx_op != null)
                {
                    _cbx_op.CheckedChanged += handler;
                }
            }
        }

        [AccessedThroughProperty("lbl_cap_op_date")]
        private Label _lbl_cap_op_date;
        internal virtual Label lbl_cap_op_date
        {
            get { return _lbl_cap_op_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_cap_op_date = value; }
        }

        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;
        internal virtual Button btn_cancel
        {
            get { return _btn_cancel; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Cancel only closes the form; it does not touch is_registered.
                EventHandler handler = new EventHandler(btn_cancel_Click);
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= handler;
                }
                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_ok")]
        private Button _btn_ok;
        internal virtual Button btn_ok
        {
            get { return _btn_ok; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // This property is the only place OK is wired to btn_ok_Click, so the handler goes
                // with whatever button is assigned here.
                EventHandler handler = new EventHandler(btn_ok_Click);
                if (_btn_ok != null)
                {
                    _btn_ok.Click -= handler;
                }
                _btn_ok = value;
                if (_btn_ok != null)
                {
                    _btn_ok.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("pnl_btns")]
        private Panel _pnl_btns;
        internal virtual Panel pnl_btns
        {
            get { return _pnl_btns; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _pnl_btns = value; }
        }

        [AccessedThroughProperty("pnl_page1")]
        private Panel _pnl_page1;
        internal virtual Panel pnl_page1
        {
            get { return _pnl_page1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _pnl_page1 = value; }
        }

        [AccessedThroughProperty("lbl_msg_get_approval_no")]
        private Label _lbl_msg_get_approval_no;
        internal virtual Label lbl_msg_get_approval_no
        {
            get { return _lbl_msg_get_approval_no; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_msg_get_approval_no = value; }
        }

        [AccessedThroughProperty("btn_get_approval_no")]
        private Button _btn_get_approval_no;
        internal virtual Button btn_get_approval_no
        {
            get { return _btn_get_approval_no; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_get_approval_no_Click);
                if (_btn_get_approval_no != null)
                {
                    _btn_get_approval_no.Click -= handler;
                }
                _btn_get_approval_no = value;
                if (_btn_get_approval_no != null)
                {
                    _btn_get_approval_no.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("cbx_ipp_approvaled")]
        private CheckBox _cbx_ipp_approvaled;
        internal virtual CheckBox cbx_ipp_approvaled
        {
            get { return _cbx_ipp_approvaled; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(cbx_ipp_approvaled_CheckedChanged);
                if (_cbx_ipp_approvaled != null)
                {
                    _cbx_ipp_approvaled.CheckedChanged -= handler;
                }
                _cbx_ipp_approvaled = value;
                if (_cbx_ipp_approvaled != null)
                {
                    _cbx_ipp_approvaled.CheckedChanged += handler;
                }
            }
        }

        [AccessedThroughProperty("pnl_msg1")]
        private Panel _pnl_msg1;
        internal virtual Panel pnl_msg1
        {
            get { return _pnl_msg1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _pnl_msg1 = value; }
        }

        [AccessedThroughProperty("Label10")]
        private Label _Label10;
        internal virtual Label Label10
        {
            get { return _Label10; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label10 = value; }
        }

        [AccessedThroughProperty("lbl_msg1")]
        private Label _lbl_msg1;
        internal virtual Label lbl_msg1
        {
            get { return _lbl_msg1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_msg1 = value; }
        }

        [AccessedThroughProperty("lbl_approval_no")]
        private Label _lbl_approval_no;
        internal virtual Label lbl_approval_no
        {
            get { return _lbl_approval_no; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_approval_no = value; }
        }

        /// <summary>
        /// PanelEx is used here instead of Panel; only the field and its accessor appear in this
        /// class.
        /// </summary>
        [AccessedThroughProperty("pnl_coverage_rate_fromweb")]
        private PanelEx _pnl_coverage_rate_fromweb;
        internal virtual PanelEx pnl_coverage_rate_fromweb
        {
            get { return _pnl_coverage_rate_fromweb; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _pnl_coverage_rate_fromweb = value; }
        }

        [AccessedThroughProperty("lbl_coverage_rate_fromweb")]
        private Label _lbl_coverage_rate_fromweb;
        internal virtual Label lbl_coverage_rate_fromweb
        {
            get { return _lbl_coverage_rate_fromweb; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_coverage_rate_fromweb = value; }
        }

        [AccessedThroughProperty("Label22")]
        private Label _Label22;
        internal virtual Label Label22
        {
            get { return _Label22; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label22 = value; }
        }

        [AccessedThroughProperty("lbl_url_yahoo")]
        private Label _lbl_url_yahoo;
        internal virtual Label lbl_url_yahoo
        {
            get { return _lbl_url_yahoo; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Clicking the label starts whatever its Text holds, so the label's displayed text
                // is also its target.
                EventHandler handler = new EventHandler(lbl_url_yahoo_Click);
                if (_lbl_url_yahoo != null)
                {
                    _lbl_url_yahoo.Click -= handler;
                }
                _lbl_url_yahoo = value;
                if (_lbl_url_yahoo != null)
                {
                    _lbl_url_yahoo.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("lbl_url_ipet")]
        private Label _lbl_url_ipet;
        internal virtual Label lbl_url_ipet
        {
            get { return _lbl_url_ipet; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(lbl_url_ipet_Click);
                if (_lbl_url_ipet != null)
                {
                    _lbl_url_ipet.Click -= handler;
                }
                _lbl_url_ipet = value;
                if (_lbl_url_ipet != null)
                {
                    _lbl_url_ipet.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_close")]
        private Button _btn_close;
        internal virtual Button btn_close
        {
            get { return _btn_close; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The close button differs from Cancel because its handler sets is_registered
                // before closing.
                EventHandler handler = new EventHandler(btn_close_Click);
                if (_btn_close != null)
                {
                    _btn_close.Click -= handler;
                }
                _btn_close = value;
                if (_btn_close != null)
                {
                    _btn_close.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("lbl_msg_err")]
        private Label _lbl_msg_err;
        internal virtual Label lbl_msg_err
        {
            get { return _lbl_msg_err; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_msg_err = value; }
        }

        [AccessedThroughProperty("lbl_info_op")]
        private Label _lbl_info_op;
        internal virtual Label lbl_info_op
        {
            get { return _lbl_info_op; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_info_op = value; }
        }

        [AccessedThroughProperty("lbl_info_outpatient")]
        private Label _lbl_info_outpatient;
        internal virtual Label lbl_info_outpatient
        {
            get { return _lbl_info_outpatient; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_info_outpatient = value; }
        }

        [AccessedThroughProperty("Label8")]
        private Label _Label8;
        internal virtual Label Label8
        {
            get { return _Label8; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label8 = value; }
        }

        [AccessedThroughProperty("pnl_web_msg")]
        private Panel _pnl_web_msg;
        internal virtual Panel pnl_web_msg
        {
            get { return _pnl_web_msg; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _pnl_web_msg = value; }
        }

        [AccessedThroughProperty("pnl_info")]
        private Panel _pnl_info;
        internal virtual Panel pnl_info
        {
            get { return _pnl_info; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _pnl_info = value; }
        }

        [AccessedThroughProperty("lbl_info2")]
        private Label _lbl_info2;
        internal virtual Label lbl_info2
        {
            get { return _lbl_info2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_info2 = value; }
        }

        [AccessedThroughProperty("lbl_info1")]
        private Label _lbl_info1;
        internal virtual Label lbl_info1
        {
            get { return _lbl_info1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_info1 = value; }
        }

        [AccessedThroughProperty("pnl_msg2")]
        private Panel _pnl_msg2;
        internal virtual Panel pnl_msg2
        {
            get { return _pnl_msg2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _pnl_msg2 = value; }
        }

        [AccessedThroughProperty("lbl_msg2")]
        private Label _lbl_msg2;
        internal virtual Label lbl_msg2
        {
            get { return _lbl_msg2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_msg2 = value; }
        }

        [AccessedThroughProperty("Label3")]
        private Label _Label3;
        internal virtual Label Label3
        {
            get { return _Label3; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label3 = value; }
        }

        [AccessedThroughProperty("Label5")]
        private Label _Label5;
        internal virtual Label Label5
        {
            get { return _Label5; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label5 = value; }
        }

        [AccessedThroughProperty("Label15")]
        private Label _Label15;
        internal virtual Label Label15
        {
            get { return _Label15; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label15 = value; }
        }

        [AccessedThroughProperty("PictureBox1")]
        private PictureBox _PictureBox1;
        internal virtual PictureBox PictureBox1
        {
            get { return _PictureBox1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _PictureBox1 = value; }
        }

        [AccessedThroughProperty("pnl_outpatient")]
        private Panel _pnl_outpatient;
        internal virtual Panel pnl_outpatient
        {
            get { return _pnl_outpatient; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _pnl_outpatient = value; }
        }

        [AccessedThroughProperty("pnl_inpatient")]
        private Panel _pnl_inpatient;
        internal virtual Panel pnl_inpatient
        {
            get { return _pnl_inpatient; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _pnl_inpatient = value; }
        }

        [AccessedThroughProperty("pnl_op")]
        private Panel _pnl_op;
        internal virtual Panel pnl_op
        {
            get { return _pnl_op; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _pnl_op = value; }
        }

        [AccessedThroughProperty("lbl_inpatient_back")]
        private Label _lbl_inpatient_back;
        internal virtual Label lbl_inpatient_back
        {
            get { return _lbl_inpatient_back; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_inpatient_back = value; }
        }

        [AccessedThroughProperty("lbl_outpatient_back")]
        private Label _lbl_outpatient_back;
        internal virtual Label lbl_outpatient_back
        {
            get { return _lbl_outpatient_back; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_outpatient_back = value; }
        }

        [AccessedThroughProperty("lbl_op_back")]
        private Label _lbl_op_back;
        internal virtual Label lbl_op_back
        {
            get { return _lbl_op_back; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _lbl_op_back = value; }
        }

        #endregion

        /// <summary>
        /// Standard designer disposal of the form's components.
        /// </summary>
        [DebuggerNonUserCode]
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
                // This runs in finally, so the base form is disposed even if disposing the
                // components throws.
                base.Dispose(disposing);
            }
        }

        /// <summary>
        /// Builds the dialog for a new insurance dataset. Load and Shown are hooked before
        /// InitializeComponent, and the date strings are parsed with Conversions.ToDate, which
        /// throws if either string is not a date, so a bad range stops construction.
        /// </summary>
        internal DialogInsIPet(global::w.ac.DataSet_SpecIns p_ds, int p_policy_no, string p_st, string p_ed, bool p_is_use_ipet)
        {
            // Subscribed here rather than in the designer, so both constructors have to repeat
            // these two lines.
            this.Load += new EventHandler(this.DialogInsIPet_Load);
            this.Shown += new EventHandler(DialogInsIPet_Shown);
            InitializeComponent();

            this.dsspecins = p_ds;

            // These become the readonly bounds that every chk_date call compares against.
            temp_st = Conversions.ToDate(p_st);
            temp_ed = Conversions.ToDate(p_ed);
            org_st = p_st;
            org_ed = p_st;
            date_ed_temp = p_st;
            date_st_temp = p_ed;

            // Only stored here; GetSpecInsOnlineCode is the only code in this class that changes
            // it later.
            this.is_use_ipet = p_is_use_ipet;
        }
        /// <summary>
        /// Builds the dialog for a registered row. dsspecins stays null and the row and URL are
        /// kept, so OK takes the RegisteredIns path when the row is non-null.
        /// </summary>
        internal DialogInsIPet(DataRow row, string p_st, string p_ed, bool p_is_use_ipet, string url)
        {
            this.Load += new EventHandler(this.DialogInsIPet_Load);
            this.Shown += new EventHandler(DialogInsIPet_Shown);
            InitializeComponent();

            // A non-null row here decides btn_ok_Click's branch.
            this.row_is_registered = row;

            temp_st = Conversions.ToDate(p_st);
            temp_ed = Conversions.ToDate(p_ed);
            org_st = p_st;
            org_ed = p_st;
            date_ed_temp = p_st;
            date_st_temp = p_ed;

            this.is_use_ipet = p_is_use_ipet;
            // Used later by doInpatientSpecInsOnlineCode when it builds the request.
            this.url_get = url;
        }

        #region "base process"

        /// <summary>
        /// OK handler. With a registered row it calls RegisteredIns. Otherwise it needs Check_Data
        /// and then get_approvalno to both return true; the &amp;&amp; stops at the first false, so
        /// get_approvalno is skipped when Check_Data fails, and the form stays open.
        /// </summary>
        private void btn_ok_Click(Object eventSender, EventArgs eventArgs)
        {
            if (row_is_registered != null)
            {
                RegisteredIns();    // ok → 登録済み保険情報更新時
            }
            else if (Check_Data() && get_approvalno())
            {
                // is_use is set before update_specins runs and before the dataset is passed on, so
                // both see it as in use.
                dsspecins.is_use = true;
                update_specins();

                // When ClinicSettings.xks() returns true, two static fields on EtcFunction are
                // assigned before the insert, so they are already set when SetSpecInsurance runs.
                if (global::w.ClinicSettings.xks())
                {
                    global::w.EtcFunction.test_worker = (string)global::g.kk.awzd();
                    global::w.EtcFunction.test_model = (string)global::g.kk.agxy();
                }

                // The dataset goes to the account form only after update_specins has run.
                insert_specins();
                // is_registered is set only once the insert call has returned, so the flag marks a
                // completed hand-off.
                is_registered = true;
                // Close runs only on the success path; a failed check leaves the dialog open for
                // correction.
                Close();
            }
        }
        private void btn_cancel_Click(Object eventSender, EventArgs eventArgs)
        {
            Close();
        }
        /// <summary>
        /// Closes the dialog but still reports is_registered as true.
        /// </summary>
        private void btn_close_Click(object sender, EventArgs e)
        {
            this.is_registered = true;
            this.Close();
        }
        /// <summary>
        /// Passes the whole dataset object to SetSpecInsurance on the account form that the MDI
        /// parent holds.
        /// </summary>
        private void insert_specins()
        {
            global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormAccount.SetSpecInsurance(this.dsspecins);
        }
        /// <summary>
        /// Recomputes the range hint on every change to the surgery-date box. chk_date returns -1,
        /// 0 or 1, and adding 1 maps that to the cases 0, 1 and 2.
        /// </summary>
        private void tbx_op_date_TextChanged(System.Object eventSender, EventArgs eventArgs)
        {
            System.Windows.Forms.TextBox textBox = (System.Windows.Forms.TextBox)eventSender;

            // Any edit clears the error label first, so an old error does not stay next to new
            // input.
            lbl_msg_err.Text = "";
            // For example, a date two days before temp_st gives -1 and so case 0, and a date one
            // day after temp_ed gives 1 and so case 2.
            switch (chk_date(textBox.Text) + 1)
            {
                // The date is earlier than the start bound.
                case 0:
                    lbl_info_op.Text = (string)global::g.kk.awvg();
                    break;
                // The date is later than the end bound.
                case 2:
                    lbl_info_op.Text = (string)global::g.kk.awvh();
                    break;
                // An in-range date, and text that does not parse (chk_date returns 0 for both),
                // clear the hint, so half-typed input shows no warning.
                default:
                    lbl_info_op.Text = "";
                    break;
            }
        }
        /// <summary>
        /// All four date boxes save their text into the single enter_text field. This works because
        /// the box losing focus raises Leave before the next box's Enter overwrites the field.
        /// </summary>
        private void tbx_outpatient_date_Enter(System.Object eventSender, EventArgs eventArgs)
        {
            System.Windows.Forms.TextBox textBox = (System.Windows.Forms.TextBox)eventSender;
            enter_text = textBox.Text;
        }

        /// <summary>
        /// Runs when the outpatient box loses focus. Empty text is accepted as is. Text that parses
        /// with the current culture is rewritten in the ydn format; text that does not parse brings
        /// up a message, after which the text saved on Enter is restored and focus is pulled back.
        /// </summary>
        private void tbx_outpatient_date_Leave(object eventSender, EventArgs eventArgs)
        {
            System.Windows.Forms.TextBox textBox = (System.Windows.Forms.TextBox)eventSender;
            // An empty box skips validation entirely, so clearing a date is always allowed.
            if (Operators.CompareString(textBox.Text, "", false) != 0)
            {
                bool flag = true;
                DateTime dateTime;
                if (!DateTime.TryParse(textBox.Text, out dateTime))
                {
                    // The message includes the current date in two formats as examples of
                    // acceptable input.
                    MessageBox.Show((string)global::g.kk.abmz() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.afua() + DateTime.Now.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    flag = false;
                }
                else
                {
                    // Rewriting Text raises TextChanged again; for boxes that have a range check,
                    // this re-runs chk_date on the normalised value.
                    textBox.Text = dateTime.ToString((string)global::g.kk.ydn());
                }
                // Restoring enter_text and calling Focus inside Leave keeps the user in the box
                // until a valid date or an empty value is entered.
                if (!flag)
                {
                    ((System.Windows.Forms.TextBox)eventSender).Text = enter_text;
                    ((System.Windows.Forms.TextBox)eventSender).Focus();
                }
            }
        }
        /// <summary>
        /// Saves the inpatient box's text so its Leave handler can restore it.
        /// </summary>
        private void tbx_inpatient_date_Enter(System.Object eventSender, EventArgs eventArgs)
        {
            System.Windows.Forms.TextBox textBox = (System.Windows.Forms.TextBox)eventSender;
            enter_text = textBox.Text;
        }

        /// <summary>
        /// Same parse, reformat or restore logic as the outpatient handler; the four Leave handlers
        /// must be changed together to stay consistent.
        /// </summary>
        private void tbx_inpatient_date_Leave(object eventSender, EventArgs eventArgs)
        {
            System.Windows.Forms.TextBox textBox = (System.Windows.Forms.TextBox)eventSender;
            if (Operators.CompareString(textBox.Text, "", false) != 0)
            {
                bool flag = true;
                DateTime dateTime;
                if (!DateTime.TryParse(textBox.Text, out dateTime))
                {
                    MessageBox.Show((string)global::g.kk.abmz() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.afua() + DateTime.Now.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    flag = false;
                }
                else
                {
                    textBox.Text = dateTime.ToString((string)global::g.kk.ydn());
                }
                if (!flag)
                {
                    ((System.Windows.Forms.TextBox)eventSender).Text = enter_text;
                    ((System.Windows.Forms.TextBox)eventSender).Focus();
                }
            }
        }
        /// <summary>
        /// Saves the discharge box's text for the restore in its Leave handler.
        /// </summary>
        private void tbx_discharge_date_Enter(System.Object eventSender, EventArgs eventArgs)
        {
            System.Windows.Forms.TextBox textBox = (System.Windows.Forms.TextBox)eventSender;
            enter_text = textBox.Text;
        }

        /// <summary>
        /// Same validation as the other date boxes; the reformatted text also raises this box's
        /// TextChanged.
        /// </summary>
        private void tbx_discharge_date_Leave(object eventSender, EventArgs eventArgs)
        {
            System.Windows.Forms.TextBox textBox = (System.Windows.Forms.TextBox)eventSender;
            if (Operators.CompareString(textBox.Text, "", false) != 0)
            {
                bool flag = true;
                DateTime dateTime;
                if (!DateTime.TryParse(textBox.Text, out dateTime))
                {
                    MessageBox.Show((string)global::g.kk.abmz() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.afua() + DateTime.Now.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    flag = false;
                }
                else
                {
                    textBox.Text = dateTime.ToString((string)global::g.kk.ydn());
                }
                if (!flag)
                {
                    ((System.Windows.Forms.TextBox)eventSender).Text = enter_text;
                    ((System.Windows.Forms.TextBox)eventSender).Focus();
                }
            }
        }
        /// <summary>
        /// Saves the surgery-date box's text for its Leave handler.
        /// </summary>
        private void tbx_op_date_Enter(System.Object eventSender, EventArgs eventArgs)
        {
            System.Windows.Forms.TextBox textBox = (System.Windows.Forms.TextBox)eventSender;
            enter_text = textBox.Text;
        }

        /// <summary>
        /// After a successful reformat, tbx_op_date_TextChanged re-runs and refreshes lbl_info_op
        /// for the normalised date.
        /// </summary>
        private void tbx_op_date_Leave(object eventSender, EventArgs eventArgs)
        {
            System.Windows.Forms.TextBox textBox = (System.Windows.Forms.TextBox)eventSender;
            if (Operators.CompareString(textBox.Text, "", false) != 0)
            {
                bool flag = true;
                DateTime dateTime;
                if (!DateTime.TryParse(textBox.Text, out dateTime))
                {
                    MessageBox.Show((string)global::g.kk.abmz() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.afua() + DateTime.Now.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    flag = false;
                }
                else
                {
                    textBox.Text = dateTime.ToString((string)global::g.kk.ydn());
                }
                if (!flag)
                {
                    ((System.Windows.Forms.TextBox)eventSender).Text = enter_text;
                    ((System.Windows.Forms.TextBox)eventSender).Focus();
                }
            }
        }

        /// <summary>
        /// Holds the calendar popup that is currently open. The setter moves the FormClosed
        /// subscription to each new calendar.
        /// </summary>
        [AccessedThroughProperty("frm_calendar")]
        private FormCalendar _frm_calendar;
        private FormCalendar frm_calendar
        {
            get { return _frm_calendar; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Only the form held in the field is subscribed. Assigning a new calendar unhooks
                // the previous one, whose later close will no longer reach this form.
                FormClosedEventHandler handler = new FormClosedEventHandler(frm_calendar_FormClosed);
                if (_frm_calendar != null)
                {
                    _frm_calendar.FormClosed -= handler;
                }
                _frm_calendar = value;
                if (_frm_calendar != null)
                {
                    _frm_calendar.FormClosed += handler;
                }
            }
        }

        /// <summary>
        /// Opens a modeless calendar under the given text box, starting at the box's date or at
        /// today.
        /// </summary>
        private void SelectDate(TextBox tbx)
        {
            // The point (-1, Height-2) in box coordinates, converted to the screen, puts the
            // popup's corner at the box's lower-left edge, overlapping it by a couple of pixels.
            Point location = new Point(-1, tbx.Height - 2);

            var point = tbx.PointToScreen(location);

            DateTime ckdt;
            // Text that does not parse, including an empty box, makes the calendar start on today.
            if (!DateTime.TryParse(tbx.Text, out ckdt))
                ckdt = DateTime.Today;

            // The box is passed by ref to the calendar constructor, together with the screen point
            // and start date.
            frm_calendar = new FormCalendar(point, ref tbx, ckdt);
            // Show(this) makes the popup owned by this dialog without blocking, so this method
            // returns at once.
            frm_calendar.Show(this);
            this.Cursor = System.Windows.Forms.Cursors.Default;
        }

        /// <summary>
        /// Disposes the form held in the field rather than sender; these are the same form because
        /// only the current calendar stays subscribed.
        /// </summary>
        private void frm_calendar_FormClosed(Object sender, FormClosedEventArgs eventArgs)
        {
            frm_calendar.Dispose();
        }

        /// <summary>
        /// Decides whether to run update_specins and register_specins again. It asks only when the
        /// stored date part equals today, method equals the yhw value and approval_no is non-empty;
        /// in every other case, including an empty stored date, it runs both without asking.
        /// </summary>
        private void CheckUpdate()
        {
            // The text before the first space is the date part. For a value like "<date> 14:05",
            // xs is "<date>".
            string xs = dsspecins.approval_dtime.Split(' ')[0];
            // An empty date part means no earlier request was recorded, so the final else updates
            // and registers straight away.
            if (!xs.Equals(""))
            {
                // The date part is compared as a string, so it only matches if approval_dtime was
                // written in the same ydn format that Today is formatted with here.
                if (xs.Equals(Microsoft.VisualBasic.DateAndTime.Today.ToString((string)global::g.kk.ydn())) && dsspecins.method.Equals((string)global::g.kk.yhw()) && !dsspecins.approval_no.Equals(""))
                {
                    // Hour and minute come from the time part: the text after the space is split
                    // on ':' and pieces 0 and 1 are used. For "<date> 14:05" that gives "14" and
                    // "05". This path needs a time part with at least one colon.
                    var commondialog = MessageBox.Show((string)global::g.kk.awuz() + dsspecins.approval_dtime.Split(' ')[1].Split(':')[0] + (string)global::g.kk.auqr() + dsspecins.approval_dtime.Split(' ')[1].Split(':')[1] + (string)global::g.kk.awva(), (string)global::g.kk.awvb(), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2);
                    // The default button is No (Button2), so pressing Enter skips the repeat
                    // request.
                    if (commondialog == DialogResult.Yes)
                    {
                        update_specins();
                        register_specins();
                    }
                }
                else
                {
                    // This runs when the record is from another day, another method or has no
                    // approval number, so it goes ahead without confirmation.
                    update_specins();
                    register_specins();
                }
            }
            else
            {
                update_specins();
                register_specins();
            }
        }

        /// <summary>
        /// Launches the label's own Text through the shell.
        /// </summary>
        private void lbl_url_yahoo_Click(Object eventSender, EventArgs eventArgs)
        {
            Process.Start(lbl_url_yahoo.Text);
        }

        /// <summary>
        /// Same as the other link label: the displayed text is what gets started.
        /// </summary>
        private void lbl_url_ipet_Click(System.Object sender, System.EventArgs e)
        {
            Process.Start(lbl_url_ipet.Text);
        }

        /// <summary>
        /// Returns -1 when the date is before temp_st, 1 when it is after temp_ed, and 0 when it is
        /// within the inclusive range or cannot be parsed. Callers cannot tell "valid" apart from
        /// "unparsable" by the result alone.
        /// </summary>
        private int chk_date(string txt)
        {
            int flg = 0;
            DateTime xout;
            // Parsing uses the current culture, the same as the Leave handlers.
            if (DateTime.TryParse(txt, out xout))
            {
                // DateDiff(Day, temp_st, xout) is negative only when xout is before temp_st, so a
                // date equal to the start bound counts as in range. The week arguments only affect
                // week intervals.
                if (Microsoft.VisualBasic.DateAndTime.DateDiff(DateInterval.Day, temp_st, xout, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1) < 0)
                {
                    flg = -1;
                }
                else if (Microsoft.VisualBasic.DateAndTime.DateDiff(DateInterval.Day, xout, temp_ed, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1) < 0)
                {
                    // Here the arguments are reversed (xout, temp_ed), so a negative result means
                    // xout is after the end bound.
                    flg = 1;
                }
                else
                {
                    flg = 0;
                }
            }
            else
            {
                // An unparsable date is reported the same as an in-range one; the Leave handlers
                // are what reject it.
                flg = 0;
            }
            // Only -1, 0 and 1 are ever returned, which the +1 switch in the TextChanged handler
            // relies on.
            return flg;
        }

        #endregion

        #region "i pet process"

        /// <summary> i-petサービスにアクセスしスピーシャル保険を登録します </summary>
        private void register_specins()
        {
            // The connector executable's full path. If the file is missing, the user gets a
            // message naming the path and nothing else happens, so the form stays enabled.
            var f_path = System.IO.Path.GetFullPath(global::w.ac.PATH_WEB_CONNECT);
            if (!File.Exists(f_path))
            {
                string X = (string)global::g.kk.awue() + f_path + (string)global::g.kk.aemd();
                MessageBox.Show(X, (string)global::g.kk.acio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            else
            {
                // The status labels are cleared and the form disabled before the blocking run, so
                // nothing can be clicked while the connector works.
                lbl_approval_no.Text = "";
                lbl_msg1.Text = (string)global::g.kk.awyt();
                lbl_msg2.Text = "";
                Cursor = Cursors.WaitCursor;
                Enabled = false;
                // Idle is raised only when the message loop is free again. Because WaitForExit
                // below blocks the UI thread, Start_RegisterInsuranceProcess cannot run until this
                // method has returned. A new subscription is added on every call.
                Application.Idle += new EventHandler(Start_RegisterInsuranceProcess);

                // This overwrites the StartInfo left by any earlier run on the shared process
                // object.
                p.StartInfo.FileName = f_path;

                // The base URL must be non-empty: the Substring(Length-1, 1) check below takes its
                // last character, and with an empty string the start index would be -1.
                string urlWithSlash = global::w.ClinicSettings.GetInsOnlineClameUrlPre(global::w.ac.InsuranceType.IPet);

                // URL末尾の「／」について最終チェック
                if (Operators.CompareString(urlWithSlash.Substring(urlWithSlash.Length - 1, 1), (string)global::g.kk.xpw(), false) != 0)
                {
                    // The xpw text is appended only when the URL does not already end with it, so
                    // the joined URL never gets it twice.
                    urlWithSlash += (string)global::g.kk.xpw();
                }

                // The format string fills its placeholders by position from nine arguments: a
                // fixed value, char_set, ua, the dataset code, the clinic phone with yif removed,
                // ins_no, bdate and the search number with xpw removed, and coverage_rate.
                // Reordering any argument changes which field it fills.
                var xm = urlWithSlash + (string)global::g.kk.awyu() + string.Format((string)global::g.kk.awyv(), (string)global::g.kk.zaf(), char_set, global::w.ac.ua, dsspecins.code, global::w.ClinicSettings.GetClinicTel().Replace((string)global::g.kk.yif(), ""), dsspecins.ins_no, dsspecins.bdate.Replace((string)global::g.kk.xpw(), ""), InsNoForSearch().Replace((string)global::g.kk.xpw(), ""), Conversions.ToString(dsspecins.coverage_rate));
                // The connector receives one argument wrapped in xua, with its parts joined by
                // aatr: a fixed value, the URL, the result-file name H and the time limit. H is
                // the same name ChangeApprovalNO later looks for.
                p.StartInfo.Arguments = (string)global::g.kk.xua() + (string)global::g.kk.zag() + (string)global::g.kk.aatr() + xm + (string)global::g.kk.aatr() + global::w.ac.H + (string)global::g.kk.aatr() + Conversions.ToString(global::w.ClinicSettings.GetWebConnectorTimeLimit()) + (string)global::g.kk.xua();
                // Start launches the connector using the StartInfo set above.
                p.Start();
                // This waits with no timeout of its own; the time limit is only passed to the
                // connector, so the UI stays blocked for as long as the connector runs.
                p.WaitForExit();
                // Close releases the process resources, so the next call can set StartInfo and
                // start it again.
                p.Close();
            }
        }

        /// <summary>
        /// Loads the connector's result into web_result: it reads the file named H from a folder
        /// built from the executing assembly's directory, then deletes the file so a later run
        /// cannot pick up stale output.
        /// </summary>
        private void ChangeApprovalNO()
        {
            // Cleared first, so every failure path leaves web_result as "".
            web_result = "";
            try
            {
                // The folder is based on the assembly location, not the current directory.
                string xpath = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location) + (string)global::g.kk.xpx();
                // H is the same file name passed to the connector on its command line.
                string xfile = xpath + global::w.ac.H;

                if (File.Exists(xfile))
                {
                    // The file is read with the char_set encoding, the same name sent in the
                    // request. The using block closes the reader before the delete.
                    using (var xsr = new StreamReader(xfile, System.Text.Encoding.GetEncoding(char_set)))
                    {
                        web_result = xsr.ReadToEnd();
                    }
                    // If this delete throws, web_result already holds the file's text and the file
                    // stays on disk.
                    File.Delete(xfile);
                }
            }
            catch (Exception ex)
            {
                // Any exception is recorded in the VB Err state and cleared at once, so it is
                // swallowed and the caller simply sees whatever web_result holds.
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Returns true when the value extracted from web_result can be used, either because it is
        /// empty or because no sales row has it. Returns false when rows have it, or when the query
        /// fails; in that case it adds the sales numbers of those rows to sales_no_list without
        /// duplicates.
        /// </summary>
        private bool CanChangeApprovalNO(ref System.Collections.Generic.List<string> sales_no_list)
        {
            bool flag = false;
            // Requires ChangeApprovalNO to have filled web_result first.
            string temp_apno = global::w.EtcFunction.GetResultValue(web_result, web_result_key);
            // An empty extracted value skips the database and returns true (see the final else).
            if (Operators.CompareString(temp_apno, "", false) != 0)
            {
                // A separate connection is opened for each check and disposed in the outer
                // finally.
                var con2 = new SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    var com2 = con2.CreateCommand();
                    try
                    {
                        con2.Open();
                        // Single quotes in the value are doubled before it is joined into the SQL
                        // text, so a quote in the result stays inside the string literal.
                        com2.CommandText = (string)global::g.kk.yxz() + global::w.ac.TBL_SALES + (string)global::g.kk.ahyl() + temp_apno.Replace("'", "''") + (string)global::g.kk.afoo();
                        // The first query's scalar is converted to an integer; any count above
                        // zero means the value is already on sales rows.
                        if (Conversions.ToInteger(com2.ExecuteScalar()) > 0)
                        {
                            flag = false;
                            // Reuses the same command object with a second query that lists the
                            // rows having the value.
                            com2.CommandText = (string)global::g.kk.awyi() + global::w.ac.TBL_SALES + (string)global::g.kk.ahyl() + temp_apno.Replace("'", "''") + (string)global::g.kk.ahym();
                            using (var dr1 = com2.ExecuteReader())
                            {
                                while (dr1.Read())
                                {
                                    // Sales numbers are read as strings from the zib column.
                                    string sno = Conversions.ToString(dr1[(string)global::g.kk.zib()]);
                                    // Contains guards the list, so repeated numbers, or ones the
                                    // caller already added, are not added again. For example, rows
                                    // 10 and 12 with "10" already listed leave the list as ["10",
                                    // "12"].
                                    if (!sales_no_list.Contains(sno))
                                        sales_no_list.Add(sno);
                                }
                                dr1.Close();
                            }
                        }
                        else
                        {
                            // A zero count means no sales row uses the value.
                            flag = true;
                        }
                    }
                    catch (Exception exception)
                    {
                        // A failed query reports false, the same as a conflict, but adds nothing
                        // to the list.
                        Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(exception);
                        flag = false;
                        Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                    }
                    finally
                    {
                        // The inner finally closes the connection whether the queries succeed or
                        // fail.
                        con2.Close();
                    }
                }
                finally
                {
                    // Disposal still runs if CreateCommand itself throws.
                    if (con2 != null)
                    {
                        con2.Dispose();
                    }
                }
            }
            else
            {
                // No extracted value means there is nothing to clash with.
                flag = true;
            }
            return flag;
        }

        /// <summary>
        /// Same check as the other overload, except that both queries also include a condition
        /// built from sales_no, so the count and the listed rows depend on that sales number.
        /// </summary>
        private bool CanChangeApprovalNO(int sales_no, ref System.Collections.Generic.List<string> sales_no_list)
        {
            bool flag = false;
            string temp_apno = global::w.EtcFunction.GetResultValue(web_result, web_result_key);
            if (Operators.CompareString(temp_apno, "", false) != 0)
            {
                var con2 = new SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    var com2 = con2.CreateCommand();
                    try
                    {
                        con2.Open();
                        // sales_no is turned into text and placed between awyh and ytg in the
                        // count query.
                        com2.CommandText = (string)global::g.kk.yxz() + global::w.ac.TBL_SALES + (string)global::g.kk.ahyl() + temp_apno.Replace("'", "''") + (string)global::g.kk.awyh() + Conversions.ToString(sales_no) + (string)global::g.kk.ytg();
                        if (Conversions.ToInteger(com2.ExecuteScalar()) > 0)
                        {
                            flag = false;
                            // The listing query joins sales_no in through its own surrounding
                            // pieces, awyj and awyk.
                            com2.CommandText = (string)global::g.kk.awyi() + global::w.ac.TBL_SALES + (string)global::g.kk.ahyl() + temp_apno.Replace("'", "''") + (string)global::g.kk.awyj() + Conversions.ToString(sales_no) + (string)global::g.kk.awyk();
                            using (var dr1 = com2.ExecuteReader())
                            {
                                while (dr1.Read())
                                {
                                    string sno = Conversions.ToString(dr1[(string)global::g.kk.zib()]);
                                    if (!sales_no_list.Contains(sno))
                                        sales_no_list.Add(sno);
                                }
                                dr1.Close();
                            }
                        }
                        else
                        {
                            // A zero count under the sales_no condition allows the change.
                            flag = true;
                        }
                    }
                    catch (Exception exception)
                    {
                        Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(exception);
                        flag = false;
                        Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                    }
                    finally
                    {
                        con2.Close();
                    }
                }
                finally
                {
                    if (con2 != null)
                    {
                        con2.Dispose();
                    }
                }
            }
            else
            {
                // As in the other overload, an empty extracted value returns true without a query.
                flag = true;
            }
            return flag;
        }

        /// <summary>
        /// Works like CheckUpdate but for the registered row. It reads a date-time text, a result
        /// value and a method from the row, and asks for confirmation only when the date part is
        /// today, the method equals the yhw value and the result value is non-empty. Any exception,
        /// including one passed on by doInpatientSpecInsOnlineCode, ends up in a message box.
        /// </summary>
        private void CheckUpdateOP()
        {
            try
            {
                var current_row = row_is_registered;
                // A DBNull column becomes "" so that the Split below always has a string to work
                // on.
                var iinpatient_date = Information.IsDBNull(RuntimeHelpers.GetObjectValue(current_row[(string)global::g.kk.alhl()])) ? "" : Conversions.ToString(current_row[(string)global::g.kk.alhl()]);
                // The text before the first space is the date part, compared as a string in the
                // ydn format.
                string iapproval_dtime = iinpatient_date.Split(' ')[0];

                // Here a non-empty value from the aeft column is what triggers the question, where
                // CheckUpdate uses approval_no.
                var iweb_coverage_rate = Information.IsDBNull(RuntimeHelpers.GetObjectValue(current_row[(string)global::g.kk.aeft()])) ? "" : Conversions.ToString(current_row[(string)global::g.kk.aeft()]);
                var imethod = Information.IsDBNull(RuntimeHelpers.GetObjectValue(current_row[(string)global::g.kk.alhp()])) ? "" : Conversions.ToString(current_row[(string)global::g.kk.alhp()]);

                // It runs without asking when the date part is empty or when any one of the three
                // conditions fails; this is the negated form of the confirmation test in
                // CheckUpdate.
                if (iapproval_dtime.Equals("") || !(iapproval_dtime.Equals(Microsoft.VisualBasic.DateAndTime.Today.ToString((string)global::g.kk.ydn())) && imethod.Equals((string)global::g.kk.yhw()) && !iweb_coverage_rate.Equals("")))
                {
                    update_specins_OP();
                    doInpatientSpecInsOnlineCode(current_row);
                }
                else
                {
                    // As in CheckUpdate, the hour and minute are split out of the time part. The
                    // default button is No, so Enter declines.
                    var commondialog = MessageBox.Show((string)global::g.kk.awuz() + iinpatient_date.Split(' ')[1].Split(':')[0] + (string)global::g.kk.auqr() + iinpatient_date.Split(' ')[1].Split(':')[1] + (string)global::g.kk.awva(), (string)global::g.kk.awvb(), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2);
                    if (commondialog == DialogResult.Yes)
                    {
                        update_specins_OP();
                        doInpatientSpecInsOnlineCode(current_row);
                    }
                }
            }
            catch (Exception ex)
            {
                // The error is shown with the awyy prefix and the VB Err state is cleared, so the
                // caller never sees the exception.
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                MessageBox.Show((string)global::g.kk.awyy() + ex1.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Prepares the form for the online-code path: it resets the output flags, records the
        /// method and the current time, builds the instruction text in lbl_msg1, and shows the two
        /// link labels while hiding the approval-number label.
        /// </summary>
        private void GetSpecInsOnlineCode()
        {
            // Both flags go back to false on every call, whatever the constructor set.
            is_use_ipet = false;
            is_checked = false;

            // method gets the same yhw value that CheckUpdate and CheckUpdateOP compare against.
            method = (string)global::g.kk.yhw();
            approval_no = "";

            // The timestamp uses the alii format; the update checks split such values on a space
            // and then on colons.
            approval_dtime = Microsoft.VisualBasic.DateAndTime.Now.ToString((string)global::g.kk.alii());

            // The message is built from eight pieces; the ypq piece appears twice and splits the
            // text into sections.
            lbl_msg1.Text = (string)global::g.kk.awyl();
            lbl_msg1.Text += (string)global::g.kk.ypq();
            lbl_msg1.Text += (string)global::g.kk.awym();
            lbl_msg1.Text += (string)global::g.kk.awyn();
            lbl_msg1.Text += (string)global::g.kk.awyo();
            lbl_msg1.Text += (string)global::g.kk.ypq();
            lbl_msg1.Text += (string)global::g.kk.awyp();
            lbl_msg1.Text += (string)global::g.kk.awyq();

            // The link labels are shown because they start the target held in their own Text when
            // clicked.
            lbl_msg1.Visible = true;
            lbl_url_ipet.Visible = true;
            lbl_url_yahoo.Visible = true;
            lbl_approval_no.Visible = false;
        }

        /// <summary>
        /// The connector call for a registered row. It runs the same way as register_specins, but
        /// fills the request from the row, the clinic code and url_get. If the executable is
        /// missing it only shows a message; any other failure is thrown again as a new Exception
        /// carrying only the message.
        /// </summary>
        private void doInpatientSpecInsOnlineCode(System.Data.DataRow row)
        {

            // The executable path check comes before the form is disabled, so a missing connector
            // leaves the dialog usable.
            string c_path = System.IO.Path.GetFullPath(global::w.ac.PATH_WEB_CONNECT);
            if (!File.Exists(c_path))
            {
                string x = (string)global::g.kk.awue() + c_path + (string)global::g.kk.aemd();
                MessageBox.Show(x, (string)global::g.kk.acio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            else
            {
                try
                {
                    lbl_approval_no.Text = "";
                    lbl_msg1.Text = (string)global::g.kk.awyt();
                    lbl_msg2.Text = "";
                    Cursor = Cursors.WaitCursor;
                    Enabled = false;
                    // This is a different Idle handler from register_specins; it can only run
                    // after this method returns, because WaitForExit blocks the message loop.
                    Application.Idle += new EventHandler(DoInpatientSpecInsOnlineCode_Idle);

                    string clinic_code = global::w.ClinicSettings.GetInsClinicCode_IPet();

                    string lastOnlineCode;
                    // DBNull in the aefs column is sent as "", so the request always has a value
                    // in that position.
                    if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)global::g.kk.aefs()])))
                        lastOnlineCode = "";
                    else
                        lastOnlineCode = Conversions.ToString(row[(string)global::g.kk.aefs()]);

                    // url_get is "" unless the second constructor supplied it; the xpw text is
                    // removed from it before it goes into the query.
                    string url = url_get;

                    string row_value;
                    // Missing row values in the afdl column become "" in the last format position.
                    if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)global::g.kk.afdl()])))
                        row_value = "";
                    else
                        row_value = Conversions.ToString(row[(string)global::g.kk.afdl()]);

                    // This reuses the shared process object; StartInfo from any earlier run is
                    // overwritten here.
                    p.StartInfo.FileName = c_path;

                    string urlWithSlash = global::w.ClinicSettings.GetInsOnlineClameUrlPre(global::w.ac.InsuranceType.IPet);

                    // URL末尾の「／」について最終チェック
                    if (Operators.CompareString(urlWithSlash.Substring(urlWithSlash.Length - 1, 1), (string)global::g.kk.xpw(), false) != 0)
                    {
                        urlWithSlash += (string)global::g.kk.xpw();
                    }

                    // The same positional format string as in register_specins, so the values here
                    // fill the same slots: the clinic code takes the place of the dataset code,
                    // the aefs value replaces ins_no, url_get replaces bdate, and the afdl value
                    // replaces coverage_rate.
                    var xm = urlWithSlash + (string)global::g.kk.awyu() + string.Format((string)global::g.kk.awyv(), (string)global::g.kk.zaf(), char_set, global::w.ac.ua, clinic_code, global::w.ClinicSettings.GetClinicTel().Replace((string)global::g.kk.yif(), ""), lastOnlineCode, url.Replace((string)global::g.kk.xpw(), ""), InsNoForSearch().Replace((string)global::g.kk.xpw(), ""), row_value);
                    // The argument layout matches register_specins, including the result-file name
                    // H that ChangeApprovalNO reads.
                    p.StartInfo.Arguments = (string)global::g.kk.xua() + (string)global::g.kk.zag() + (string)global::g.kk.aatr() + xm + (string)global::g.kk.aatr() + global::w.ac.H + (string)global::g.kk.aatr() + Conversions.ToString(global::w.ClinicSettings.GetWebConnectorTimeLimit()) + (string)global::g.kk.xua();

                    p.Start();
                    // This blocks the UI thread until the connector exits.
                    p.WaitForExit();
                    p.Close();
                }
                catch (Exception exception)
                {
                    // The error is recorded in the VB Err state before the rethrow.
                    Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(exception);
                    var ex = exception;
                    // The new Exception keeps only the message, so callers get neither the
                    // original type nor its stack trace; CheckUpdateOP shows that message to the
                    // user.
                    throw new Exception(ex.Message);
                }

            }
        }

        #endregion
    }
}
