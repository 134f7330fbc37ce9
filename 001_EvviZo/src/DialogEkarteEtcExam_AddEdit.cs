/*
 * A Windows Forms dialog that gathers exam entries for one pet visit, identified by a pet id, a
 * history id and a consult date, through paired check boxes, text boxes and panels, plus a numeric
 * up-down. It can be built from those three values directly or from a DataRow it keeps. Each
 * control-holding property rewires its event handlers whenever a control is assigned, so events
 * follow whichever instance is current. MakeSQL_CommonAdd runs one lookup keyed by the pet id on
 * the caller's command, then returns statement text naming TBL_CONSULT_HISTORY without executing
 * it. Pressing Enter in the up-down is swallowed and replaced with a SendKeys sequence.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using g;
using System;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using w;
namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogEkarteEtcExam_AddEdit : System.Windows.Forms.Form
    {
        /// <summary>
        /// Container for components that need disposal; Dispose releases it only when it is
        /// non-null.
        /// </summary>
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Each control below is stored in a private field and read or replaced only through the
        /// matching internal property, which carries the AccessedThroughProperty attribute.
        /// </summary>
        [AccessedThroughProperty("Panel1")]
        private System.Windows.Forms.Panel _Panel1;
        [AccessedThroughProperty("btn_cancel")]
        private System.Windows.Forms.Button _btn_cancel;
        [AccessedThroughProperty("btn_add")]
        private System.Windows.Forms.Button _btn_add;
        [AccessedThroughProperty("btn_edit")]
        private System.Windows.Forms.Button _btn_edit;
        /// <summary>
        /// The check boxes are the only controls here with CheckedChanged handlers, and each one is
        /// wired to its own handler in its property setter.
        /// </summary>
        [AccessedThroughProperty("cbx_xray")]
        private System.Windows.Forms.CheckBox _cbx_xray;
        [AccessedThroughProperty("cbx_endoscopy")]
        private System.Windows.Forms.CheckBox _cbx_endoscopy;
        [AccessedThroughProperty("cbx_echo")]
        private System.Windows.Forms.CheckBox _cbx_echo;
        /// <summary>
        /// The text boxes pass through plain setters, so replacing one moves no event
        /// subscriptions.
        /// </summary>
        [AccessedThroughProperty("tbx_xray")]
        private System.Windows.Forms.TextBox _tbx_xray;
        [AccessedThroughProperty("Label1")]
        private System.Windows.Forms.Label _Label1;
        [AccessedThroughProperty("cbx_ECG")]
        private System.Windows.Forms.CheckBox _cbx_ECG;
        [AccessedThroughProperty("cbx_CT")]
        private System.Windows.Forms.CheckBox _cbx_CT;
        [AccessedThroughProperty("cbx_MRI")]
        private System.Windows.Forms.CheckBox _cbx_MRI;
        [AccessedThroughProperty("cbx_patho")]
        private System.Windows.Forms.CheckBox _cbx_patho;
        [AccessedThroughProperty("cbx_outsrc_blood")]
        private System.Windows.Forms.CheckBox _cbx_outsrc_blood;
        [AccessedThroughProperty("Label2")]
        private System.Windows.Forms.Label _Label2;
        [AccessedThroughProperty("tbx_echo")]
        private System.Windows.Forms.TextBox _tbx_echo;
        [AccessedThroughProperty("Label3")]
        private System.Windows.Forms.Label _Label3;
        [AccessedThroughProperty("tbx_endoscopy")]
        private System.Windows.Forms.TextBox _tbx_endoscopy;
        [AccessedThroughProperty("Label4")]
        private System.Windows.Forms.Label _Label4;
        [AccessedThroughProperty("tbx_ECG")]
        private System.Windows.Forms.TextBox _tbx_ECG;
        [AccessedThroughProperty("Label5")]
        private System.Windows.Forms.Label _Label5;
        [AccessedThroughProperty("tbx_CT")]
        private System.Windows.Forms.TextBox _tbx_CT;
        [AccessedThroughProperty("Label6")]
        private System.Windows.Forms.Label _Label6;
        [AccessedThroughProperty("tbx_MRI")]
        private System.Windows.Forms.TextBox _tbx_MRI;
        [AccessedThroughProperty("Label7")]
        private System.Windows.Forms.Label _Label7;
        [AccessedThroughProperty("tbx_patho")]
        private System.Windows.Forms.TextBox _tbx_patho;
        [AccessedThroughProperty("Label8")]
        private System.Windows.Forms.Label _Label8;
        [AccessedThroughProperty("tbx_outsrc_blood")]
        private System.Windows.Forms.TextBox _tbx_outsrc_blood;
        [AccessedThroughProperty("Label9")]
        private System.Windows.Forms.Label _Label9;
        /// <summary>
        /// Exam panels, one per check box and text box pair; their setters attach no handlers.
        /// </summary>
        [AccessedThroughProperty("pnl_xray")]
        private System.Windows.Forms.Panel _pnl_xray;
        [AccessedThroughProperty("pnl_echo")]
        private System.Windows.Forms.Panel _pnl_echo;
        [AccessedThroughProperty("pnl_endoscopy")]
        private System.Windows.Forms.Panel _pnl_endoscopy;
        [AccessedThroughProperty("pnl_ECG")]
        private System.Windows.Forms.Panel _pnl_ECG;
        [AccessedThroughProperty("pnl_CT")]
        private System.Windows.Forms.Panel _pnl_CT;
        [AccessedThroughProperty("pnl_MRI")]
        private System.Windows.Forms.Panel _pnl_MRI;
        [AccessedThroughProperty("pnl_patho")]
        private System.Windows.Forms.Panel _pnl_patho;
        [AccessedThroughProperty("pnl_outsrc_blood")]
        private System.Windows.Forms.Panel _pnl_outsrc_blood;
        [AccessedThroughProperty("btn_dummy")]
        private System.Windows.Forms.Button _btn_dummy;
        /// <summary>
        /// The up-down is the only control with two subscriptions, Leave and KeyPress, and its
        /// setter moves both together.
        /// </summary>
        [AccessedThroughProperty("updown_xray")]
        private System.Windows.Forms.NumericUpDown _updown_xray;

        /// <summary>
        /// Key of the pet whose data is looked up in MakeSQL_CommonAdd; it is appended to the SQL
        /// text as an integer, so it needs no quoting.
        /// </summary>
        private int _pet_id;
        /// <summary>
        /// Both constructors overwrite this, so the -1 initializer is never seen once construction
        /// completes.
        /// </summary>
        private int _history_id = -1;
        /// <summary>
        /// Passed through EscapeSqlLiteral before it enters the built statement text.
        /// </summary>
        private string _consult_date = "";
        /// <summary>
        /// Non-null only when the DataRow constructor was used; the other constructor leaves it
        /// null.
        /// </summary>
        private DataRow _row;

        /// <summary>
        /// Disposes owned components when disposing is true, and never touches them on a finalizer
        /// call.
        /// </summary>
        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            // The try/finally ensures the base Form is still disposed even if disposing the
            // components throws.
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

        /// <summary>
        /// Each accessor is marked Synchronized, so for these instance members it takes a lock on
        /// the form itself, and a get can't interleave with a set on the same instance.
        /// </summary>
        internal virtual System.Windows.Forms.Panel Panel1
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Panel1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel1 = value;
            }
        }

        internal virtual System.Windows.Forms.Button btn_cancel
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _btn_cancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler is built as a local delegate first; delegate equality compares
                // target and method, so removing this fresh instance still detaches the one added
                // earlier.
                EventHandler cancelHandler = btn_cancel_Click;
                // Detaching from the old button before the swap keeps a replaced button from still
                // closing this dialog and keeps a reassigned button from firing the handler twice.
                if (_btn_cancel != null) _btn_cancel.Click -= cancelHandler;
                _btn_cancel = value;
                // The null check lets the property be cleared without throwing; a null assignment
                // just leaves no button subscribed.
                if (_btn_cancel != null) _btn_cancel.Click += cancelHandler;
            }
        }

        internal virtual System.Windows.Forms.Button btn_add
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _btn_add;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same detach, swap, attach order as btn_cancel, here for btn_add_Click.
                EventHandler addHandler = btn_add_Click;
                if (_btn_add != null) _btn_add.Click -= addHandler;
                _btn_add = value;
                if (_btn_add != null) _btn_add.Click += addHandler;
            }
        }

        internal virtual System.Windows.Forms.Button btn_edit
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _btn_edit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same pattern for btn_edit_Click; a button can change controls without keeping a
                // stale subscription.
                EventHandler editHandler = btn_edit_Click;
                if (_btn_edit != null) _btn_edit.Click -= editHandler;
                _btn_edit = value;
                if (_btn_edit != null) _btn_edit.Click += editHandler;
            }
        }

        internal virtual System.Windows.Forms.CheckBox cbx_xray
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _cbx_xray;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The X-ray check box uses OnXrayCheckedChanged, while the other boxes use
                // CheckBoxN_CheckedChanged handlers, one number per box.
                EventHandler xrayHandler = OnXrayCheckedChanged;
                if (_cbx_xray != null) _cbx_xray.CheckedChanged -= xrayHandler;
                _cbx_xray = value;
                if (_cbx_xray != null) _cbx_xray.CheckedChanged += xrayHandler;
            }
        }

        internal virtual System.Windows.Forms.CheckBox cbx_endoscopy
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _cbx_endoscopy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The endoscopy box goes to CheckBox2_CheckedChanged, and each box below gets the
                // next number up.
                EventHandler endoHandler = CheckBox2_CheckedChanged;
                if (_cbx_endoscopy != null) _cbx_endoscopy.CheckedChanged -= endoHandler;
                _cbx_endoscopy = value;
                if (_cbx_endoscopy != null) _cbx_endoscopy.CheckedChanged += endoHandler;
            }
        }

        internal virtual System.Windows.Forms.CheckBox cbx_echo
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _cbx_echo;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler echoHandler = CheckBox3_CheckedChanged;
                if (_cbx_echo != null) _cbx_echo.CheckedChanged -= echoHandler;
                _cbx_echo = value;
                if (_cbx_echo != null) _cbx_echo.CheckedChanged += echoHandler;
            }
        }

        /// <summary>
        /// Plain setter with no subscriptions, unlike the check boxes beside it.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox tbx_xray
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _tbx_xray;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_xray = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label1
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual System.Windows.Forms.CheckBox cbx_ECG
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _cbx_ECG;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The ECG box is bound to CheckBox4_CheckedChanged.
                EventHandler ecgHandler = CheckBox4_CheckedChanged;
                if (_cbx_ECG != null) _cbx_ECG.CheckedChanged -= ecgHandler;
                _cbx_ECG = value;
                if (_cbx_ECG != null) _cbx_ECG.CheckedChanged += ecgHandler;
            }
        }

        internal virtual System.Windows.Forms.CheckBox cbx_CT
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _cbx_CT;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The CT box is bound to CheckBox5_CheckedChanged.
                EventHandler ctHandler = CheckBox5_CheckedChanged;
                if (_cbx_CT != null) _cbx_CT.CheckedChanged -= ctHandler;
                _cbx_CT = value;
                if (_cbx_CT != null) _cbx_CT.CheckedChanged += ctHandler;
            }
        }

        internal virtual System.Windows.Forms.CheckBox cbx_MRI
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _cbx_MRI;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The MRI box is bound to CheckBox6_CheckedChanged.
                EventHandler mriHandler = CheckBox6_CheckedChanged;
                if (_cbx_MRI != null) _cbx_MRI.CheckedChanged -= mriHandler;
                _cbx_MRI = value;
                if (_cbx_MRI != null) _cbx_MRI.CheckedChanged += mriHandler;
            }
        }

        internal virtual System.Windows.Forms.CheckBox cbx_patho
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _cbx_patho;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The patho box is bound to CheckBox7_CheckedChanged.
                EventHandler pathoHandler = CheckBox7_CheckedChanged;
                if (_cbx_patho != null) _cbx_patho.CheckedChanged -= pathoHandler;
                _cbx_patho = value;
                if (_cbx_patho != null) _cbx_patho.CheckedChanged += pathoHandler;
            }
        }

        internal virtual System.Windows.Forms.CheckBox cbx_outsrc_blood
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _cbx_outsrc_blood;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The outsrc_blood box is bound to CheckBox8_CheckedChanged, the last handler in
                // the sequence.
                EventHandler outsrcBloodHandler = CheckBox8_CheckedChanged;
                if (_cbx_outsrc_blood != null) _cbx_outsrc_blood.CheckedChanged -= outsrcBloodHandler;
                _cbx_outsrc_blood = value;
                if (_cbx_outsrc_blood != null) _cbx_outsrc_blood.CheckedChanged += outsrcBloodHandler;
            }
        }

        internal virtual System.Windows.Forms.Label Label2
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual System.Windows.Forms.TextBox tbx_echo
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _tbx_echo;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_echo = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label3
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_endoscopy
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _tbx_endoscopy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_endoscopy = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label4
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_ECG
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _tbx_ECG;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_ECG = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label5
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual System.Windows.Forms.TextBox tbx_CT
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _tbx_CT;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_CT = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label6
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual System.Windows.Forms.TextBox tbx_MRI
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _tbx_MRI;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_MRI = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label7
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual System.Windows.Forms.TextBox tbx_patho
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _tbx_patho;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_patho = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label8
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual System.Windows.Forms.TextBox tbx_outsrc_blood
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _tbx_outsrc_blood;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_outsrc_blood = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label9
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label9;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label9 = value;
            }
        }

        /// <summary>
        /// Panel properties only store the control, so panels hold no handler state of their own.
        /// </summary>
        internal virtual System.Windows.Forms.Panel pnl_xray
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _pnl_xray;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_xray = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_echo
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _pnl_echo;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_echo = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_endoscopy
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _pnl_endoscopy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_endoscopy = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_ECG
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _pnl_ECG;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_ECG = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_CT
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _pnl_CT;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_CT = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_MRI
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _pnl_MRI;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_MRI = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_patho
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _pnl_patho;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_patho = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_outsrc_blood
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _pnl_outsrc_blood;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_outsrc_blood = value;
            }
        }

        /// <summary>
        /// Stored without any handler.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_dummy
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _btn_dummy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_dummy = value;
            }
        }

        internal virtual System.Windows.Forms.NumericUpDown updown_xray
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _updown_xray;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler named Updown_xray_MouseDown is attached to Leave, not to a mouse
                // event, so it runs when focus leaves the up-down.
                EventHandler xrayEnterHandler = Updown_xray_MouseDown;
                KeyPressEventHandler keyPressHandler = updown_xray_KeyPress;
                // Both handlers come off the old control before the swap, so one old up-down never
                // keeps half of its subscriptions.
                if (_updown_xray != null)
                {
                    _updown_xray.Leave -= xrayEnterHandler;
                    _updown_xray.KeyPress -= keyPressHandler;
                }
                _updown_xray = value;
                // Both handlers go onto the new control together; the Enter-key handling and the
                // leave handling are always present or absent as a pair.
                if (_updown_xray != null)
                {
                    _updown_xray.Leave += xrayEnterHandler;
                    _updown_xray.KeyPress += keyPressHandler;
                }
            }
        }

        /// <summary>
        /// Builds the dialog from explicit ids; _row stays null along this path.
        /// </summary>
        public DialogEkarteEtcExam_AddEdit(int pet_id, int history_id, string consult_date)
        {
            // Load and Shown are subscribed before InitializeComponent; they fire only when the
            // form is shown, so the order has no effect before then.
            Load += DialogLaundry_AddEdit_Load;
            Shown += DialogEkarteEtcExam_AddEdit_Shown;
            InitializeComponent();

            // These fields are set after InitializeComponent but before any Load or Shown handler
            // can run, since those run only on first display.
            _pet_id = pet_id;
            _history_id = history_id;
            _consult_date = consult_date;
        }

        /// <summary>
        /// Builds the dialog from an existing DataRow and keeps the row in _row for later use.
        /// </summary>
        public DialogEkarteEtcExam_AddEdit(DataRow row)
        {
            Load += DialogLaundry_AddEdit_Load;
            Shown += DialogEkarteEtcExam_AddEdit_Shown;
            InitializeComponent();

            // The row is kept by reference, not copied, so later changes to that DataRow are
            // visible through _row.
            _row = row;
            // Conversions.ToInteger follows Visual Basic conversion rules, so a stored numeric
            // string such as "12" becomes 12.
            _pet_id = Conversions.ToInteger(row[(string)kk.yha()]);
            _history_id = Conversions.ToInteger(row[(string)kk.ahax()]);
            _consult_date = Conversions.ToString(row[(string)kk.ahbi()]);
        }

        /// <summary>
        /// Setting DialogResult on a modal form closes it, and ShowDialog then returns Cancel to
        /// the caller.
        /// </summary>
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
        }

        /// <summary>
        /// Doubles every single quote so the value can sit inside a quoted SQL literal: O'Neil
        /// becomes O''Neil. Null is returned as null.
        /// </summary>
        private static string EscapeSqlLiteral(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }

        /// <summary>
        /// Needs a command whose connection is already open, since it calls ExecuteScalar. It
        /// replaces the command's CommandText, so callers must set their own text again afterwards.
        /// It returns the built text and does not run it.
        /// </summary>
        private string MakeSQL_CommonAdd(SqlCommand sqlCommand)
        {
            StringBuilder stringBuilder = new StringBuilder();
            try
            {
                // Query text joined from TBL_PETDATA and _pet_id; the integer id is spliced in
                // through Conversions.ToString.
                sqlCommand.CommandText = (string)kk.abfi() + w.ac.TBL_PETDATA + (string)kk.ypz() + Conversions.ToString(_pet_id) + (string)kk.yqa();
                // ExecuteScalar returns the first column of the first row. If there are no rows it
                // returns null, Conversions.ToString passes null through, and the value later adds
                // nothing between its quote pieces.
                string text = Conversions.ToString(sqlCommand.ExecuteScalar());
                // The current time is read once here and formatted, so the timestamp placed near
                // the end of the text matches the moment of the lookup.
                string text2 = DateAndTime.Now.ToString((string)kk.zfl());
                // Statement text begins with TBL_CONSULT_HISTORY; the appends that follow run in a
                // fixed order that the later value parts depend on.
                stringBuilder.Append((string)kk.zej() + w.ac.TBL_CONSULT_HISTORY);
                stringBuilder.Append((string)kk.amyt());
                stringBuilder.Append((string)kk.zge());
                stringBuilder.Append((string)kk.amyu());
                stringBuilder.Append((string)kk.amyv());
                stringBuilder.Append((string)kk.amyw());
                stringBuilder.Append((string)kk.amyx());
                stringBuilder.Append((string)kk.amyy());
                stringBuilder.Append((string)kk.amyz());
                stringBuilder.Append((string)kk.amza());
                stringBuilder.Append((string)kk.amzb());
                stringBuilder.Append((string)kk.zfh());
                // StringBuilder.Append(int) writes the id in decimal digits, so pet 42 becomes the
                // characters 42 with no quoting.
                stringBuilder.Append(_pet_id);
                // The looked-up text and, next, the consult date are the two caller-influenced
                // strings, and both go through EscapeSqlLiteral between the zfi and ydw pieces.
                stringBuilder.Append((string)kk.zfi() + EscapeSqlLiteral(text) + (string)kk.ydw());
                stringBuilder.Append((string)kk.zfi() + EscapeSqlLiteral(_consult_date) + (string)kk.ydw());
                // Four zhr pieces and then two zhq pieces are appended in a fixed count; adding or
                // removing one shifts every value after it.
                stringBuilder.Append((string)kk.zhr());
                stringBuilder.Append((string)kk.zhr());
                stringBuilder.Append((string)kk.zhr());
                stringBuilder.Append((string)kk.zhr());
                stringBuilder.Append((string)kk.zhq());
                stringBuilder.Append((string)kk.zhq());
                // The formatted timestamp from text2 goes in as is, without EscapeSqlLiteral.
                stringBuilder.Append((string)kk.zfi() + text2 + (string)kk.ydw());
                stringBuilder.Append((string)kk.ytg());
            }
            catch (Exception ex)
            {
                // SetProjectError records the exception for the Visual Basic Err object before it
                // is rethrown.
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                // Only the message passes on in a new Exception, so callers can't catch
                // SqlException or see the original stack trace from here.
                throw new Exception(ex2.Message);
            }
            // Reached only when no step threw; the text is returned with every piece in its append
            // order.
            return stringBuilder.ToString();
        }

        /// <summary>
        /// Handles Enter in the X-ray up-down; every other key passes through untouched.
        /// </summary>
        private void updown_xray_KeyPress(object sender, KeyPressEventArgs e)
        {
            // '\r' is the character a KeyPress reports for the Enter key.
            if (e.KeyChar == '\r')
            {
                // Handled stops the up-down from processing Enter itself, before the replacement
                // keystrokes are sent.
                e.Handled = true;
                // SendKeys.Send queues the given keystrokes to the active window, so this dialog
                // must be the active window with its message loop running for them to arrive.
                SendKeys.Send((string)kk.abos());
            }
        }
    }
}
