/*
 * Lets the user add a new record for a given date, or edit one held in a DataSet_BenExam; the
 * constructor chosen sets the mode, the title and which of those two fields is filled. Each group
 * of radio buttons sits in its own Panel, so WinForms treats each panel as a separate exclusive
 * group. setSelectRButton and getSelectRButton translate between a panel's checked button and its
 * Text string. The add button goes through checkInput and the edit button through a Yes/No
 * confirmation. On success, either path raises a public flag (is_registered or is_edit), calls
 * writeSelectData and closes; cancelling leaves both flags false.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
    [DesignerGenerated()]
    public partial class DialogBenExamAddEdit : System.Windows.Forms.Form
    {
        /// <summary>
        /// This container is disposed only when disposing is true and it is non-null; base.Dispose
        /// runs in the finally block, so it runs even if that disposal throws.
        /// </summary>
        private IContainer components;

        [AccessedThroughProperty("lbl_ben_exam_date")]
        private Label _lbl_ben_exam_date;

        [AccessedThroughProperty("Label15")]
        private Label _Label15;

        [AccessedThroughProperty("Label9")]
        private Label _Label9;

        [AccessedThroughProperty("btn_add")]
        private Button _btn_add;

        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;

        [AccessedThroughProperty("Label3")]
        private Label _Label3;

        [AccessedThroughProperty("Label1")]
        private Label _Label1;

        [AccessedThroughProperty("Label2")]
        private Label _Label2;

        [AccessedThroughProperty("Label4")]
        private Label _Label4;

        [AccessedThroughProperty("tbx_notes")]
        private TextBox _tbx_notes;

        [AccessedThroughProperty("Label17")]
        private Label _Label17;

        [AccessedThroughProperty("pnl_parasite_1")]
        private Panel _pnl_parasite_1;

        [AccessedThroughProperty("rbtn_parasite_1_none")]
        private RadioButton _rbtn_parasite_1_none;

        [AccessedThroughProperty("rbtn_parasite_1_val2")]
        private RadioButton _rbtn_parasite_1_val2;

        [AccessedThroughProperty("rbtn_parasite_1_val1")]
        private RadioButton _rbtn_parasite_1_val1;

        [AccessedThroughProperty("pnl_parasite_2")]
        private Panel _pnl_parasite_2;

        [AccessedThroughProperty("rbtn_parasite_2_none")]
        private RadioButton _rbtn_parasite_2_none;

        [AccessedThroughProperty("rbtn_parasite_2_val2")]
        private RadioButton _rbtn_parasite_2_val2;

        [AccessedThroughProperty("rbtn_parasite_2_val1")]
        private RadioButton _rbtn_parasite_2_val1;

        [AccessedThroughProperty("pnl_digest")]
        private Panel _pnl_digest;

        [AccessedThroughProperty("rbtn_digest_none")]
        private RadioButton _rbtn_digest_none;

        [AccessedThroughProperty("rbtn_digest_val2")]
        private RadioButton _rbtn_digest_val2;

        [AccessedThroughProperty("rbtn_digest_val1")]
        private RadioButton _rbtn_digest_val1;

        [AccessedThroughProperty("pnl_ent_bact")]
        private Panel _pnl_ent_bact;

        [AccessedThroughProperty("rbtn_ent_bact_none")]
        private RadioButton _rbtn_ent_bact_none;

        [AccessedThroughProperty("rbtn_ent_bact_val2")]
        private RadioButton _rbtn_ent_bact_val2;

        [AccessedThroughProperty("rbtn_ent_bact_val1")]
        private RadioButton _rbtn_ent_bact_val1;

        [AccessedThroughProperty("btn_edit")]
        private Button _btn_edit;

        [AccessedThroughProperty("pnl_result")]
        private Panel _pnl_result;

        [AccessedThroughProperty("rbtn_abnormal")]
        private RadioButton _rbtn_abnormal;

        [AccessedThroughProperty("rbtn_normal")]
        private RadioButton _rbtn_normal;

        [AccessedThroughProperty("Label5")]
        private Label _Label5;

        [AccessedThroughProperty("Label6")]
        private Label _Label6;

        [AccessedThroughProperty("Label7")]
        private Label _Label7;

        [AccessedThroughProperty("Label8")]
        private Label _Label8;

        [AccessedThroughProperty("Label10")]
        private Label _Label10;

        [AccessedThroughProperty("tbx_parasite_1")]
        private TextBox _tbx_parasite_1;

        [AccessedThroughProperty("tbx_parasite_2")]
        private TextBox _tbx_parasite_2;

        [AccessedThroughProperty("tbx_digest")]
        private TextBox _tbx_digest;

        [AccessedThroughProperty("tbx_ent_bact")]
        private TextBox _tbx_ent_bact;

        // フォームがDISPOSEをオーバーライドしてコンポーネントの一覧をクリーンアップします。
        [DebuggerNonUserCode()]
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

        internal virtual Label lbl_ben_exam_date
        {
            get
            {
                return _lbl_ben_exam_date;
            }

            // Synchronized on an instance setter locks on the form itself. This property, like the
            // other plain control properties here, only stores the reference and attaches no
            // events.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ben_exam_date = value;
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

        internal virtual Label Label9
        {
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

        internal virtual Button btn_add
        {
            get
            {
                return _btn_add;
            }

            // The add button's Click is wired to btn_Click, not to a handler named after the
            // button. The old button is unhooked before the field changes, so re-assigning never
            // leaves two subscriptions on one button.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(btn_Click);
                if (_btn_add != null)
                {
                    _btn_add.Click -= value1;
                }

                _btn_add = value;
                if (_btn_add != null)
                {
                    _btn_add.Click += value1;
                }
            }
        }

        internal virtual Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }

            // This follows the same swap pattern: unhook the old button, store the new one, hook
            // it only when it is non-null.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(btn_cancel_Click);
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= value1;
                }

                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += value1;
                }
            }
        }

        internal virtual Label Label3
        {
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

        internal virtual Label Label4
        {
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

        internal virtual TextBox tbx_notes
        {
            get
            {
                return _tbx_notes;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_notes = value;
            }
        }

        internal virtual Label Label17
        {
            get
            {
                return _Label17;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label17 = value;
            }
        }

        /// <summary>
        /// The radio buttons placed directly inside this panel form one exclusive group, and they
        /// are what the two helper methods enumerate. Radio buttons nested deeper inside a child
        /// container would not be found by those helpers.
        /// </summary>
        internal virtual Panel pnl_parasite_1
        {
            get
            {
                return _pnl_parasite_1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_parasite_1 = value;
            }
        }

        internal virtual RadioButton rbtn_parasite_1_none
        {
            get
            {
                return _rbtn_parasite_1_none;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_parasite_1_none = value;
            }
        }

        internal virtual RadioButton rbtn_parasite_1_val2
        {
            get
            {
                return _rbtn_parasite_1_val2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_parasite_1_val2 = value;
            }
        }

        internal virtual RadioButton rbtn_parasite_1_val1
        {
            get
            {
                return _rbtn_parasite_1_val1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_parasite_1_val1 = value;
            }
        }

        internal virtual Panel pnl_parasite_2
        {
            get
            {
                return _pnl_parasite_2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_parasite_2 = value;
            }
        }

        internal virtual RadioButton rbtn_parasite_2_none
        {
            get
            {
                return _rbtn_parasite_2_none;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_parasite_2_none = value;
            }
        }

        internal virtual RadioButton rbtn_parasite_2_val2
        {
            get
            {
                return _rbtn_parasite_2_val2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_parasite_2_val2 = value;
            }
        }

        internal virtual RadioButton rbtn_parasite_2_val1
        {
            get
            {
                return _rbtn_parasite_2_val1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_parasite_2_val1 = value;
            }
        }

        internal virtual Panel pnl_digest
        {
            get
            {
                return _pnl_digest;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_digest = value;
            }
        }

        internal virtual RadioButton rbtn_digest_none
        {
            get
            {
                return _rbtn_digest_none;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_digest_none = value;
            }
        }

        internal virtual RadioButton rbtn_digest_val2
        {
            get
            {
                return _rbtn_digest_val2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_digest_val2 = value;
            }
        }

        internal virtual RadioButton rbtn_digest_val1
        {
            get
            {
                return _rbtn_digest_val1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_digest_val1 = value;
            }
        }

        internal virtual Panel pnl_ent_bact
        {
            get
            {
                return _pnl_ent_bact;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_ent_bact = value;
            }
        }

        internal virtual RadioButton rbtn_ent_bact_none
        {
            get
            {
                return _rbtn_ent_bact_none;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_ent_bact_none = value;
            }
        }

        internal virtual RadioButton rbtn_ent_bact_val2
        {
            get
            {
                return _rbtn_ent_bact_val2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_ent_bact_val2 = value;
            }
        }

        internal virtual RadioButton rbtn_ent_bact_val1
        {
            get
            {
                return _rbtn_ent_bact_val1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_ent_bact_val1 = value;
            }
        }

        internal virtual Button btn_edit
        {
            get
            {
                return _btn_edit;
            }

            // The edit button's Click goes to btn_edit_Click. Setting null detaches it without
            // attaching anything new.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(btn_edit_Click);
                if (_btn_edit != null)
                {
                    _btn_edit.Click -= value1;
                }

                _btn_edit = value;
                if (_btn_edit != null)
                {
                    _btn_edit.Click += value1;
                }
            }
        }

        /// <summary>
        /// This panel groups rbtn_normal and rbtn_abnormal, so checking one clears the other.
        /// </summary>
        internal virtual Panel pnl_result
        {
            get
            {
                return _pnl_result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_result = value;
            }
        }

        internal virtual RadioButton rbtn_abnormal
        {
            get
            {
                return _rbtn_abnormal;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_abnormal = value;
            }
        }

        internal virtual RadioButton rbtn_normal
        {
            get
            {
                return _rbtn_normal;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_normal = value;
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

        internal virtual Label Label10
        {
            get
            {
                return _Label10;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label10 = value;
            }
        }

        internal virtual TextBox tbx_parasite_1
        {
            get
            {
                return _tbx_parasite_1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_parasite_1 = value;
            }
        }

        internal virtual TextBox tbx_parasite_2
        {
            get
            {
                return _tbx_parasite_2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_parasite_2 = value;
            }
        }

        internal virtual TextBox tbx_digest
        {
            get
            {
                return _tbx_digest;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_digest = value;
            }
        }

        internal virtual TextBox tbx_ent_bact
        {
            get
            {
                return _tbx_ent_bact;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_ent_bact = value;
            }
        }

        /// <summary>
        /// This flag is set to true only in btn_Click, after checkInput succeeds and before
        /// writeSelectData runs. Cancelling, or a failed check, leaves it false.
        /// </summary>
        public bool is_registered;
        /// <summary>
        /// This flag is set to true only when the edit confirmation is answered Yes, just before
        /// writeSelectData.
        /// </summary>
        public bool is_edit;
        /// <summary>
        /// The first constructor fills this from its argument. The DataSet_BenExam constructor
        /// leaves it as "".
        /// </summary>
        internal string ben_exam_date;
        /// <summary>
        /// This is assigned only by the DataSet_BenExam constructor, so it keeps its default null
        /// when the dialog is built with a date.
        /// </summary>
        internal DataSet_BenExam ds_data;
        /// <summary>
        /// This holds MODE_NEW (0) or MODE_EDIT (1), and each constructor sets it before returning.
        /// </summary>
        private int mode;
        /// <summary>
        /// These are static readonly fields rather than const, so their values are read at run time
        /// and are not copied into callers.
        /// </summary>
        private static readonly int MODE_NEW = 0;
        private static readonly int MODE_EDIT = 1;
        private string im_pk_str;
        internal bool is_loaded;

        /// <summary>
        /// Walks pnl.Controls in collection order and checks the first RadioButton whose Text
        /// exactly matches pSelect_btn, then stops. If two buttons share a text, the earlier one in
        /// the collection wins. If none matches, the panel's current selection is left unchanged.
        /// Checking a button automatically clears its siblings in the same panel.
        /// </summary>
        private void setSelectRButton(string pSelect_btn, Panel pnl)
        {
            var enumerator = pnl.Controls.GetEnumerator();
            while (enumerator.MoveNext())
            {
                Control obj1 = (Control)enumerator.Current;
                if (obj1 is RadioButton)
                {
                    RadioButton radioButton = (RadioButton)obj1;
                    // With textCompare false this is an ordinal, case-sensitive comparison, and
                    // Operators.CompareString treats null as an empty string. So a null
                    // pSelect_btn matches a radio button whose Text is "".
                    if (Operators.CompareString(radioButton.Text, pSelect_btn, false) == 0)
                    {
                        radioButton.Checked = true;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Returns the Text of the first checked RadioButton among pPanel's direct children. If
        /// nothing is checked, or the panel holds no radio buttons, it returns the
        /// DIALOG_BEN_EXAM_ADD_EDIT_SRB_NAN resource string instead. Callers therefore always get a
        /// non-null string, provided that resource exists.
        /// </summary>
        private string getSelectRButton(Panel pPanel)
        {
            string str = My.Resources.Resources.DIALOG_BEN_EXAM_ADD_EDIT_SRB_NAN;
            var enumerator = pPanel.Controls.GetEnumerator();
            while (enumerator.MoveNext())
            {
                Control obj1 = (Control)enumerator.Current;
                if (obj1 is RadioButton)
                {
                    RadioButton radioButton = (RadioButton)obj1;
                    if (radioButton.Checked)
                    {
                        str = radioButton.Text;
                        break;
                    }
                }
            }
            return str;
        }

        /// <summary>
        /// The order of steps matters here. If checkInput returns false, the handler exits with the
        /// dialog still open and is_registered still false. Otherwise the flag is raised before
        /// writeSelectData and Close.
        /// </summary>
        private void btn_Click(object sender, EventArgs e)
        {
            if (!checkInput())
                return;
            is_registered = true;
            writeSelectData();
            Close();
        }

        /// <summary>
        /// This only closes the dialog, so is_registered and is_edit keep whatever values they
        /// already have.
        /// </summary>
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            Close();
        }

        /// <summary>
        /// The field defaults are reset before InitializeComponent, then the new-record title and
        /// the date are applied. mode is assigned twice, and both times it gets MODE_NEW. Load is
        /// subscribed first, but DialogBenExamAddEdit_Load runs only when the form loads, after
        /// this constructor has finished.
        /// </summary>
        public DialogBenExamAddEdit(string ben_exam_date)
        {
            Load += new EventHandler(DialogBenExamAddEdit_Load);
            is_registered = false;
            is_edit = false;
            this.ben_exam_date = "";
            mode = MODE_NEW;
            im_pk_str = "";
            is_loaded = false;
            InitializeComponent();
            Text = My.Resources.Resources.DIALOG_BEN_EXAM_ADD_EDIT_TITLE_NEW;
            // The parameter shares its name with the field, so the field is reached through this.
            // The "" assigned earlier is overwritten here.
            this.ben_exam_date = ben_exam_date;
            mode = MODE_NEW;
        }

        /// <summary>
        /// This constructor has the same setup sequence, except that the edit title is used and the
        /// data set is stored in place of a date. ben_exam_date stays "".
        /// </summary>
        internal DialogBenExamAddEdit(DataSet_BenExam pDs)
        {
            Load += new EventHandler(DialogBenExamAddEdit_Load);
            is_registered = false;
            is_edit = false;
            ben_exam_date = "";
            mode = MODE_NEW;
            im_pk_str = "";
            is_loaded = false;
            InitializeComponent();
            Text = My.Resources.Resources.DIALOG_BEN_EXAM_ADD_EDIT_TITLE_EDIT;
            ds_data = pDs;
            // This replaces the MODE_NEW assigned a few lines earlier.
            mode = MODE_EDIT;
        }

        /// <summary>
        /// The edit path does not call checkInput; its only gate is this confirmation.
        /// MessageBoxDefaultButton.Button2 makes No the default answer, so pressing Enter declines.
        /// Answering No leaves the dialog open and is_edit false.
        /// </summary>
        private void btn_edit_Click(object sender, EventArgs e)
        {
            DialogResult dialogResult = MessageBox.Show(My.Resources.Resources.DIALOG_BEN_EXAM_ADD_EDIT_STR_FOR_EDIT, My.Resources.Resources.DIALOG_BEN_EXAM_ADD_EDIT_TITLE_EDIT, MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2);
            if (dialogResult == DialogResult.Yes)
            {
                is_edit = true;
                // is_edit is raised before writeSelectData runs, just as is_registered is in the
                // add path.
                writeSelectData();
                Close();
            }
        }
    }
}
