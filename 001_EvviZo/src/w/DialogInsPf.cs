/*
 * A Windows Forms dialog that collects a claim's approval number and its outpatient, inpatient,
 * discharge and operation dates, and shows the result of a web approval check. Designer properties
 * wrap the controls, and each one that has a backing field moves its handlers when the control is
 * replaced. The four date boxes share one pattern: Enter saves the text, TextChanged runs the
 * checks, and Leave either rolls a bad date back or rewrites a good one in a single format. After
 * a web check, on_idle_check_web reads and deletes a result file, then shows the data, shows an
 * error or falls back to set_web_failed. Both that fallback and confirm_and_request_approval write
 * ds_ins and push it to the account form through update_account_form.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;

namespace w
{
    [DesignerGenerated()]
    internal partial class DialogInsPf : Form
    {
        /// <summary>
        /// Designer component container; Dispose checks it for null before use, so it can stay
        /// unset when no component needs it.
        /// </summary>
        private IContainer components;

        /// <summary>
        /// Backing fields for the controls whose properties attach handlers; assign through the
        /// property, never the field, or the setter's handler wiring is skipped.
        /// </summary>
        private Button _btn_ok;
        private Button _btn_cancel;
        private CheckBox _cbx_op;
        private RadioButton _rbtn_inpatient;
        private RadioButton _rbtn_outpatient;
        private Button _btn_discharge_date;
        private Button _btn_inpatient_date;
        private TextBox _tbx_outpatient_date;
        private TextBox _tbx_discharge_date;
        private Button _btn_outpatient_date;
        private TextBox _tbx_inpatient_date;
        private Button _btn_op_date;
        private TextBox _tbx_op_date;
        private Label _lbl_url_yahoo;
        private Label _lbl_url_pf;
        private Button _btn_get_approval_no;
        private Button _btn_close;
        private TextBox _tbx_approval_no;
        /// <summary>
        /// Backing field for frm_calendar; assign through the property so FormClosed follows the
        /// current calendar.
        /// </summary>
        private EvviZo.FormCalendar _frm_calendar;

        //フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The try/finally makes base.Dispose run even if disposing the components throws, so
            // the form's own resources are still released.
            try
            {
                // When disposing is false, as on the finalizer path, managed components are left
                // alone and only base.Dispose runs.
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

        /// <summary>
        /// Each designer property has a synchronized setter. Properties with a backing field move
        /// their event handlers from the old control to the new one whenever the control is
        /// replaced.
        /// </summary>
        internal virtual EvviZo.PanelEx pnl_coverage_rate_fromweb { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_coverage_rate_fromweb { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label13 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_insurance_no { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_code { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual EvviZo.PanelEx pnl_payment_limit { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_payment_limit { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label5 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label6 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_approval_no { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_insurancedata { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
        /// <summary>
        /// Only the setter is locked; the getter returns the backing field directly.
        /// </summary>
        internal virtual Button btn_ok
        {
            get
            {
                return _btn_ok;
            }

            // Synchronized locks on this form instance for the whole setter, so the unhook and
            // hook steps of two setters cannot interleave.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Unhooking the old button first stops a discarded button from still calling
                // btn_ok_Click.
                if (_btn_ok != null)
                {
                    _btn_ok.Click -= btn_ok_Click;
                }

                // The field is replaced between the unhook and the hook, so a null value leaves no
                // button wired.
                _btn_ok = value;
                if (_btn_ok != null)
                {
                    _btn_ok.Click += btn_ok_Click;
                }
            }
        }

        /// <summary>
        /// Same wiring pattern as btn_ok, here for btn_cancel_Click, which reports not registered.
        /// </summary>
        internal virtual Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= btn_cancel_Click;
                }

                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += btn_cancel_Click;
                }
            }
        }

        internal virtual Label Label8 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label7 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label4 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        /// <summary>
        /// Wraps the checkbox whose CheckedChanged goes to cbx_op_CheckedChanged; replacing it
        /// moves that handler.
        /// </summary>
        internal virtual CheckBox cbx_op
        {
            get
            {
                return _cbx_op;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_cbx_op != null)
                {
                    _cbx_op.CheckedChanged -= cbx_op_CheckedChanged;
                }

                _cbx_op = value;
                if (_cbx_op != null)
                {
                    _cbx_op.CheckedChanged += cbx_op_CheckedChanged;
                }
            }
        }

        /// <summary>
        /// Both radio buttons hook their own CheckedChanged handler, so switching between them
        /// raises two events, one on each button.
        /// </summary>
        internal virtual RadioButton rbtn_inpatient
        {
            get
            {
                return _rbtn_inpatient;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_rbtn_inpatient != null)
                {
                    _rbtn_inpatient.CheckedChanged -= rbtn_inpatient_CheckedChanged;
                }

                _rbtn_inpatient = value;
                if (_rbtn_inpatient != null)
                {
                    _rbtn_inpatient.CheckedChanged += rbtn_inpatient_CheckedChanged;
                }
            }
        }

        internal virtual RadioButton rbtn_outpatient
        {
            get
            {
                return _rbtn_outpatient;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_rbtn_outpatient != null)
                {
                    _rbtn_outpatient.CheckedChanged -= rbtn_outpatient_CheckedChanged;
                }

                _rbtn_outpatient = value;
                if (_rbtn_outpatient != null)
                {
                    _rbtn_outpatient.CheckedChanged += rbtn_outpatient_CheckedChanged;
                }
            }
        }

        /// <summary>
        /// Each date button is paired with a date text box; the button's Click handler is attached
        /// here.
        /// </summary>
        internal virtual Button btn_discharge_date
        {
            get
            {
                return _btn_discharge_date;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_btn_discharge_date != null)
                {
                    _btn_discharge_date.Click -= btn_discharge_date_Click;
                }

                _btn_discharge_date = value;
                if (_btn_discharge_date != null)
                {
                    _btn_discharge_date.Click += btn_discharge_date_Click;
                }
            }
        }

        internal virtual Button btn_inpatient_date
        {
            get
            {
                return _btn_inpatient_date;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_btn_inpatient_date != null)
                {
                    _btn_inpatient_date.Click -= btn_inpatient_date_Click;
                }

                _btn_inpatient_date = value;
                if (_btn_inpatient_date != null)
                {
                    _btn_inpatient_date.Click += btn_inpatient_date_Click;
                }
            }
        }

        /// <summary>
        /// Three handlers are wired: TextChanged for the checks, Enter to save the text, and Leave
        /// to the method named _Validating.
        /// </summary>
        internal virtual TextBox tbx_outpatient_date
        {
            get
            {
                return _tbx_outpatient_date;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // All three handlers come off the old box, so a replaced box no longer writes
                // before_date_text or the message labels.
                if (_tbx_outpatient_date != null)
                {
                    _tbx_outpatient_date.TextChanged -= tbx_outpatient_date_TextChanged;
                    _tbx_outpatient_date.Leave -= tbx_outpatient_date_Validating;
                    _tbx_outpatient_date.Enter -= tbx_outpatient_date_Enter;
                }

                _tbx_outpatient_date = value;
                if (_tbx_outpatient_date != null)
                {
                    _tbx_outpatient_date.TextChanged += tbx_outpatient_date_TextChanged;
                    _tbx_outpatient_date.Leave += tbx_outpatient_date_Validating;
                    _tbx_outpatient_date.Enter += tbx_outpatient_date_Enter;
                }
            }
        }

        /// <summary>
        /// Same three events as the outpatient box, listed in a different order; the order of
        /// hooking does not matter here.
        /// </summary>
        internal virtual TextBox tbx_discharge_date
        {
            get
            {
                return _tbx_discharge_date;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_tbx_discharge_date != null)
                {
                    _tbx_discharge_date.Leave -= tbx_discharge_date_Validating;
                    _tbx_discharge_date.Enter -= tbx_discharge_date_Enter;
                    _tbx_discharge_date.TextChanged -= tbx_discharge_date_TextChanged;
                }

                _tbx_discharge_date = value;
                if (_tbx_discharge_date != null)
                {
                    _tbx_discharge_date.Leave += tbx_discharge_date_Validating;
                    _tbx_discharge_date.Enter += tbx_discharge_date_Enter;
                    _tbx_discharge_date.TextChanged += tbx_discharge_date_TextChanged;
                }
            }
        }

        internal virtual Button btn_outpatient_date
        {
            get
            {
                return _btn_outpatient_date;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_btn_outpatient_date != null)
                {
                    _btn_outpatient_date.Click -= btn_outpatient_date_Click;
                }

                _btn_outpatient_date = value;
                if (_btn_outpatient_date != null)
                {
                    _btn_outpatient_date.Click += btn_outpatient_date_Click;
                }
            }
        }

        internal virtual Label lbl_info_inpatient { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        /// <summary>
        /// The inpatient box uses the same Enter, Leave and TextChanged trio as the discharge box.
        /// </summary>
        internal virtual TextBox tbx_inpatient_date
        {
            get
            {
                return _tbx_inpatient_date;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_tbx_inpatient_date != null)
                {
                    _tbx_inpatient_date.Leave -= tbx_inpatient_date_Validating;
                    _tbx_inpatient_date.Enter -= tbx_inpatient_date_Enter;
                    _tbx_inpatient_date.TextChanged -= tbx_inpatient_date_TextChanged;
                }

                _tbx_inpatient_date = value;
                if (_tbx_inpatient_date != null)
                {
                    _tbx_inpatient_date.Leave += tbx_inpatient_date_Validating;
                    _tbx_inpatient_date.Enter += tbx_inpatient_date_Enter;
                    _tbx_inpatient_date.TextChanged += tbx_inpatient_date_TextChanged;
                }
            }
        }

        internal virtual Button btn_op_date
        {
            get
            {
                return _btn_op_date;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_btn_op_date != null)
                {
                    _btn_op_date.Click -= btn_op_date_Click;
                }

                _btn_op_date = value;
                if (_btn_op_date != null)
                {
                    _btn_op_date.Click += btn_op_date_Click;
                }
            }
        }

        /// <summary>
        /// The operation date box has its own TextChanged handler, which compares against the
        /// coverage window instead of running the common checks.
        /// </summary>
        internal virtual TextBox tbx_op_date
        {
            get
            {
                return _tbx_op_date;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_tbx_op_date != null)
                {
                    _tbx_op_date.Leave -= tbx_op_date_Validating;
                    _tbx_op_date.Enter -= tbx_op_date_Enter;
                    _tbx_op_date.TextChanged -= tbx_op_date_TextChanged;
                }

                _tbx_op_date = value;
                if (_tbx_op_date != null)
                {
                    _tbx_op_date.Leave += tbx_op_date_Validating;
                    _tbx_op_date.Enter += tbx_op_date_Enter;
                    _tbx_op_date.TextChanged += tbx_op_date_TextChanged;
                }
            }
        }

        internal virtual Label lbl_msg1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_msg2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label10 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label9 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_btns { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        /// <summary>
        /// Clicking this label opens whatever text it shows, through lbl_url_yahoo_Click.
        /// </summary>
        internal virtual Label lbl_url_yahoo
        {
            get
            {
                return _lbl_url_yahoo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_lbl_url_yahoo != null)
                {
                    _lbl_url_yahoo.Click -= lbl_url_yahoo_Click;
                }

                _lbl_url_yahoo = value;
                if (_lbl_url_yahoo != null)
                {
                    _lbl_url_yahoo.Click += lbl_url_yahoo_Click;
                }
            }
        }

        /// <summary>
        /// Clicking this label opens a fixed address from awvc rather than its own text.
        /// </summary>
        internal virtual Label lbl_url_pf
        {
            get
            {
                return _lbl_url_pf;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_lbl_url_pf != null)
                {
                    _lbl_url_pf.Click -= lbl_url_pf_Click;
                }

                _lbl_url_pf = value;
                if (_lbl_url_pf != null)
                {
                    _lbl_url_pf.Click += lbl_url_pf_Click;
                }
            }
        }

        internal virtual Label lbl_insurance_corp_plan { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_page1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        /// <summary>
        /// The button that starts the approval request is wired to btn_get_approval_no_Click.
        /// </summary>
        internal virtual Button btn_get_approval_no
        {
            get
            {
                return _btn_get_approval_no;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_btn_get_approval_no != null)
                {
                    _btn_get_approval_no.Click -= btn_get_approval_no_Click;
                }

                _btn_get_approval_no = value;
                if (_btn_get_approval_no != null)
                {
                    _btn_get_approval_no.Click += btn_get_approval_no_Click;
                }
            }
        }

        internal virtual Panel pnl_msg2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_msg1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label11 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_msg_err { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        /// <summary>
        /// The close button sets is_registered to true before closing, unlike cancel.
        /// </summary>
        internal virtual Button btn_close
        {
            get
            {
                return _btn_close;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_btn_close != null)
                {
                    _btn_close.Click -= btn_close_Click;
                }

                _btn_close = value;
                if (_btn_close != null)
                {
                    _btn_close.Click += btn_close_Click;
                }
            }
        }

        internal virtual Label lbl_info_op { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_info_outpatient { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label12 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label14 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label15 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label3 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_web_msg { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_info { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_info2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_info1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_msg2_cap { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Button btn_dummy { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual PictureBox PictureBox1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        /// <summary>
        /// KeyPress filters keys before they reach the text, and TextChanged sees the result; text
        /// pasted or set in code skips the KeyPress filter.
        /// </summary>
        internal virtual TextBox tbx_approval_no
        {
            get
            {
                return _tbx_approval_no;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_tbx_approval_no != null)
                {
                    _tbx_approval_no.KeyPress -= tbx_approval_no_KeyPress;
                    _tbx_approval_no.TextChanged -= tbx_approval_no_TextChanged;
                }

                _tbx_approval_no = value;
                if (_tbx_approval_no != null)
                {
                    _tbx_approval_no.KeyPress += tbx_approval_no_KeyPress;
                    _tbx_approval_no.TextChanged += tbx_approval_no_TextChanged;
                }
            }
        }

        internal virtual Label lbl_none_approval_no { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_sales_edit { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label18 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label20 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_approval_no_SalesEdit { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_msg3 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_msg3 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_msg3_cap { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
        /// <summary>
        /// Public so the caller can read the edited policy data after the dialog closes; only the
        /// first constructor assigns it.
        /// </summary>
        public ac.DataSet_SpecIns ds_ins;
        /// <summary>
        /// Starts false in both constructors; btn_close_Click is the only shown code that sets it
        /// to true.
        /// </summary>
        public bool is_registered;
        /// <summary>
        /// The calling form, stored only by the first constructor; the row-based constructor leaves
        /// it null.
        /// </summary>
        private PetRecord frm_car;
        /// <summary>
        /// Text forms of the coverage bounds, kept next to the parsed dates; both initial_date_text
        /// fields start as the minimum date text.
        /// </summary>
        private string min_ins_date_text;
        private string initial_date_text1;
        private string max_ins_date_text;
        private string initial_date_text2;
        /// <summary>
        /// Readonly, so only the constructors can set the coverage bounds that
        /// compare_with_ins_period reads.
        /// </summary>
        private readonly DateTime min_ins_date;
        private readonly DateTime max_ins_date;
        private Process proc;
        /// <summary>
        /// Cleared in both constructors and again whenever the web check fails.
        /// </summary>
        private bool web_connected;
        /// <summary>
        /// Member row from the second constructor; null when the first constructor is used.
        /// </summary>
        private DataRow data_mem;
        private int session_limit;
        /// <summary>
        /// Text a date box held when it gained focus; any Enter handler writes it and the matching
        /// Leave handler restores it on a bad date.
        /// </summary>
        private string before_date_text;
        /// <summary>
        /// Lookup keys into web_data, fetched once at construction through awvn and the calls that
        /// follow; the status and result keys go to GetResultValue in on_idle_check_web.
        /// </summary>
        private readonly string key_web_status;
        private readonly string key_web_result;
        private readonly string key_item3;
        private readonly string key_item4;
        private readonly string key_item5;
        private readonly string key_item6;
        private readonly string key_item7;
        private readonly string key_item8;
        private readonly string key_item9;
        private readonly string key_item10;
        /// <summary>
        /// Raw text of the result file; read_web_result_file fills it and leaves it empty when no
        /// file was read.
        /// </summary>
        private string web_data;
        /// <summary>
        /// Internal fields that both constructors reset to empty strings and zero.
        /// </summary>
        internal string only_yjs;
        internal string only_yjsb;
        internal string only_ed;
        internal string only_edb;
        internal string only_yg;
        internal string only_ygb;
        internal int only_yjsText;
        internal int only_edText;
        internal int only_ygText;
        internal string web_result_text;

        /// <summary>
        /// Each show_calendar call replaces this, and the setter moves FormClosed to the new
        /// calendar.
        /// </summary>
        private EvviZo.FormCalendar frm_calendar
        {
            get
            {
                return _frm_calendar;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Unhooking first keeps a replaced calendar from disposing the newer one when it
                // closes, because the handler disposes whatever frm_calendar holds.
                if (_frm_calendar != null)
                {
                    _frm_calendar.FormClosed -= frm_calendar_FormClosed;
                }

                _frm_calendar = value;
                if (_frm_calendar != null)
                {
                    _frm_calendar.FormClosed += frm_calendar_FormClosed;
                }
            }
        }

        /// <summary>
        /// This constructor is used with policy data and the calling form. The other constructor
        /// takes a member row and leaves ds_ins null, so the handlers that use ds_ins need this
        /// one.
        /// </summary>
        internal DialogInsPf(ac.DataSet_SpecIns _data, PetRecord _frm_car, string _min_ins_date, string _max_ins_date, int _session_limit)
        {
            // Load and Shown are attached before InitializeComponent, so they are in place before
            // the form can be shown.
            Load += DialogInsPf_Load;
            Shown += DialogInsPf_Shown;
            // Fields are reset here rather than where they are declared; both constructors repeat
            // the same list, so a new field needs its default in both.
            ds_ins = default;
            is_registered = false;
            min_ins_date_text = "";
            initial_date_text1 = "";
            max_ins_date_text = "";
            initial_date_text2 = "";
            proc = new Process();
            web_connected = false;
            data_mem = null;
            // The default of 50 is used only by the row-based constructor; the other constructor
            // overwrites it with the value passed in.
            session_limit = 50;
            before_date_text = "";
            // Assigning null through the property runs the setter, which finds no calendar and
            // attaches nothing.
            frm_calendar = null;
            // The keys are readonly, which is why they are assigned here and nowhere later.
            key_web_status = Conversions.ToString(global::g.kk.awvn());
            key_web_result = Conversions.ToString(global::g.kk.awvo());
            key_item3 = Conversions.ToString(global::g.kk.awvp());
            key_item4 = Conversions.ToString(global::g.kk.awvq());
            key_item5 = Conversions.ToString(global::g.kk.awvr());
            key_item6 = Conversions.ToString(global::g.kk.aeeu());
            key_item7 = Conversions.ToString(global::g.kk.awvs());
            key_item8 = Conversions.ToString(global::g.kk.atyk());
            key_item9 = Conversions.ToString(global::g.kk.awvt());
            key_item10 = Conversions.ToString(global::g.kk.awvu());
            web_data = "";
            only_yjs = "";
            only_yjsb = "";
            only_ed = "";
            only_edb = "";
            only_yg = "";
            only_ygb = "";
            only_yjsText = 0;
            only_edText = 0;
            only_ygText = 0;
            web_result_text = "";

            // この呼び出しは Windows フォーム デザイナーで必要です。
            InitializeComponent();

            // ds_ins and the bounds are set after InitializeComponent, so any handler that fires
            // during InitializeComponent still sees them unset.
            ds_ins = _data;
            frm_car = _frm_car;
            // Conversions.ToDate throws if the text is not a date, so both coverage bounds must be
            // valid date strings.
            min_ins_date = Conversions.ToDate(_min_ins_date);
            max_ins_date = Conversions.ToDate(_max_ins_date);
            min_ins_date_text = _min_ins_date;
            // Both initial date texts take the minimum bound, not the maximum.
            initial_date_text1 = _min_ins_date;
            initial_date_text2 = _min_ins_date;
            max_ins_date_text = _max_ins_date;
            session_limit = _session_limit;
        }

        /// <summary>
        /// Builds the dialog from a member row; ds_ins and frm_car stay null and session_limit
        /// keeps its default of 50.
        /// </summary>
        internal DialogInsPf(DataRow _dataMem, string _min_ins_date, string _max_ins_date)
        {
            Load += DialogInsPf_Load;
            Shown += DialogInsPf_Shown;
            ds_ins = default;
            is_registered = false;
            min_ins_date_text = "";
            initial_date_text1 = "";
            max_ins_date_text = "";
            initial_date_text2 = "";
            proc = new Process();
            web_connected = false;
            data_mem = null;
            session_limit = 50;
            before_date_text = "";
            frm_calendar = null;
            key_web_status = Conversions.ToString(global::g.kk.awvn());
            key_web_result = Conversions.ToString(global::g.kk.awvo());
            key_item3 = Conversions.ToString(global::g.kk.awvp());
            key_item4 = Conversions.ToString(global::g.kk.awvq());
            key_item5 = Conversions.ToString(global::g.kk.awvr());
            key_item6 = Conversions.ToString(global::g.kk.aeeu());
            key_item7 = Conversions.ToString(global::g.kk.awvs());
            key_item8 = Conversions.ToString(global::g.kk.atyk());
            key_item9 = Conversions.ToString(global::g.kk.awvt());
            key_item10 = Conversions.ToString(global::g.kk.awvu());
            web_data = "";
            only_yjs = "";
            only_yjsb = "";
            only_ed = "";
            only_edb = "";
            only_yg = "";
            only_ygb = "";
            only_yjsText = 0;
            only_edText = 0;
            only_ygText = 0;
            web_result_text = "";

            // この呼び出しは Windows フォーム デザイナーで必要です。
            InitializeComponent();

            // The row is kept only in data_mem; no policy data set is built from it.
            data_mem = _dataMem;
            // The same rule as in the first constructor holds: both bound strings must parse as
            // dates.
            min_ins_date = Conversions.ToDate(_min_ins_date);
            max_ins_date = Conversions.ToDate(_max_ins_date);
            min_ins_date_text = _min_ins_date;
            initial_date_text1 = _min_ins_date;
            initial_date_text2 = _min_ins_date;
            max_ins_date_text = _max_ins_date;
        }
        /// <summary>
        /// True only for exactly ten characters that parse as a long, so a sign or surrounding
        /// spaces can pass the parse but still fail on length unless the total is ten.
        /// </summary>
        private bool is_ten_digits(string _str)
        {
            bool is_ten_digits_ret;
            // For example, "0123456789" passes both tests, "123456789" fails on length and
            // "12345-6789" fails the parse; a null argument is not checked, so callers must pass a
            // string.
            if ((_str.Length != 10))
            {
                is_ten_digits_ret = false;
            }
            else if ((long.TryParse(_str, out _) == false))
            {
                is_ten_digits_ret = false;
            }
            else
            {
                is_ten_digits_ret = true;
            }

            return is_ten_digits_ret;
        }


        /// <summary>
        /// Closing with Cancel reports not registered, while Close reports registered; the caller
        /// reads is_registered after the dialog closes.
        /// </summary>
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            is_registered = false;
            // The flag is set before Close, so it is already in place when the caller resumes.
            Close();
        }

        private void btn_close_Click(object sender, EventArgs e)
        {
            // Close also reports registered, even when no approval number was obtained.
            is_registered = true;
            Close();
        }


        /// <summary>
        /// Lets through only digits, backspace (8) and Enter. Typing a digit marks the approval
        /// number as entered by hand, and Enter is swallowed and replaced by the key string that
        /// abos gives.
        /// </summary>
        private void tbx_approval_no_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Non-short-circuit | is used on two char comparisons; for example 'a' (97) is above
            // '9' and enters the block, and backspace (8) enters it too but passes the inner test.
            if (((e.KeyChar < '0') | (e.KeyChar > '9')))
            {
                // This check must come before Handled is set, or backspace would be blocked too
                // and the user could not delete characters.
                if (((e.KeyChar != 8) && (e.KeyChar != '\r')))
                {
                    e.Handled = true;
                    return;
                }
            }

            TextBox tbx = (TextBox)sender;
            // Only a typed digit changes ds_ins.method, and backspace leaves it as it was.
            if ((e.KeyChar >= '0') & (e.KeyChar <= '9'))
            {
                // Every digit typed overwrites the method, even after set_web_failed has set it to
                // the yhw value.
                ds_ins.method = Conversions.ToString(global::g.kk.arzs());    // 入力方法は手入力
            }
            else if (e.KeyChar == '\r')
            {
                // Handled keeps the carriage return out of the text, and SendKeys then queues the
                // replacement keys to whichever control has focus.
                e.Handled = true;
                SendKeys.Send(Conversions.ToString(global::g.kk.abos()));
            }
        }

        /// <summary>
        /// check_date_input is reached only when check_common_input returns true, so the date
        /// checks never run on input the common check rejects.
        /// </summary>
        private void tbx_inpatient_date_TextChanged(object sender, EventArgs e)
        {
            // The message is cleared on every keystroke; only the two checks that follow may set
            // it again.
            lbl_msg_err.Text = "";
            if (!check_common_input())
            {
            }
            else if ((false == check_date_input()))
            {
            }
        }

        /// <summary>
        /// Same sequence as the inpatient box, so a change in either box reruns the same checks.
        /// </summary>
        private void tbx_discharge_date_TextChanged(object sender, EventArgs e)
        {
            lbl_msg_err.Text = "";
            if (!check_common_input())
            {
            }
            else if ((false == check_date_input()))
            {
            }
        }

        private void tbx_op_date_TextChanged(object sender, EventArgs e)
        {
            // Unlike the inpatient and discharge boxes, the operation date is checked only against
            // the coverage window, and its result goes to lbl_info_op rather than lbl_msg_err.
            lbl_msg_err.Text = "";
            // Only -1, 0 and 1 can come back, so every outcome sets lbl_info_op.
            switch (compare_with_ins_period(((TextBox)sender).Text))
            {
                // For example, with coverage starting 2020/04/01, an operation date of 2020/03/15
                // lands here and shows the awvg text.
                case -1:    // 保険開始日より前
                    {
                        lbl_info_op.Text = Conversions.ToString(global::g.kk.awvg());
                        break;
                    }

                case 0:     // 問題なし
                    {
                        lbl_info_op.Text = "";
                        break;
                    }

                case 1:     // 保険終了日より後
                    {
                        lbl_info_op.Text = Conversions.ToString(global::g.kk.awvh());
                        break;
                    }
            }
        }

        /// <summary>
        /// Only the bool result of validate_input is used, and the message it writes into err_msg
        /// is dropped, so code that needs the text must call validate_input itself.
        /// </summary>
        private bool is_input_valid()
        {
            string err_msg = "";
            bool rtn = validate_input(ref err_msg);
            return rtn;
        }

        private void tbx_outpatient_date_Enter(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            // Any date box that gains focus overwrites the shared value.
            before_date_text = tbx.Text;
        }

        /// <summary>
        /// Runs on Leave, not on Validating, so focus has already moved when a bad date is rolled
        /// back to the text saved on Enter.
        /// </summary>
        private void tbx_outpatient_date_Validating(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            // An empty box is accepted as it is and never rolled back, so a date can be cleared.
            if ((Operators.CompareString(tbx.Text, "", false) != 0))
            {
                // 有効な日付入力かチェック
                var dt = default(DateTime);
                // DateTime.TryParse uses the current culture, so which inputs count as dates
                // depends on the machine's regional settings.
                if (DateTime.TryParse(tbx.Text, out dt) == false)
                {
                    // The warning is joined from five pieces, with today's date inserted twice,
                    // once formatted with ydn and once with abgt.
                    string[] msgarray = { (string)global::g.kk.abmz(), DateTime.Now.ToString(Conversions.ToString(global::g.kk.ydn())), (string)global::g.kk.afua(), DateTime.Now.ToString(Conversions.ToString(global::g.kk.abgt())), (string)global::g.kk.abnc() };
                    // MessageBox.Show blocks until it is dismissed, and only then is the old text
                    // put back.
                    MessageBox.Show(string.Concat(msgarray), Conversions.ToString(global::g.kk.yxp()), MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    // before_date_text is shared by all four date boxes; this relies on Enter
                    // always running on the same box just before its Leave.
                    tbx.Text = before_date_text;
                }
                else
                {
                    // A valid entry is rewritten in the ydn format, so later parsing and
                    // comparisons see one format whatever the user typed.
                    tbx.Text = dt.ToString(Conversions.ToString(global::g.kk.ydn()));
                }
            }
        }

        private void tbx_inpatient_date_Enter(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            before_date_text = tbx.Text;
        }

        /// <summary>
        /// Same roll-back-or-reformat logic as the outpatient box; a change here has to be copied
        /// to the other three date boxes.
        /// </summary>
        private void tbx_inpatient_date_Validating(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            if ((Operators.CompareString(tbx.Text, "", false) != 0))
            {
                // 有効な日付入力かチェック
                var dt = default(DateTime);
                if (DateTime.TryParse(tbx.Text, out dt) == false)
                {
                    string[] msgarray = { (string)global::g.kk.abmz(), DateTime.Now.ToString(Conversions.ToString(global::g.kk.ydn())), (string)global::g.kk.afua(), DateTime.Now.ToString(Conversions.ToString(global::g.kk.abgt())), (string)global::g.kk.abnc() };
                    MessageBox.Show(string.Concat(msgarray), Conversions.ToString(global::g.kk.yxp()), MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    // Restoring the saved text fires TextChanged, so the checks run again on the
                    // old value.
                    tbx.Text = before_date_text;
                }
                else
                {
                    // Rewriting the text fires TextChanged, so check_common_input and
                    // check_date_input run again on the reformatted value.
                    tbx.Text = dt.ToString(Conversions.ToString(global::g.kk.ydn()));
                }
            }
        }

        private void tbx_discharge_date_Enter(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            before_date_text = tbx.Text;
        }

        /// <summary>
        /// Same Leave logic as the inpatient box, applied to the discharge date.
        /// </summary>
        private void tbx_discharge_date_Validating(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            if ((Operators.CompareString(tbx.Text, "", false) != 0))
            {
                // 有効な日付入力かチェック
                var dt = default(DateTime);
                if (DateTime.TryParse(tbx.Text, out dt) == false)
                {
                    string[] msgarray = { (string)global::g.kk.abmz(), DateTime.Now.ToString(Conversions.ToString(global::g.kk.ydn())), (string)global::g.kk.afua(), DateTime.Now.ToString(Conversions.ToString(global::g.kk.abgt())), (string)global::g.kk.abnc() };
                    MessageBox.Show(string.Concat(msgarray), Conversions.ToString(global::g.kk.yxp()), MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    // The restored text goes through the discharge box's TextChanged checks once
                    // more.
                    tbx.Text = before_date_text;
                }
                else
                {
                    tbx.Text = dt.ToString(Conversions.ToString(global::g.kk.ydn()));
                }
            }
        }

        private void tbx_op_date_Enter(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            before_date_text = tbx.Text;
        }

        /// <summary>
        /// Same Leave logic, but the TextChanged it triggers is the coverage comparison, not the
        /// common checks.
        /// </summary>
        private void tbx_op_date_Validating(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            if ((Operators.CompareString(tbx.Text, "", false) != 0))
            {
                // 有効な日付入力かチェック
                var dt = default(DateTime);
                if (DateTime.TryParse(tbx.Text, out dt) == false)
                {
                    string[] msgarray = { (string)global::g.kk.abmz(), DateTime.Now.ToString(Conversions.ToString(global::g.kk.ydn())), (string)global::g.kk.afua(), DateTime.Now.ToString(Conversions.ToString(global::g.kk.abgt())), (string)global::g.kk.abnc() };
                    MessageBox.Show(string.Concat(msgarray), Conversions.ToString(global::g.kk.yxp()), MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    tbx.Text = before_date_text;
                }
                else
                {
                    // The reformatted text fires tbx_op_date_TextChanged, so lbl_info_op is
                    // recomputed for the single-format date.
                    tbx.Text = dt.ToString(Conversions.ToString(global::g.kk.ydn()));
                }
            }
        }

        /// <summary>
        /// Opens the calendar just under the text box; if the current text is not a date it starts
        /// on today's date.
        /// </summary>
        private void show_calendar(TextBox tbx)
        {
            // Client point (-1, Height - 2) becomes screen coordinates, which puts the popup's
            // corner just left of the box and slightly above its bottom edge.
            Point pt = tbx.PointToScreen(new Point(-1, tbx.Height - 2));
            var dt = default(DateTime);
            // For example, an empty box or text such as "abc" opens the calendar on today.
            if (DateTime.TryParse(tbx.Text, out dt) == false)
            {
                dt = DateTime.Today;
            }

            // The box is passed by ref, so the calendar can write the chosen date straight into
            // it, and that fires TextChanged and its checks.
            frm_calendar = new EvviZo.FormCalendar(pt, ref tbx, dt);
            // Show(this) makes the dialog the owner, so the calendar stays above it and is closed
            // along with it.
            frm_calendar.Show(this);
            Cursor = Cursors.Default;
        }

        /// <summary>
        /// Asks for confirmation before requesting again only when ds_ins already holds an approval
        /// number dated today with the same method; any other case requests at once.
        /// </summary>
        private void confirm_and_request_approval()
        {
            // Taking Split(' ')[0] on an empty approval_dtime gives "", which the first test
            // treats as "no earlier approval" and so skips the prompt.
            string min_ins_day = (string)ds_ins.approval_dtime.Split(' ')[0];

            // 前回認証日が本日
            if (((min_ins_day.Equals("") == false) && min_ins_day.Equals((string)DateAndTime.Today.ToString(Conversions.ToString(global::g.kk.ydn()))) && (ds_ins.method.Equals((string)global::g.kk.yhw()) == true) && ((ds_ins.approval_no.Equals("") == false))))
            {
                // Index [1] exists only when approval_dtime contains a space; the checks above
                // pass only for a value that set_web_failed or a request has stamped.
                string min_ins_time = (string)ds_ins.approval_dtime.Split(' ')[1];
                // The time part needs at least one ':', because hhmmss[1] is read as the minute.
                string[] hhmmss = min_ins_time.Split(':');
                // For example, a stamp whose time is 09:15:30 supplies 09 and 15, placed between
                // the fixed pieces from awuz, auqr and awva.
                string[] k = { Conversions.ToString(global::g.kk.awuz()), hhmmss[0], Conversions.ToString(global::g.kk.auqr()), hhmmss[1], Conversions.ToString(global::g.kk.awva()) };
                string s = string.Concat(k);
                // The default button is No, so pressing Enter on the prompt does not send a
                // duplicate request.
                DialogResult res = MessageBox.Show(s, (string)global::g.kk.awvb(), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2);

                // Choosing No leaves ds_ins and the account form as they were.
                if (res == DialogResult.Yes)
                {
                    // The request comes first, then the account update, then the refresh, so the
                    // account form and the display both see ds_ins after the request.
                    request_approval();
                    update_account_form();
                    refresh_display();
                }
            }
            else
            {
                // For example, an approval stamped yesterday, or today's stamp with an empty
                // approval_no, comes here without a prompt.
                request_approval();
                update_account_form();
                refresh_display();
            }
        }

        /// <summary>
        /// The calendar is shown modeless, so it is disposed here when it closes; the property
        /// setter unhooks this handler when frm_calendar is replaced.
        /// </summary>
        private void frm_calendar_FormClosed(object sender, FormClosedEventArgs e)
        {
            frm_calendar.Dispose();
        }

        private void lbl_url_pf_Click(object sender, EventArgs e)
        {
            // Starts the fixed string from awvc, while the other link label uses its own text.
            Process.Start((string)global::g.kk.awvc());
        }

        private void lbl_url_yahoo_Click(object sender, EventArgs e)
        {
            // The label text is the target, so changing the label changes what a click opens.
            Process.Start(lbl_url_yahoo.Text);
        }

        private void update_account_form()
        {
            // Reaches the account form through the MDI parent's childFormAccount, which must exist
            // when this runs.
            global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormAccount.SetSpecInsurance(ds_ins);
        }

        /// <summary>
        /// Returns -1 before the coverage start, 1 after the coverage end and 0 inside it; text
        /// that is not a date also returns 0, so a blank field shows no warning.
        /// </summary>
        private int compare_with_ins_period(string input_date)
        {
            // The result stays 0 unless one of the two bound tests below changes it.
            int rtn = 0;
            var result_date = default(DateTime);

            // 有効な日付
            if (DateTime.TryParse(input_date, out result_date) == true)
            {
                // The comparison counts whole days, so a time part has no effect. For example,
                // with a start of 2020/04/01, an input of 2020/03/31 gives -1 and an input of
                // 2020/04/01 gives 0.
                if (DateAndTime.DateDiff(DateInterval.Day, min_ins_date, result_date, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0)
                {
                    rtn = -1;
                }
                else if (DateAndTime.DateDiff(DateInterval.Day, result_date, max_ins_date, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0)
                {
                    rtn = 1;
                }
                else
                {
                    rtn = 0;
                }
            }
            else
            {
                rtn = 0;
            }

            return rtn;
        }

        /// <summary>
        /// Runs once on the first idle tick after the lookup and unhooks itself first, so a later
        /// idle event cannot read the result file a second time.
        /// </summary>
        private void on_idle_check_web(object sender, EventArgs e)
        {
            Application.Idle -= on_idle_check_web;
            try
            {
                // The form is enabled, focused and given the default cursor before the file is
                // read, so this happens even if a later step throws.
                Enabled = true;
                Focus();
                Cursor = Cursors.Default;
                // The result file is deleted as soon as it is read, so this handler sees one
                // lookup's output at most once and a stale file cannot be reused.
                read_web_result_file();
                // A status other than the expected value is treated as a failed connection and
                // switches the dialog to manual entry through set_web_failed.
                string web = global::w.EtcFunction.GetResultValue(web_data, key_web_status);
                // Status and result are both compared with the adtb value; a matching status with
                // a non-matching result goes to show_web_error, and a non-matching status goes to
                // set_web_failed.
                if ((Operators.CompareString(web, (string)global::g.kk.adtb(), false) == 0))
                {
                    // The result key is read only after the status check has passed.
                    string WebResult = global::w.EtcFunction.GetResultValue(web_data, key_web_result);
                    if ((Operators.CompareString(WebResult, (string)global::g.kk.adtb(), false) == 0))
                    {
                        show_web_data();
                        // update_web_display also runs again after the branch, so on success it
                        // runs twice; both calls come after the data is shown.
                        update_web_display();
                    }
                    else
                    {
                        show_web_error();
                    }
                }
                else
                {
                    web_connected = false;
                    set_web_failed();
                }

                // This runs on each path that gets this far, including after set_web_failed and
                // show_web_error.
                update_web_display();
                // Activate brings the dialog back to the front once the result has been handled.
                Activate();
            }
            catch (Exception ex)
            {
                // Exceptions are recorded and cleared through ProjectData and then dropped, so the
                // Idle handler never throws into the message loop.
                ProjectData.SetProjectError(ex);
                var ex2 = ex;
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// web_data is cleared first, so a missing file or a read error leaves it empty and the
        /// status lookup that follows cannot match the success value.
        /// </summary>
        private void read_web_result_file()
        {
            web_data = "";
            try
            {
                // The folder is built from the executable's location, not the working directory,
                // so it does not depend on where the program was started.
                string directryPath = (string)(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + (string)global::g.kk.xpx());    // フォルダパス
                string filePath = (string)(directryPath + ac.r);
                // When no file exists, web_data stays empty and nothing is deleted.
                if (File.Exists(filePath))
                {
                    // The reader is disposed before File.Delete, because the file cannot be
                    // deleted while this handle still has it open.
                    var sr = new StreamReader(filePath, Encoding.GetEncoding(Conversions.ToString(global::g.kk.zzp())));    // ファイルオープン
                    try
                    {
                        // The whole file is read at once using the zzp encoding, and
                        // GetResultValue later searches that text by key.
                        web_data = sr.ReadToEnd();
                    }
                    finally
                    {
                        if (sr is object)
                        {
                            sr.Dispose();
                        }
                    }

                    // If Delete throws, web_data keeps the text already read, because the catch
                    // below does not clear it.
                    File.Delete(filePath);
                }
            }
            catch (Exception ex)
            {
                // Errors are swallowed, so callers cannot tell a missing file from a failed read.
                ProjectData.SetProjectError(ex);
                var ex2 = ex;
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Marks the claim as manual entry with no approval number and stamps the current time,
        /// then pushes ds_ins to the account form so both views agree.
        /// </summary>
        private void set_web_failed()
        {
            // Clears both the local flag and ds_ins.web_result, so the form and the shared data
            // agree that the check failed.
            web_connected = false;
            ds_ins.web_result = false;
            // With approval_no cleared on the next line, confirm_and_request_approval skips its
            // prompt until an approval number is stored again.
            ds_ins.method = (string)global::g.kk.yhw();
            ds_ins.approval_no = "";
            // This timestamp is later split on a space and then on ':' in
            // confirm_and_request_approval, so its format must keep the date, a space, then hh:mm.
            ds_ins.approval_dtime = DateAndTime.Now.ToString(Conversions.ToString(global::g.kk.alii()));
            // The message texts are replaced, and the caption and both link labels are made
            // visible.
            lbl_msg1.Text = (string)global::g.kk.awtj();
            lbl_msg2.Text = (string)global::g.kk.awtk();
            lbl_msg2.Visible = true;
            lbl_msg2_cap.Visible = true;
            lbl_url_pf.Visible = true;
            lbl_url_yahoo.Visible = true;
            // Only when ClinicSettings.xks() is true are the test_worker and test_model fields on
            // EtcFunction overwritten.
            if (ClinicSettings.xks())
            {
                global::w.EtcFunction.test_worker = (string)global::g.kk.awtl();
                global::w.EtcFunction.test_model = (string)global::g.kk.awtm();
            }

            // The account update runs last, after ds_ins holds every change above, so the account
            // form gets the final state.
            update_account_form();
        }
    }
}
