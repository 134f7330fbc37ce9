/*
 * Defines a modal Windows Forms dialog that receives a data row, a visitor id and a pet's name,
 * birthday and sex from its caller and keeps them in fields for the form's handlers.
 * Designer-style properties wrap each control field and move the event subscriptions whenever a
 * control instance is assigned, so the click, text-change and focus handlers stay attached to the
 * current control. Cancel closes the dialog with a Cancel result. The helpers read one integer
 * from the database using the shared connection string, check the pet name's byte size against a
 * limit, split an age into whole years and months, and validate and reformat a typed birthday,
 * restoring an earlier value and warning the user when the text is rejected.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using kk = global::g.kk;
using FormMain = w.ac;
using CommonUtil = w.EtcFunction;

namespace EvviZo
{
    [DesignerGenerated]
    public partial class DialogEparkPetAdd : Form
    {
        /// <summary>
        /// Holds components created by InitializeComponent that need disposal; it can be null,
        /// which Dispose checks before disposing it.
        /// </summary>
        private IContainer components;

        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;
        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;
        [AccessedThroughProperty("btn_ok")]
        private Button _btn_ok;
        [AccessedThroughProperty("gbx_p2_pet")]
        private GroupBox _gbx_p2_pet;
        [AccessedThroughProperty("tbx_pet_birthday")]
        private TextBox _tbx_pet_birthday;
        [AccessedThroughProperty("btn_pet_calender")]
        private Button _btn_pet_calender;
        [AccessedThroughProperty("tbx_p2_pet_age")]
        private TextBox _tbx_p2_pet_age;
        [AccessedThroughProperty("cbbx_pet_sex")]
        private ComboBox _cbbx_pet_sex;
        [AccessedThroughProperty("cbbx_pet_kind")]
        private ComboBox _cbbx_pet_kind;
        [AccessedThroughProperty("tbx_pet_name")]
        private TextBox _tbx_pet_name;
        [AccessedThroughProperty("lbl_pet_warn")]
        private Label _lbl_pet_warn;
        [AccessedThroughProperty("Label11")]
        private Label _Label11;
        [AccessedThroughProperty("Label36")]
        private Label _Label36;
        [AccessedThroughProperty("Label55")]
        private Label _Label55;
        [AccessedThroughProperty("Label16")]
        private Label _Label16;
        [AccessedThroughProperty("Label31")]
        private Label _Label31;
        [AccessedThroughProperty("Label7")]
        private Label _Label7;
        [AccessedThroughProperty("lbl_cust_name")]
        private Label _lbl_cust_name;
        [AccessedThroughProperty("Label4")]
        private Label _Label4;
        [AccessedThroughProperty("lbl_cust_no")]
        private Label _lbl_cust_no;
        [AccessedThroughProperty("lbl_karte_no")]
        private Label _lbl_karte_no;
        [AccessedThroughProperty("Label1")]
        private Label _Label1;
        [AccessedThroughProperty("Label2")]
        private Label _Label2;
        [AccessedThroughProperty("Label3")]
        private Label _Label3;
        [AccessedThroughProperty("Panel2")]
        private Panel _Panel2;

        /// <summary>
        /// Caller's row, null until the constructor stores the argument.
        /// </summary>
        private DataRow _row;
        /// <summary>
        /// -1 is the value held before the constructor copies the caller's id.
        /// </summary>
        private int _visitorId;
        private string _petName;
        private string _petBirthday;
        private int _petSex;
        /// <summary>
        /// Starts as an empty string, like the other text fields, before any handler runs.
        /// </summary>
        private string _orgValue;

        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            // The finally block makes sure the base Form is disposed even if disposing the
            // components throws.
            try
            {
                if (disposing && this.components != null)
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        internal virtual Panel Panel1
        {
            get { return this._Panel1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Panel1 = value; }
        }

        internal virtual Button btn_cancel
        {
            get { return this._btn_cancel; }
            // Synchronized locks on this instance, so two assignments cannot interleave their
            // unsubscribe and subscribe steps.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A new delegate can still remove the old subscription because delegates compare
                // equal when they wrap the same method on the same target. Unsubscribing first
                // stops the replaced button from calling into this form, and the null checks cover
                // the first assignment and setting the control to null.
                EventHandler handler = new EventHandler(this.btn_cancel_Click);
                if (this._btn_cancel != null)
                {
                    this._btn_cancel.Click -= handler;
                }
                this._btn_cancel = value;
                if (this._btn_cancel != null)
                {
                    this._btn_cancel.Click += handler;
                }
            }
        }

        internal virtual Button btn_ok
        {
            get { return this._btn_ok; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_ok_Click);
                if (this._btn_ok != null)
                {
                    this._btn_ok.Click -= handler;
                }
                this._btn_ok = value;
                if (this._btn_ok != null)
                {
                    this._btn_ok.Click += handler;
                }
            }
        }

        internal virtual GroupBox gbx_p2_pet
        {
            get { return this._gbx_p2_pet; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._gbx_p2_pet = value; }
        }

        internal virtual TextBox tbx_pet_birthday
        {
            get { return this._tbx_pet_birthday; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The birthday box needs three handlers, for leaving, entering and text changes,
                // all moved together when the control is replaced.
                EventHandler leaveHandler = new EventHandler(this.tbx_pet_birthday_Leave);
                EventHandler enterHandler = new EventHandler(this.tbx_pet_birthday_Enter);
                EventHandler textChangedHandler = new EventHandler(this.tbx_pet_birthday_TextChanged);
                if (this._tbx_pet_birthday != null)
                {
                    this._tbx_pet_birthday.Leave -= leaveHandler;
                    this._tbx_pet_birthday.Enter -= enterHandler;
                    this._tbx_pet_birthday.TextChanged -= textChangedHandler;
                }
                this._tbx_pet_birthday = value;
                if (this._tbx_pet_birthday != null)
                {
                    this._tbx_pet_birthday.Leave += leaveHandler;
                    this._tbx_pet_birthday.Enter += enterHandler;
                    this._tbx_pet_birthday.TextChanged += textChangedHandler;
                }
            }
        }

        internal virtual Button btn_pet_calender
        {
            get { return this._btn_pet_calender; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_pet_calender_Click);
                if (this._btn_pet_calender != null)
                {
                    this._btn_pet_calender.Click -= handler;
                }
                this._btn_pet_calender = value;
                if (this._btn_pet_calender != null)
                {
                    this._btn_pet_calender.Click += handler;
                }
            }
        }

        internal virtual TextBox tbx_p2_pet_age
        {
            get { return this._tbx_p2_pet_age; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._tbx_p2_pet_age = value; }
        }

        internal virtual ComboBox cbbx_pet_sex
        {
            get { return this._cbbx_pet_sex; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._cbbx_pet_sex = value; }
        }

        internal virtual ComboBox cbbx_pet_kind
        {
            get { return this._cbbx_pet_kind; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._cbbx_pet_kind = value; }
        }

        internal virtual TextBox tbx_pet_name
        {
            get { return this._tbx_pet_name; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_pet_name_TextChanged);
                if (this._tbx_pet_name != null)
                {
                    this._tbx_pet_name.TextChanged -= handler;
                }
                this._tbx_pet_name = value;
                if (this._tbx_pet_name != null)
                {
                    this._tbx_pet_name.TextChanged += handler;
                }
            }
        }

        internal virtual Label lbl_pet_warn
        {
            get { return this._lbl_pet_warn; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._lbl_pet_warn = value; }
        }

        internal virtual Label Label11
        {
            get { return this._Label11; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label11 = value; }
        }

        internal virtual Label Label36
        {
            get { return this._Label36; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label36 = value; }
        }

        internal virtual Label Label55
        {
            get { return this._Label55; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label55 = value; }
        }

        internal virtual Label Label16
        {
            get { return this._Label16; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label16 = value; }
        }

        internal virtual Label Label31
        {
            get { return this._Label31; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label31 = value; }
        }

        internal virtual Label Label7
        {
            get { return this._Label7; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label7 = value; }
        }

        internal virtual Label lbl_cust_name
        {
            get { return this._lbl_cust_name; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._lbl_cust_name = value; }
        }

        internal virtual Label Label4
        {
            get { return this._Label4; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label4 = value; }
        }

        internal virtual Label lbl_cust_no
        {
            get { return this._lbl_cust_no; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._lbl_cust_no = value; }
        }

        internal virtual Label lbl_karte_no
        {
            get { return this._lbl_karte_no; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._lbl_karte_no = value; }
        }

        internal virtual Label Label1
        {
            get { return this._Label1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label1 = value; }
        }

        internal virtual Label Label2
        {
            get { return this._Label2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label2 = value; }
        }

        internal virtual Label Label3
        {
            get { return this._Label3; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label3 = value; }
        }

        internal virtual Panel Panel2
        {
            get { return this._Panel2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Panel2 = value; }
        }

        public DialogEparkPetAdd(DataRow row, int visitor_id, string pet_name, string pet_birthday, int pet_sex)
        {
            // Load is hooked before InitializeComponent, so the handler is in place before any
            // control exists; it fires only when the form is shown.
            base.Load += new EventHandler(this.DialogEparkPetAdd_Load);
            this._row = null;
            this._visitorId = -1;
            this._petName = "";
            this._petBirthday = "";
            this._petSex = 0;
            this._orgValue = "";
            // The fields hold their defaults while InitializeComponent builds the controls, and
            // the caller's values are stored only afterwards; they are all set before Load can
            // fire.
            this.InitializeComponent();
            this._row = row;
            this._visitorId = visitor_id;
            this._petName = pet_name;
            this._petBirthday = pet_birthday;
            this._petSex = pet_sex;
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            // Setting DialogResult before Close makes the caller's ShowDialog return Cancel.
            this.DialogResult = DialogResult.Cancel;
            this.Close();
        }

        /// <summary>
        /// Returns the integer from the first column of the first row the query yields, or -1 when
        /// opening the connection, running the query or converting the value throws.
        /// </summary>
        private int GetQueryResult()
        {
            int result = -1;
            SqlConnection sqlConnection = new SqlConnection(FormMain.conn_string);
            try
            {
                sqlConnection.Open();
                SqlCommand sqlCommand = sqlConnection.CreateCommand();
                // The command text comes from CreateSql and runs on a connection opened with
                // FormMain.conn_string.
                sqlCommand.CommandText = this.CreateSql();
                result = Conversions.ToInteger(sqlCommand.ExecuteScalar());
            }
            catch (Exception ex)
            {
                // The exception is recorded in the Visual Basic Err state and cleared at once, so
                // a failure shows up only as the -1 result.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            finally
            {
                // Disposing in finally closes the connection on both the success and the error
                // path.
                if (sqlConnection != null)
                {
                    ((IDisposable)sqlConnection).Dispose();
                }
            }
            return result;
        }

        /// <summary>
        /// Compares the text's size in bytes, as computed by CommonUtil.GetByteSizeFromString, not
        /// its character count, against FormMain.MAX_PETNAME; a size equal to the limit passes.
        /// </summary>
        private bool IsPetNameLengthValid(TextBox txt_name)
        {
            int size = CommonUtil.GetByteSizeFromString(txt_name.Text);
            return size <= FormMain.MAX_PETNAME;
        }

        /// <summary>
        /// Works from the calendar differences between today and the birthday, borrowing a month
        /// when the day difference is negative and a year when the month difference is negative.
        /// Example: a year difference of 4, a month difference of -2 and a day difference of -5
        /// give months -3, then years 3 and months 9.
        /// </summary>
        private string[] CalcAge(DateTime birthday)
        {
            int years = checked(DateTime.Now.Year - birthday.Year);
            int months = checked(DateTime.Now.Month - birthday.Month);
            int days = checked(DateTime.Now.Day - birthday.Day);
            if (days < 0)
            {
                // Today's day of the month is before the birthday's, so the current month is not
                // complete yet.
                months = checked(months - 1);
            }
            if (months < 0)
            {
                years = checked(years - 1);
                // Adding 12 turns a negative month difference into the months since the last
                // birthday; -3 becomes 9.
                months = checked(12 + months);
            }
            // Both values are returned as strings, years first and months second.
            return new string[] { years.ToString(), months.ToString() };
        }

        /// <summary>
        /// Returns true when the text is empty or accepted, and reformats accepted text in place.
        /// On rejection it shows a warning, gives focus back to the box, puts org_val back and
        /// returns false.
        /// </summary>
        private bool CheckBirthdayInput(TextBox txt_tmp, string org_val)
        {
            bool result;
            // An empty box is accepted unchanged, so the birthday can be cleared.
            if (Operators.CompareString(txt_tmp.Text, "", false) == 0)
            {
                result = true;
            }
            else
            {
                bool flag = false;
                // Splits on the separator string from kk.xpw(); the number of parts decides
                // whether the text is treated as a year alone or as a fuller date.
                string[] array = Strings.Split(txt_tmp.Text, Conversions.ToString(kk.xpw()), -1, CompareMethod.Binary);
                int num = array.Length;
                if (num == 1)
                {
                    // Limiting the text to nine characters keeps Conversions.ToInteger from
                    // overflowing an int.
                    if (Versioned.IsNumeric(array[0]) && array[0].Length < 10)
                    {
                        int a = Conversions.ToInteger(array[0]);
                        // The range is inclusive at both ends. The non-short-circuit & only
                        // evaluates two comparisons and has no side effects.
                        if (a >= 1950 & a <= 2050)
                        {
                            // A lone year inside the range is rewritten using the format string
                            // from kk.aawc().
                            txt_tmp.Text = a.ToString(Conversions.ToString(kk.aawc()));
                        }
                        else
                        {
                            // A numeric year outside 1950 to 2050 gets its own warning dialog and
                            // returns false at once, without also showing the general format
                            // message below.
                            DialogDefault dialog = new DialogDefault(Conversions.ToString(kk.abmy()), Conversions.ToString(kk.yxp()), MessageBoxButtons.OK, SystemIcons.Exclamation);
                            dialog.ShowDialog(this);
                            txt_tmp.Focus();
                            txt_tmp.Text = org_val;
                            if (Operators.CompareString(org_val, "", false) != 0)
                            {
                                // When a non-empty value is restored, the caret moves to its end;
                                // an empty restore leaves the selection alone.
                                txt_tmp.SelectionStart = txt_tmp.Text.Length;
                            }
                            result = false;
                            return result;
                        }
                    }
                    else
                    {
                        // A single part that is not numeric, or is ten or more characters long,
                        // falls through to the general format warning.
                        flag = true;
                    }
                }
                else if (num == 2 || num == 3)
                {
                    // Only the first part is checked as a year here; the whole text must then also
                    // parse as a date.
                    if (Versioned.IsNumeric(array[0]) && array[0].Length < 10)
                    {
                        int num2 = Conversions.ToInteger(array[0]);
                        if (num2 >= 1950 & num2 <= 2050)
                        {
                            if (Information.IsDate(txt_tmp.Text))
                            {
                                // Two parts and three parts are written back in different formats,
                                // from kk.abna() and kk.ydn() respectively.
                                if (array.Length == 2)
                                {
                                    txt_tmp.Text = Conversions.ToDate(txt_tmp.Text).ToString(Conversions.ToString(kk.abna()));
                                }
                                else
                                {
                                    txt_tmp.Text = Conversions.ToDate(txt_tmp.Text).ToString(Conversions.ToString(kk.ydn()));
                                }
                            }
                            else
                            {
                                // The year is in range but the whole text does not parse as a
                                // date, so the general format warning is shown.
                                flag = true;
                            }
                        }
                        else
                        {
                            DialogDefault dialog2 = new DialogDefault(Conversions.ToString(kk.abmy()), Conversions.ToString(kk.yxp()), MessageBoxButtons.OK, SystemIcons.Exclamation);
                            dialog2.ShowDialog(this);
                            txt_tmp.Focus();
                            txt_tmp.Text = org_val;
                            if (Operators.CompareString(org_val, "", false) != 0)
                            {
                                txt_tmp.SelectionStart = txt_tmp.Text.Length;
                            }
                            result = false;
                            return result;
                        }
                    }
                    else
                    {
                        flag = true;
                    }
                }
                else
                {
                    // Four or more parts are always rejected with the general format warning.
                    flag = true;
                }
                if (flag)
                {
                    // Builds the warning from fixed strings and today's date rendered in several
                    // formats, so the example inputs shown always match the current day.
                    string text = Conversions.ToString(kk.avlk()) + DateTime.Today.ToString(Conversions.ToString(kk.aldw())) + Conversions.ToString(kk.avll()) + DateTime.Today.ToString(Conversions.ToString(kk.abna())) + Conversions.ToString(kk.avll()) + DateTime.Today.ToString(Conversions.ToString(kk.ydn())) + Conversions.ToString(kk.avlm()) + DateTime.Today.ToString(Conversions.ToString(kk.abgt())) + Conversions.ToString(kk.abnc());
                    // Unlike the range warning, this one uses a standard MessageBox rather than
                    // DialogDefault.
                    MessageBox.Show(text, Conversions.ToString(kk.yxp()), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    txt_tmp.Focus();
                    // Restoring org_val discards the rejected text, so the box goes back to the
                    // value it held before.
                    txt_tmp.Text = org_val;
                    if (Operators.CompareString(org_val, "", false) != 0)
                    {
                        txt_tmp.SelectionStart = txt_tmp.Text.Length;
                    }
                }
                // Paths that reach this line without setting the flag were accepted and
                // reformatted above, so the result is true only when no format problem was found.
                result = !flag;
            }
            return result;
        }
    }
}
