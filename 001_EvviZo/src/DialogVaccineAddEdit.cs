/*
 * A Windows Forms dialog for adding or editing a vaccination entry. It also records follow-up
 * check scores and antibody values, each on its own tab or panel. The control properties re-wire
 * their event handlers whenever a control instance is assigned. Two highlight trackers each keep
 * exactly one clickable label marked at a time. Result labels get their text and background colour
 * from rows looked up in form-held DataTables. Antibody text boxes are validated when focus leaves
 * them, and tab switching is blocked while the consult-date flag is set.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Calender;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    [DesignerGenerated]
    public partial class DialogVaccineAddEdit : Form
    {
        /// <summary>
        /// Display modes held in _jDispMode. Values are fixed explicitly at 0, 1 and 2, so
        /// converting to or from an int stays stable if members are reordered.
        /// </summary>
        public enum DispMode
        {
            Both = 0,
            Vac = 1,
            VacChk = 2
        }

        /// <summary>
        /// Public fields from here down can be read or set directly by code outside the form,
        /// without going through a property.
        /// </summary>
        public int vac_id;

        private IContainer components;

        private global::w.PetRecord _jHelper;

        internal string m_param_text;

        private string[] _jTexts;

        public bool m_is_registered;

        public bool is_edited;

        public string vac_date;

        public string vac_type_name;

        public string vac_name;

        public string vac_date_next;

        public string vac_lotno1;

        public string vac_no1;

        public string vac_lotno2;

        public string vac_no2;

        private System.Data.DataTable _iTable;

        private int _iPetKey;

        private readonly string _jMyFormName;

        private bool _jIsFirstDateChange;

        private bool _jIsLoadForm;

        private System.Data.DataRow _jSelrow;

        /// <summary>
        /// Lookup table read by SetVacTableResultLabel. It must be loaded before that method runs,
        /// or the Select call fails on a null reference.
        /// </summary>
        private System.Data.DataTable _jVacTable;

        private DispMode _jDispMode;

        /// <summary>
        /// While true, C1DockingTab1_SelectedIndexChanging cancels every tab switch, so the user
        /// stays on the current tab.
        /// </summary>
        private bool _jIsVacChkConsultDateSetting;

        internal string m_param_key;

        private System.Data.DataTable _kEnvDt;

        /// <summary>
        /// Row source for SetScoreResultLabel. The low, middle and high band rows for each stage
        /// are all read from this one table.
        /// </summary>
        private System.Data.DataTable _kLessFromDt;

        private System.Data.DataTable _kLessToDt;

        /// <summary>
        /// The one label currently highlighted by SetSelectedLabel. It is null when nothing is
        /// highlighted.
        /// </summary>
        private LabelEx _kSelLabel;

        private string _kLabelExValue;

        private string _kLabelExOtherLabel;

        public string m_consult_date;

        /// <summary>
        /// The highlight tracker for period labels. It is separate from _kSelLabel, so a period
        /// highlight and a selected-label highlight can both be shown at once.
        /// </summary>
        private LabelEx _kPeriodLabel;

        private string _k_SelPeriodlblExValue;

        private Dictionary<int, int> _kStage2ValueDict;

        internal int m_param_value;

        internal bool m_param_flag;

        /// <summary>
        /// Setter pattern shared by every event-bearing control property below. It detaches the
        /// handler from the old instance, stores the new one, then attaches to it. Reassigning a
        /// control therefore never leaves a stale subscription on the old object or a double one on
        /// the new. The Synchronized attribute locks the form instance for the length of the swap.
        /// </summary>
        internal Peaks_Calendar7 pkscal
        {
            get { return _pkscal; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // One delegate is built and used for both the removal and the addition. Delegates
                // compare equal by target and method, so the -= on the old instance matches the
                // earlier +=.
                Peaks_Calendar7.DateChangedEventHandler handler = pkscal_DateChanged;
                // The control is null before the designer first assigns it, so there is nothing to
                // detach on the first set.
                if (_pkscal != null)
                {
                    _pkscal.DateChanged -= handler;
                }
                _pkscal = value;
                // Assigning null is allowed. It just unhooks the handler from the previous
                // calendar.
                if (_pkscal != null)
                {
                    _pkscal.DateChanged += handler;
                }
            }
        }

        private Peaks_Calendar7 _pkscal;

        internal LabelEx LabelEx1;

        internal LabelEx lbl_vacdate_last;

        internal Panel Panel1;

        internal LabelEx LabelEx7;

        internal LabelEx lbl_vacname_secondlast;

        internal LabelEx lbl_vacname_last;

        internal LabelEx lbl_vacdate_secondlast;

        internal LabelEx LabelEx3;

        internal LabelEx LabelEx2;

        internal LabelEx LabelEx8;

        internal LabelEx lbl_vacdate_next_secondlast;

        internal LabelEx lbl_vacdate_next_last;

        internal System.Windows.Forms.Label Label3;

        internal System.Windows.Forms.Label Label1;

        internal System.Windows.Forms.Label Label2;

        /// <summary>
        /// Changing the type selection fires cbbx_vactype_SelectedIndexChanged, and this wiring
        /// follows whichever ComboBox instance is assigned here.
        /// </summary>
        internal System.Windows.Forms.ComboBox cbbx_vactype
        {
            get { return _cbbx_vactype; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = cbbx_vactype_SelectedIndexChanged;
                if (_cbbx_vactype != null)
                {
                    _cbbx_vactype.SelectedIndexChanged -= handler;
                }
                _cbbx_vactype = value;
                if (_cbbx_vactype != null)
                {
                    _cbbx_vactype.SelectedIndexChanged += handler;
                }
            }
        }

        private System.Windows.Forms.ComboBox _cbbx_vactype;

        /// <summary>
        /// The name combo has seven handlers for key, text, drop-down, selection and focus events.
        /// All seven are moved together, so a new instance behaves like the old one.
        /// </summary>
        internal System.Windows.Forms.ComboBox cbbx_vacname
        {
            get { return _cbbx_vacname; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyEventHandler handler = cbbx_vacname_KeyDown;
                EventHandler eventHandler = cbbx_vacname_TextChanged;
                EventHandler eventHandler2 = cbbx_vacname_DropDownClosed;
                EventHandler eventHandler3 = cbbx_vacname_DropDown;
                EventHandler eventHandler4 = cbbx_vacname_SelectedIndexChanged;
                EventHandler eventHandler5 = cbbx_vacname_Leave;
                EventHandler eventHandler6 = cbbx_vacname_Enter;
                // Each -= pairs with the += below on the same delegate variable. Adding an event
                // means adding a line to both blocks.
                if (_cbbx_vacname != null)
                {
                    _cbbx_vacname.KeyDown -= handler;
                    _cbbx_vacname.TextChanged -= eventHandler;
                    _cbbx_vacname.DropDownClosed -= eventHandler2;
                    _cbbx_vacname.DropDown -= eventHandler3;
                    _cbbx_vacname.SelectedIndexChanged -= eventHandler4;
                    _cbbx_vacname.Leave -= eventHandler5;
                    _cbbx_vacname.Enter -= eventHandler6;
                }
                _cbbx_vacname = value;
                if (_cbbx_vacname != null)
                {
                    _cbbx_vacname.KeyDown += handler;
                    _cbbx_vacname.TextChanged += eventHandler;
                    _cbbx_vacname.DropDownClosed += eventHandler2;
                    _cbbx_vacname.DropDown += eventHandler3;
                    _cbbx_vacname.SelectedIndexChanged += eventHandler4;
                    _cbbx_vacname.Leave += eventHandler5;
                    _cbbx_vacname.Enter += eventHandler6;
                }
            }
        }

        private System.Windows.Forms.ComboBox _cbbx_vacname;

        internal System.Windows.Forms.Label Label5;

        internal System.Windows.Forms.Label Label6;

        internal System.Windows.Forms.Label Label7;

        internal System.Windows.Forms.Label Label8;

        internal TextBox tbx_lotno1;

        internal TextBox tbx_lotno2;

        internal TextBox tbx_no1;

        internal TextBox tbx_no2;

        /// <summary>
        /// The add and edit buttons each run their own Click handler. Which of them is shown is not
        /// set in this part of the class.
        /// </summary>
        internal Button btn_add
        {
            get { return _btn_add; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = btn_add_Click;
                if (_btn_add != null)
                {
                    _btn_add.Click -= handler;
                }
                _btn_add = value;
                if (_btn_add != null)
                {
                    _btn_add.Click += handler;
                }
            }
        }

        private Button _btn_add;

        internal Button btn_cancel
        {
            get { return _btn_cancel; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = btn_cancel_Click;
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

        private Button _btn_cancel;

        /// <summary>
        /// The next-date box reacts only to focus entering and leaving. Typing alone triggers
        /// nothing until focus moves.
        /// </summary>
        internal TextBox tbx_vacdate_next
        {
            get { return _tbx_vacdate_next; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = tbx_vacdate_next_Leave;
                EventHandler eventHandler = tbx_vacdate_next_Enter;
                if (_tbx_vacdate_next != null)
                {
                    _tbx_vacdate_next.Leave -= handler;
                    _tbx_vacdate_next.Enter -= eventHandler;
                }
                _tbx_vacdate_next = value;
                if (_tbx_vacdate_next != null)
                {
                    _tbx_vacdate_next.Leave += handler;
                    _tbx_vacdate_next.Enter += eventHandler;
                }
            }
        }

        private TextBox _tbx_vacdate_next;

        internal System.Windows.Forms.Label lbl_vac_date;

        internal System.Windows.Forms.Label Label4;

        internal Button btn_edit
        {
            get { return _btn_edit; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = btn_edit_Click;
                if (_btn_edit != null)
                {
                    _btn_edit.Click -= handler;
                }
                _btn_edit = value;
                if (_btn_edit != null)
                {
                    _btn_edit.Click += handler;
                }
            }
        }

        private Button _btn_edit;

        /// <summary>
        /// The lbl_jump_* labels, from three weeks to three years, are clickable LabelEx controls,
        /// each with its own Click handler. The _vacchk set further down has a separate handler for
        /// each label.
        /// </summary>
        internal LabelEx lbl_jump_3week
        {
            get { return _lbl_jump_3week; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_3week_Click;
                if (_lbl_jump_3week != null)
                {
                    _lbl_jump_3week.Click -= handler;
                }
                _lbl_jump_3week = value;
                if (_lbl_jump_3week != null)
                {
                    _lbl_jump_3week.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_3week;

        internal LabelEx lbl_jump_1month
        {
            get { return _lbl_jump_1month; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_1month_Click;
                if (_lbl_jump_1month != null)
                {
                    _lbl_jump_1month.Click -= handler;
                }
                _lbl_jump_1month = value;
                if (_lbl_jump_1month != null)
                {
                    _lbl_jump_1month.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_1month;

        internal LabelEx lbl_jump_3month
        {
            get { return _lbl_jump_3month; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_3month_Click;
                if (_lbl_jump_3month != null)
                {
                    _lbl_jump_3month.Click -= handler;
                }
                _lbl_jump_3month = value;
                if (_lbl_jump_3month != null)
                {
                    _lbl_jump_3month.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_3month;

        internal LabelEx lbl_jump_6month
        {
            get { return _lbl_jump_6month; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_6month_Click;
                if (_lbl_jump_6month != null)
                {
                    _lbl_jump_6month.Click -= handler;
                }
                _lbl_jump_6month = value;
                if (_lbl_jump_6month != null)
                {
                    _lbl_jump_6month.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_6month;

        internal LabelEx lbl_jump_1year
        {
            get { return _lbl_jump_1year; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_1year_Click;
                if (_lbl_jump_1year != null)
                {
                    _lbl_jump_1year.Click -= handler;
                }
                _lbl_jump_1year = value;
                if (_lbl_jump_1year != null)
                {
                    _lbl_jump_1year.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_1year;

        internal LabelEx lbl_jump_3year
        {
            get { return _lbl_jump_3year; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_3year_Click;
                if (_lbl_jump_3year != null)
                {
                    _lbl_jump_3year.Click -= handler;
                }
                _lbl_jump_3year = value;
                if (_lbl_jump_3year != null)
                {
                    _lbl_jump_3year.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_3year;

        /// <summary>
        /// Wires btn_set_consult_date_Click to whichever button instance is assigned.
        /// </summary>
        internal Button btn_set_consult_date
        {
            get { return _btn_set_consult_date; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = btn_set_consult_date_Click;
                if (_btn_set_consult_date != null)
                {
                    _btn_set_consult_date.Click -= handler;
                }
                _btn_set_consult_date = value;
                if (_btn_set_consult_date != null)
                {
                    _btn_set_consult_date.Click += handler;
                }
            }
        }

        private Button _btn_set_consult_date;

        internal System.Windows.Forms.Label lbl_consulte_date;

        internal Panel pnl_vac;

        internal Panel pnl_btns;

        internal System.Windows.Forms.Label Label9;

        internal Panel pnl_abt;

        /// <summary>
        /// Same jump-label wiring as the vaccine set, but bound to the _vacchk handlers. The two
        /// sets can therefore act on different date fields.
        /// </summary>
        internal LabelEx lbl_jump_3year_vacchk
        {
            get { return _lbl_jump_3year_vacchk; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_3year_vacchk_Click;
                if (_lbl_jump_3year_vacchk != null)
                {
                    _lbl_jump_3year_vacchk.Click -= handler;
                }
                _lbl_jump_3year_vacchk = value;
                if (_lbl_jump_3year_vacchk != null)
                {
                    _lbl_jump_3year_vacchk.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_3year_vacchk;

        internal LabelEx lbl_jump_1year_vacchk
        {
            get { return _lbl_jump_1year_vacchk; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_1year_vacchk_Click;
                if (_lbl_jump_1year_vacchk != null)
                {
                    _lbl_jump_1year_vacchk.Click -= handler;
                }
                _lbl_jump_1year_vacchk = value;
                if (_lbl_jump_1year_vacchk != null)
                {
                    _lbl_jump_1year_vacchk.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_1year_vacchk;

        internal LabelEx lbl_jump_6month_vacchk
        {
            get { return _lbl_jump_6month_vacchk; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_6month_vacchk_Click;
                if (_lbl_jump_6month_vacchk != null)
                {
                    _lbl_jump_6month_vacchk.Click -= handler;
                }
                _lbl_jump_6month_vacchk = value;
                if (_lbl_jump_6month_vacchk != null)
                {
                    _lbl_jump_6month_vacchk.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_6month_vacchk;

        internal LabelEx lbl_jump_3month_vacchk
        {
            get { return _lbl_jump_3month_vacchk; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_3month_vacchk_Click;
                if (_lbl_jump_3month_vacchk != null)
                {
                    _lbl_jump_3month_vacchk.Click -= handler;
                }
                _lbl_jump_3month_vacchk = value;
                if (_lbl_jump_3month_vacchk != null)
                {
                    _lbl_jump_3month_vacchk.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_3month_vacchk;

        internal LabelEx lbl_jump_1month_vacchk
        {
            get { return _lbl_jump_1month_vacchk; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_1month_vacchk_Click;
                if (_lbl_jump_1month_vacchk != null)
                {
                    _lbl_jump_1month_vacchk.Click -= handler;
                }
                _lbl_jump_1month_vacchk = value;
                if (_lbl_jump_1month_vacchk != null)
                {
                    _lbl_jump_1month_vacchk.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_1month_vacchk;

        internal LabelEx lbl_jump_3week_vacchk
        {
            get { return _lbl_jump_3week_vacchk; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_3week_vacchk_Click;
                if (_lbl_jump_3week_vacchk != null)
                {
                    _lbl_jump_3week_vacchk.Click -= handler;
                }
                _lbl_jump_3week_vacchk = value;
                if (_lbl_jump_3week_vacchk != null)
                {
                    _lbl_jump_3week_vacchk.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_3week_vacchk;

        /// <summary>
        /// Counterpart of tbx_vacdate_next for the check panel, with its own Enter and Leave
        /// handlers.
        /// </summary>
        internal TextBox tbx_vacchk_date_next
        {
            get { return _tbx_vacchk_date_next; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = tbx_vacchk_date_next_Leave;
                EventHandler eventHandler = tbx_vacchk_date_next_Enter;
                if (_tbx_vacchk_date_next != null)
                {
                    _tbx_vacchk_date_next.Leave -= handler;
                    _tbx_vacchk_date_next.Enter -= eventHandler;
                }
                _tbx_vacchk_date_next = value;
                if (_tbx_vacchk_date_next != null)
                {
                    _tbx_vacchk_date_next.Leave += handler;
                    _tbx_vacchk_date_next.Enter += eventHandler;
                }
            }
        }

        private TextBox _tbx_vacchk_date_next;

        /// <summary>
        /// A second calendar with its own DateChanged handler, so date picks on the two calendars
        /// are handled separately.
        /// </summary>
        internal Peaks_Calendar7 pkscal_vacchk
        {
            get { return _pkscal_vacchk; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                Peaks_Calendar7.DateChangedEventHandler handler = pkscal_vacchk_DateChanged;
                if (_pkscal_vacchk != null)
                {
                    _pkscal_vacchk.DateChanged -= handler;
                }
                _pkscal_vacchk = value;
                if (_pkscal_vacchk != null)
                {
                    _pkscal_vacchk.DateChanged += handler;
                }
            }
        }

        private Peaks_Calendar7 _pkscal_vacchk;

        internal System.Windows.Forms.Label Label20;

        internal System.Windows.Forms.Label Label19;

        internal Panel pnl_vacchk_result;

        /// <summary>
        /// Each of the three score combos has its own SelectedIndexChanged handler.
        /// </summary>
        internal System.Windows.Forms.ComboBox cbbx_vacchk_score3
        {
            get { return _cbbx_vacchk_score3; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = cbbx_vacchk_score3_SelectedIndexChanged;
                if (_cbbx_vacchk_score3 != null)
                {
                    _cbbx_vacchk_score3.SelectedIndexChanged -= handler;
                }
                _cbbx_vacchk_score3 = value;
                if (_cbbx_vacchk_score3 != null)
                {
                    _cbbx_vacchk_score3.SelectedIndexChanged += handler;
                }
            }
        }

        private System.Windows.Forms.ComboBox _cbbx_vacchk_score3;

        internal System.Windows.Forms.ComboBox cbbx_vacchk_score2
        {
            get { return _cbbx_vacchk_score2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = cbbx_vacchk_score2_SelectedIndexChanged;
                if (_cbbx_vacchk_score2 != null)
                {
                    _cbbx_vacchk_score2.SelectedIndexChanged -= handler;
                }
                _cbbx_vacchk_score2 = value;
                if (_cbbx_vacchk_score2 != null)
                {
                    _cbbx_vacchk_score2.SelectedIndexChanged += handler;
                }
            }
        }

        private System.Windows.Forms.ComboBox _cbbx_vacchk_score2;

        internal System.Windows.Forms.ComboBox cbbx_vacchk_score1
        {
            get { return _cbbx_vacchk_score1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = cbbx_vacchk_score1_SelectedIndexChanged;
                if (_cbbx_vacchk_score1 != null)
                {
                    _cbbx_vacchk_score1.SelectedIndexChanged -= handler;
                }
                _cbbx_vacchk_score1 = value;
                if (_cbbx_vacchk_score1 != null)
                {
                    _cbbx_vacchk_score1.SelectedIndexChanged += handler;
                }
            }
        }

        private System.Windows.Forms.ComboBox _cbbx_vacchk_score1;

        internal System.Windows.Forms.Label Label22;

        internal System.Windows.Forms.Label Label23;

        internal System.Windows.Forms.Label Label21;

        internal System.Windows.Forms.Label lbl_vacchk_result3;

        internal System.Windows.Forms.Label lbl_vacchk_result2;

        internal System.Windows.Forms.Label lbl_vacchk_result1;

        internal System.Windows.Forms.Label lbl_vacchk_name1;

        internal System.Windows.Forms.Label lbl_vacchk_name3;

        internal System.Windows.Forms.Label lbl_vacchk_name2;

        internal System.Windows.Forms.Label Label12;

        internal System.Windows.Forms.Label Label11;

        internal System.Windows.Forms.Label lbl_vacchk_date;

        internal System.Windows.Forms.Label Label10;

        /// <summary>
        /// Two events are wired. SelectedIndexChanging fires before the switch and can cancel it;
        /// SelectedTabChanged fires after a switch has gone through.
        /// </summary>
        internal C1.Win.C1Command.C1DockingTab C1DockingTab1
        {
            get { return _C1DockingTab1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = C1DockingTab1_SelectedTabChanged;
                C1.Win.C1Command.SelectedIndexChangingEventHandler eventHandler = C1DockingTab1_SelectedIndexChanging;
                if (_C1DockingTab1 != null)
                {
                    _C1DockingTab1.SelectedTabChanged -= handler;
                    _C1DockingTab1.SelectedIndexChanging -= eventHandler;
                }
                _C1DockingTab1 = value;
                if (_C1DockingTab1 != null)
                {
                    _C1DockingTab1.SelectedTabChanged += handler;
                    _C1DockingTab1.SelectedIndexChanging += eventHandler;
                }
            }
        }

        private C1.Win.C1Command.C1DockingTab _C1DockingTab1;

        internal C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1;

        internal C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2;

        internal System.Windows.Forms.Label lbl_DEBUG;

        internal Panel Panel2;

        /// <summary>
        /// The two radio buttons each have their own CheckedChanged handler. That event fires both
        /// when a button becomes checked and when it becomes unchecked.
        /// </summary>
        internal System.Windows.Forms.RadioButton rbtn_vacchk
        {
            get { return _rbtn_vacchk; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = rbtn_vacchk_CheckedChanged;
                if (_rbtn_vacchk != null)
                {
                    _rbtn_vacchk.CheckedChanged -= handler;
                }
                _rbtn_vacchk = value;
                if (_rbtn_vacchk != null)
                {
                    _rbtn_vacchk.CheckedChanged += handler;
                }
            }
        }

        private System.Windows.Forms.RadioButton _rbtn_vacchk;

        internal System.Windows.Forms.RadioButton rbtn_abt
        {
            get { return _rbtn_abt; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = rbtn_abt_CheckedChanged;
                if (_rbtn_abt != null)
                {
                    _rbtn_abt.CheckedChanged -= handler;
                }
                _rbtn_abt = value;
                if (_rbtn_abt != null)
                {
                    _rbtn_abt.CheckedChanged += handler;
                }
            }
        }

        private System.Windows.Forms.RadioButton _rbtn_abt;

        internal Panel pnl_abt_result;

        internal System.Windows.Forms.Label lbl_abt_name3;

        internal System.Windows.Forms.Label lbl_abt_name2;

        internal System.Windows.Forms.Label lbl_abt_name1;

        internal System.Windows.Forms.Label Label13;

        internal System.Windows.Forms.Label Label15;

        internal System.Windows.Forms.Label Label24;

        /// <summary>
        /// All three antibody value boxes share one Leave handler and one TextChanged handler. The
        /// handlers work out which box fired from the sender argument.
        /// </summary>
        internal TextBox tbx_abt_result_val3
        {
            get { return _tbx_abt_result_val3; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = tbx_abt_result_val_Leave;
                EventHandler eventHandler = tbx_abt_result_val_TextChanged;
                if (_tbx_abt_result_val3 != null)
                {
                    _tbx_abt_result_val3.Leave -= handler;
                    _tbx_abt_result_val3.TextChanged -= eventHandler;
                }
                _tbx_abt_result_val3 = value;
                if (_tbx_abt_result_val3 != null)
                {
                    _tbx_abt_result_val3.Leave += handler;
                    _tbx_abt_result_val3.TextChanged += eventHandler;
                }
            }
        }

        private TextBox _tbx_abt_result_val3;

        internal TextBox tbx_abt_result_val2
        {
            get { return _tbx_abt_result_val2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = tbx_abt_result_val_Leave;
                EventHandler eventHandler = tbx_abt_result_val_TextChanged;
                if (_tbx_abt_result_val2 != null)
                {
                    _tbx_abt_result_val2.Leave -= handler;
                    _tbx_abt_result_val2.TextChanged -= eventHandler;
                }
                _tbx_abt_result_val2 = value;
                if (_tbx_abt_result_val2 != null)
                {
                    _tbx_abt_result_val2.Leave += handler;
                    _tbx_abt_result_val2.TextChanged += eventHandler;
                }
            }
        }

        private TextBox _tbx_abt_result_val2;

        internal TextBox tbx_abt_result_val1
        {
            get { return _tbx_abt_result_val1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = tbx_abt_result_val_Leave;
                EventHandler eventHandler = tbx_abt_result_val_TextChanged;
                if (_tbx_abt_result_val1 != null)
                {
                    _tbx_abt_result_val1.Leave -= handler;
                    _tbx_abt_result_val1.TextChanged -= eventHandler;
                }
                _tbx_abt_result_val1 = value;
                if (_tbx_abt_result_val1 != null)
                {
                    _tbx_abt_result_val1.Leave += handler;
                    _tbx_abt_result_val1.TextChanged += eventHandler;
                }
            }
        }

        private TextBox _tbx_abt_result_val1;

        internal System.Windows.Forms.Label Label26;

        internal System.Windows.Forms.Label lbl_abt_result3;

        internal System.Windows.Forms.Label lbl_abt_result2;

        internal System.Windows.Forms.Label lbl_abt_result1;

        internal System.Windows.Forms.Label Label31;

        internal System.Windows.Forms.Label Label30;

        internal Panel pnl_adt1;

        internal Panel pnl_adt2;

        internal Panel pnl_adt3;

        internal Panel pnl_vacchk1;

        internal Panel pnl_vacchk2;

        internal Panel pnl_vacchk3;

        internal System.Windows.Forms.Label lbl_abt_info;

        /// <summary>
        /// lbl_jump_2year exists only in the vaccine set. The _vacchk set shown has no two-year
        /// label.
        /// </summary>
        internal LabelEx lbl_jump_2year
        {
            get { return _lbl_jump_2year; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = lbl_jump_2year_Click;
                if (_lbl_jump_2year != null)
                {
                    _lbl_jump_2year.Click -= handler;
                }
                _lbl_jump_2year = value;
                if (_lbl_jump_2year != null)
                {
                    _lbl_jump_2year.Click += handler;
                }
            }
        }

        private LabelEx _lbl_jump_2year;

        /// <summary>
        /// The designer-generated container is disposed only on an explicit dispose. The finally
        /// block makes sure the base Form still releases its handle and child controls even if
        /// disposing the container throws.
        /// </summary>
        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                // components stays null when the designer created no container-owned components,
                // and the check guards that case.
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

        /// <summary>
        /// A general handler that passes any event it receives on to UpdateDialogState. It ignores
        /// the sender and the event arguments.
        /// </summary>
        private void HandleDialogEvent(object sender, EventArgs e)
        {
            UpdateDialogState();
        }

        /// <summary>
        /// Close is called with no DialogResult set here, so any DialogResult already set on the
        /// form is kept.
        /// </summary>
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            Close();
        }

        /// <summary>
        /// Moves the highlight to the given label and resets the previous one to the plain control
        /// colours. Re-selecting the label already highlighted returns early with no repaint. For
        /// example, clicking label A, then B, then B again leaves only B highlighted, and A is
        /// reset once. The parameter is passed by ref but never reassigned.
        /// </summary>
        private void SetSelectedLabel(ref LabelEx label)
        {
            if (label == _kSelLabel)
            {
                return;
            }

            // The tracker is null on the first call and after ClearSelectedLabel, so there is no
            // earlier label to reset.
            if (_kSelLabel != null)
            {
                _kSelLabel.BackColor = SystemColors.Control;
                _kSelLabel.BorderColor = SystemColors.Control;
            }

            label.BackColor = SystemColors.ControlLight;
            label.BorderColor = Color.Black;
            _kSelLabel = label;
        }

        /// <summary>
        /// Removes the highlight and sets the tracker to null. The next SetSelectedLabel call then
        /// highlights its label without resetting any other. Calling it with nothing selected does
        /// nothing.
        /// </summary>
        private void ClearSelectedLabel()
        {
            if (_kSelLabel != null)
            {
                _kSelLabel.BackColor = SystemColors.Control;
                _kSelLabel.BorderColor = SystemColors.Control;
                _kSelLabel = null;
            }
        }

        /// <summary>
        /// Fills a result label from _jVacTable for one stage and value name. Stages outside 0 to 6
        /// clear the label without querying. Otherwise the stage number and valName are joined into
        /// a filter expression, and the first matching row gives the text and the colour index. For
        /// example, stage 7 blanks the label, while stage 2 with no matching row also blanks it.
        /// Only drvs[0] is used when several rows match.
        /// </summary>
        private void SetVacTableResultLabel(int iAdtStage, System.Windows.Forms.Label lbl, string valName)
        {
            if (iAdtStage < 0 || iAdtStage > 6)
            {
                lbl.Text = "";
                lbl.BackColor = Color.Transparent;
                return;
            }

            // The stage is turned to text with Conversions.ToString and valName is inserted as
            // given. Both become part of the DataTable.Select filter string.
            System.Data.DataRow[] drvs = _jVacTable.Select((string)global::g.kk.aade() + Conversions.ToString(iAdtStage) + (string)global::g.kk.aadf() + valName + (string)global::g.kk.ydw());
            if (drvs.Length > 0)
            {
                System.Data.DataRow r = drvs[0];
                // The colour column goes through Conversions.ToInteger. A DBNull there throws, and
                // the exception leaves this method, because it has no try block.
                SetResultLabel(lbl, Conversions.ToString(r[(string)global::g.kk.aadi()]), Conversions.ToInteger(r[(string)global::g.kk.aadh()]));
            }
            else
            {
                lbl.Text = "";
                lbl.BackColor = Color.Transparent;
            }
        }

        /// <summary>
        /// Runs before the tab changes. Setting e.Cancel keeps the current tab while the
        /// consult-date flag is on.
        /// </summary>
        private void C1DockingTab1_SelectedIndexChanging(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e)
        {
            if (_jIsVacChkConsultDateSetting)
            {
                e.Cancel = true;
            }
        }

        /// <summary>
        /// Has the same logic as SetSelectedLabel, but tracks _kPeriodLabel. That lets a period
        /// choice stay visible while another label is selected.
        /// </summary>
        private void SetPeriodLabel(ref LabelEx label)
        {
            if (label == _kPeriodLabel)
            {
                return;
            }

            if (_kPeriodLabel != null)
            {
                _kPeriodLabel.BackColor = SystemColors.Control;
                _kPeriodLabel.BorderColor = SystemColors.Control;
            }

            label.BackColor = SystemColors.ControlLight;
            label.BorderColor = Color.Black;
            _kPeriodLabel = label;
        }

        /// <summary>
        /// Clears only the period highlight and leaves _kSelLabel untouched.
        /// </summary>
        private void ClearPeriodLabel()
        {
            if (_kPeriodLabel != null)
            {
                _kPeriodLabel.BackColor = SystemColors.Control;
                _kPeriodLabel.BorderColor = SystemColors.Control;
                _kPeriodLabel = null;
            }
        }

        /// <summary>
        /// Runs after a tab switch has gone through, including a switch made in code. Cancelled
        /// switches never reach it.
        /// </summary>
        private void C1DockingTab1_SelectedTabChanged(object sender, EventArgs e)
        {
            ApplySelectedTab();
        }

        /// <summary>
        /// Validates an antibody value box when focus leaves it. An empty box is accepted. A
        /// numeric value from 1 to 99999 is written back in normalised form, so "0042" becomes
        /// "42". Zero, "100000" or non-numeric text such as "abc" shows a message and returns focus
        /// to the box.
        /// </summary>
        private void tbx_abt_result_val_Leave(object sender, EventArgs e)
        {
            var text = (TextBox)sender;
            bool isError = false;

            try
            {
                // CompareString with a false text-compare flag does an ordinal comparison with the
                // empty string. Any non-empty text, even a single space, goes through the numeric
                // checks.
                if (!Operators.CompareString(text.Text, "", false).Equals(0))
                {
                    if (Information.IsNumeric(text.Text))
                    {
                        // Text that passes IsNumeric but is too big for an int, such as
                        // "99999999999", makes ToInteger throw an overflow exception. The catch
                        // below turns that into the same error message.
                        int num = Conversions.ToInteger(text.Text);
                        if (num < 1 || num > 99999)
                        {
                            isError = true;
                        }
                        else
                        {
                            text.Text = Conversions.ToString(num);
                        }
                    }
                    else
                    {
                        isError = true;
                    }
                }
            }
            catch (Exception ex)
            {
                // Sets and then clears the Visual Basic runtime error state, as VB-style code
                // does. The exception itself is dropped and becomes isError.
                ProjectData.SetProjectError(ex);
                isError = true;
                ProjectData.ClearProjectError();
            }

            if (isError)
            {
                MessageBox.Show((string)global::g.kk.atia(), (string)global::g.kk.atib(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                // Focus is moved back to the box from inside its own Leave handler, so the user
                // cannot leave a bad value. The error message appears again each time they try to
                // leave.
                text.Focus();
            }
        }

        /// <summary>
        /// Sorts a check score into one of three bands for the given stage, using rows from
        /// _kLessFromDt. It tests the low band first, then the inclusive middle range, then the
        /// high band. The first band that matches sets the text and colour. A score that matches
        /// none leaves the label blank. Non-numeric input also blanks the label.
        /// </summary>
        private void SetScoreResultLabel(int iAdtStage, string iChkScore, System.Windows.Forms.Label lbl)
        {
            try
            {
                if (!Information.IsNumeric(iChkScore))
                {
                    lbl.Text = "";
                    lbl.BackColor = Color.Transparent;
                    return;
                }

                int checkScore = Conversions.ToInteger(iChkScore);

                // Takes the first row matching the stage's low-band filter. If no row matches,
                // indexing [0] throws, and the catch below rethrows it.
                System.Data.DataRow lowRow = _kLessFromDt.Select((string)global::g.kk.aack() + Conversions.ToString(iAdtStage) + (string)global::g.kk.aacq())[0];
                int lowLimit = Conversions.ToInteger(lowRow[(string)global::g.kk.aacr()]);
                // The score is low if it is below the limit, or equal to it when the row's boolean
                // column is true. For example, with a limit of 10, a score of 10 counts as low
                // only when that flag is set.
                if (checkScore < lowLimit || (Conversions.ToBoolean(lowRow[(string)global::g.kk.aacs()]) && checkScore <= lowLimit))
                {
                    SetResultLabel(lbl, (string)global::g.kk.aact(), Conversions.ToInteger(lowRow[(string)global::g.kk.aacn()]));
                    return;
                }

                System.Data.DataRow midRow = _kLessFromDt.Select((string)global::g.kk.aack() + Conversions.ToString(iAdtStage) + (string)global::g.kk.aacu())[0];
                int min = Conversions.ToInteger(midRow[(string)global::g.kk.aacr()]);
                int max = Conversions.ToInteger(midRow[(string)global::g.kk.aacv()]);
                // Both ends of the middle range count. With min 11 and max 19, the scores 11 and
                // 19 are both in the middle band.
                if (checkScore >= min && checkScore <= max)
                {
                    SetResultLabel(lbl, (string)global::g.kk.aacw(), Conversions.ToInteger(midRow[(string)global::g.kk.aacn()]));
                    return;
                }

                System.Data.DataRow highRow = _kLessFromDt.Select((string)global::g.kk.aack() + Conversions.ToString(iAdtStage) + (string)global::g.kk.aacx())[0];
                int highLimit = Conversions.ToInteger(highRow[(string)global::g.kk.aacv()]);
                // Mirrors the low test with the upper limit. For example, with a limit of 20 and
                // the flag set, a score of 20 is high. With low 10 not inclusive, middle 11 to 19
                // and high 20 not inclusive, the scores 10 and 20 match no band and leave the
                // label blank.
                if (checkScore > highLimit || (Conversions.ToBoolean(highRow[(string)global::g.kk.aacy()]) && checkScore >= highLimit))
                {
                    SetResultLabel(lbl, (string)global::g.kk.aacz(), Conversions.ToInteger(highRow[(string)global::g.kk.aacn()]));
                    return;
                }

                lbl.Text = "";
                lbl.BackColor = Color.Transparent;
            }
            catch (Exception ex2)
            {
                ProjectData.SetProjectError(ex2);
                var exception2 = ex2;
                // The exception is rethrown as a new plain Exception that keeps only the message.
                // Callers do not get the original type or stack trace.
                throw new Exception(exception2.Message);
            }
        }

        /// <summary>
        /// Sets the label text, then picks the background colour by index. Index 0 is transparent,
        /// 1 is RGB 250,192,143, 2 is yellow and 3 is RGB 198,217,240. Any other index updates the
        /// text but keeps the label's previous BackColor.
        /// </summary>
        private void SetResultLabel(System.Windows.Forms.Label lbl, string text, int ColIndex)
        {
            lbl.Text = text;
            switch (ColIndex)
            {
                case 0:
                    lbl.BackColor = Color.Transparent;
                    break;
                case 1:
                    lbl.BackColor = Color.FromArgb(250, 192, 143);
                    break;
                case 2:
                    lbl.BackColor = Color.Yellow;
                    break;
                case 3:
                    lbl.BackColor = Color.FromArgb(198, 217, 240);
                    break;
            }
        }
    }
}
