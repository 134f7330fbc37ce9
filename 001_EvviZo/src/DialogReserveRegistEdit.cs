/*
 * Dialog form for entering a new reservation or editing an existing one. Its data travels in the
 * nested DataSet_Reserve struct and its outcome in the nested Result enum. Each constructor seeds
 * ds_reserve and picks a mode flag; ShowDialog then runs the form modally and returns whatever
 * result was stored before the form closed. Control properties rewire their event handlers
 * whenever a control is assigned. The handlers manage the name-field placeholders, the
 * Enter-to-Tab date box, the hour and minute combo boxes and a warning label for past reservation
 * dates and times.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using C1.Win.C1Report;
using C1.Win.C1SuperTooltip;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogReserveRegistEdit : System.Windows.Forms.Form
	{
		/// <summary>
		/// Container for designer-created components; it is disposed only when Dispose is called
		/// with disposing set to true.
		/// </summary>
		private System.ComponentModel.IContainer components;

		internal virtual System.Windows.Forms.Label lbl_date { get; set; }
		internal virtual System.Windows.Forms.Label Label1 { get; set; }
		internal virtual System.Windows.Forms.Label Label11 { get; set; }
		internal virtual System.Windows.Forms.Label Label6 { get; set; }

		private System.Windows.Forms.TextBox _tbx_karte_no;
		/// <summary>
		/// The setter first detaches the handlers from the previous TextBox and then attaches them
		/// to the new one. Replacing the control therefore leaves exactly one subscription per
		/// event and none on the old instance.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox tbx_karte_no
		{
			get { return _tbx_karte_no; }
			set
			{
				if (_tbx_karte_no != null) {
					_tbx_karte_no.Leave -= tbx_karte_no_Leave;
					_tbx_karte_no.KeyUp -= tbx_karte_no_KeyUp;
					_tbx_karte_no.KeyDown -= tbx_karte_no_KeyDown;
				}
				_tbx_karte_no = value;
				if (_tbx_karte_no != null) {
					_tbx_karte_no.Leave += tbx_karte_no_Leave;
					_tbx_karte_no.KeyUp += tbx_karte_no_KeyUp;
					_tbx_karte_no.KeyDown += tbx_karte_no_KeyDown;
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label2 { get; set; }

		private System.Windows.Forms.TextBox _tbx_custname_family;
		/// <summary>
		/// Same detach-then-attach pattern, so the placeholder Enter and Leave handlers always
		/// follow whichever TextBox is currently assigned.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox tbx_custname_family
		{
			get { return _tbx_custname_family; }
			set
			{
				if (_tbx_custname_family != null) {
					_tbx_custname_family.Leave -= tbx_custname_family_Leave;
					_tbx_custname_family.Enter -= tbx_custname_family_Enter;
				}
				_tbx_custname_family = value;
				if (_tbx_custname_family != null) {
					_tbx_custname_family.Leave += tbx_custname_family_Leave;
					_tbx_custname_family.Enter += tbx_custname_family_Enter;
				}
			}
		}

		private System.Windows.Forms.TextBox _tbx_custname_first;
		internal virtual System.Windows.Forms.TextBox tbx_custname_first
		{
			get { return _tbx_custname_first; }
			set
			{
				if (_tbx_custname_first != null) {
					_tbx_custname_first.Leave -= tbx_custname_first_Leave;
					_tbx_custname_first.Enter -= tbx_custname_first_Enter;
				}
				_tbx_custname_first = value;
				if (_tbx_custname_first != null) {
					_tbx_custname_first.Leave += tbx_custname_first_Leave;
					_tbx_custname_first.Enter += tbx_custname_first_Enter;
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label3 { get; set; }
		internal virtual System.Windows.Forms.TextBox tbx_petname { get; set; }
		internal virtual System.Windows.Forms.Label Label4 { get; set; }
		internal virtual System.Windows.Forms.TextBox tbx_reason_detail { get; set; }
		internal virtual C1.Win.C1Input.C1TextBox C1TextBox_time { get; set; }
		internal virtual System.Windows.Forms.Label Label7 { get; set; }
		internal virtual System.Windows.Forms.ImageList ImageList1 { get; set; }

		private System.Windows.Forms.Button _btn_edit;
		/// <summary>
		/// Each button property below hooks only Click, except btn_today, which also hooks Paint so
		/// the handler can draw over the button face.
		/// </summary>
		internal virtual System.Windows.Forms.Button btn_edit
		{
			get { return _btn_edit; }
			set
			{
				if (_btn_edit != null) {
					_btn_edit.Click -= btn_edit_Click;
				}
				_btn_edit = value;
				if (_btn_edit != null) {
					_btn_edit.Click += btn_edit_Click;
				}
			}
		}

		private System.Windows.Forms.Button _btn_register;
		internal virtual System.Windows.Forms.Button btn_register
		{
			get { return _btn_register; }
			set
			{
				if (_btn_register != null) {
					_btn_register.Click -= btn_register_Click;
				}
				_btn_register = value;
				if (_btn_register != null) {
					_btn_register.Click += btn_register_Click;
				}
			}
		}

		private System.Windows.Forms.Button _btn_cancel;
		internal virtual System.Windows.Forms.Button btn_cancel
		{
			get { return _btn_cancel; }
			set
			{
				if (_btn_cancel != null) {
					_btn_cancel.Click -= btn_cancel_Click;
				}
				_btn_cancel = value;
				if (_btn_cancel != null) {
					_btn_cancel.Click += btn_cancel_Click;
				}
			}
		}

		internal virtual C1.Win.C1Input.C1ComboBox c1cbbx_lbl_color { get; set; }

		private System.Windows.Forms.Button _btn_register_and_move;
		internal virtual System.Windows.Forms.Button btn_register_and_move
		{
			get { return _btn_register_and_move; }
			set
			{
				if (_btn_register_and_move != null) {
					_btn_register_and_move.Click -= btn_register_and_move_Click;
				}
				_btn_register_and_move = value;
				if (_btn_register_and_move != null) {
					_btn_register_and_move.Click += btn_register_and_move_Click;
				}
			}
		}

		internal virtual System.Windows.Forms.ComboBox cbbx_reason_subject { get; set; }
		internal virtual System.Windows.Forms.Label Label5 { get; set; }

		private System.Windows.Forms.Button _btn_today;
		internal virtual System.Windows.Forms.Button btn_today
		{
			get { return _btn_today; }
			set
			{
				if (_btn_today != null) {
					_btn_today.Click -= btn_today_Click;
					_btn_today.Paint -= btn_today_Paint;
				}
				_btn_today = value;
				if (_btn_today != null) {
					_btn_today.Click += btn_today_Click;
					_btn_today.Paint += btn_today_Paint;
				}
			}
		}

		private System.Windows.Forms.TextBox _tbx_date;
		internal virtual System.Windows.Forms.TextBox tbx_date
		{
			get { return _tbx_date; }
			set
			{
				if (_tbx_date != null) {
					_tbx_date.Leave -= tbx_date_Leave;
					_tbx_date.Enter -= tbx_date_Enter;
					_tbx_date.TextChanged -= tbx_date_TextChanged;
					_tbx_date.KeyPress -= tbx_date_KeyPress;
				}
				_tbx_date = value;
				if (_tbx_date != null) {
					_tbx_date.Leave += tbx_date_Leave;
					_tbx_date.Enter += tbx_date_Enter;
					_tbx_date.TextChanged += tbx_date_TextChanged;
					_tbx_date.KeyPress += tbx_date_KeyPress;
				}
			}
		}

		private System.Windows.Forms.Button _btn_date_calendar;
		internal virtual System.Windows.Forms.Button btn_date_calendar
		{
			get { return _btn_date_calendar; }
			set
			{
				if (_btn_date_calendar != null) {
					_btn_date_calendar.Click -= btn_date_calendar_Click;
				}
				_btn_date_calendar = value;
				if (_btn_date_calendar != null) {
					_btn_date_calendar.Click += btn_date_calendar_Click;
				}
			}
		}

		internal virtual System.Windows.Forms.Panel Panel2 { get; set; }
		internal virtual System.Windows.Forms.Button btn_dummy { get; set; }

		private System.Windows.Forms.ComboBox _cbbx_time_hour;
		/// <summary>
		/// Hour and minute combo boxes get six handlers each. TextChanged clears the warning, Enter
		/// may open the list, and the index events call the default-time routines.
		/// </summary>
		internal virtual System.Windows.Forms.ComboBox cbbx_time_hour
		{
			get { return _cbbx_time_hour; }
			set
			{
				if (_cbbx_time_hour != null) {
					_cbbx_time_hour.KeyPress -= cbbx_time_hour_KeyPress;
					_cbbx_time_hour.SelectedIndexChanged -= cbbx_time_hour_SelectedIndexChanged;
					_cbbx_time_hour.SelectionChangeCommitted -= cbbx_time_hour_SelectionChangeCommitted;
					_cbbx_time_hour.TextChanged -= cbbx_time_hour_TextChanged;
					_cbbx_time_hour.Leave -= cbbx_time_hour_Leave;
					_cbbx_time_hour.Enter -= cbbx_time_hour_Enter;
				}
				_cbbx_time_hour = value;
				if (_cbbx_time_hour != null) {
					_cbbx_time_hour.KeyPress += cbbx_time_hour_KeyPress;
					_cbbx_time_hour.SelectedIndexChanged += cbbx_time_hour_SelectedIndexChanged;
					_cbbx_time_hour.SelectionChangeCommitted += cbbx_time_hour_SelectionChangeCommitted;
					_cbbx_time_hour.TextChanged += cbbx_time_hour_TextChanged;
					_cbbx_time_hour.Leave += cbbx_time_hour_Leave;
					_cbbx_time_hour.Enter += cbbx_time_hour_Enter;
				}
			}
		}

		internal virtual System.Windows.Forms.Label lbl_warn_time { get; set; }

		private System.Windows.Forms.ComboBox _cbbx_time_minute;
		internal virtual System.Windows.Forms.ComboBox cbbx_time_minute
		{
			get { return _cbbx_time_minute; }
			set
			{
				if (_cbbx_time_minute != null) {
					_cbbx_time_minute.KeyPress -= cbbx_time_minute_KeyPress;
					_cbbx_time_minute.SelectedIndexChanged -= cbbx_time_minute_SelectedIndexChanged;
					_cbbx_time_minute.SelectionChangeCommitted -= cbbx_time_minute_SelectionChangeCommitted;
					_cbbx_time_minute.TextChanged -= cbbx_time_minute_TextChanged;
					_cbbx_time_minute.Leave -= cbbx_time_minute_Leave;
					_cbbx_time_minute.Enter -= cbbx_time_minute_Enter;
				}
				_cbbx_time_minute = value;
				if (_cbbx_time_minute != null) {
					_cbbx_time_minute.KeyPress += cbbx_time_minute_KeyPress;
					_cbbx_time_minute.SelectedIndexChanged += cbbx_time_minute_SelectedIndexChanged;
					_cbbx_time_minute.SelectionChangeCommitted += cbbx_time_minute_SelectionChangeCommitted;
					_cbbx_time_minute.TextChanged += cbbx_time_minute_TextChanged;
					_cbbx_time_minute.Leave += cbbx_time_minute_Leave;
					_cbbx_time_minute.Enter += cbbx_time_minute_Enter;
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label8 { get; set; }

		private System.Windows.Forms.CheckBox _cbx_reminder;
		internal virtual System.Windows.Forms.CheckBox cbx_reminder
		{
			get { return _cbx_reminder; }
			set
			{
				if (_cbx_reminder != null) {
					_cbx_reminder.CheckedChanged -= cbx_reminder_CheckedChanged;
				}
				_cbx_reminder = value;
				if (_cbx_reminder != null) {
					_cbx_reminder.CheckedChanged += cbx_reminder_CheckedChanged;
				}
			}
		}

		internal virtual System.Windows.Forms.Panel pnl_reserve_time { get; set; }
		internal virtual System.Windows.Forms.Label lbl_reminder_info { get; set; }

		/// <summary>
		/// Starts as Cancel in every constructor, so closing the form without a handler storing
		/// another value makes ShowDialog report Cancel.
		/// </summary>
		private DialogReserveRegistEdit.Result reserve_result;
		/// <summary>
		/// Public so the caller can read the reservation data back after the dialog closes. Because
		/// DataSet_Reserve is a struct, this is the dialog's own copy and not the caller's
		/// variable.
		/// </summary>
		public DialogReserveRegistEdit.DataSet_Reserve ds_reserve;
		/// <summary>
		/// Holds one of the PROC_FLAG values below, recording which constructor built the form.
		/// </summary>
		private int Constructor_ProcFlag;
		private Dictionary<int, int> label_index_map;
		private string prev_text;

		/// <summary>
		/// Mode values: 0 for a new reservation, 1 for editing a passed-in reservation, 2 for a new
		/// reservation prefilled with a customer.
		/// </summary>
		private static readonly int PROC_FLAG_REGIST = 0;
		private static readonly int PROC_FLAG_EDIT = 1;
		private static readonly int PROC_FLAG_NOT_EDIT_KARTE_NO = 2;

		// フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// The finally block makes sure base.Dispose runs even if disposing the components
			// throws.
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
		/// Registration mode: only the visit date is seeded, taken as given from the reserve_date
		/// string.
		/// </summary>
		public DialogReserveRegistEdit(string reserve_date)
		{
			Load += new EventHandler(DialogReserveRegistEdit_Load);
			Shown += new EventHandler(DialogReserveRegistEdit_Shown);

			reserve_result = Result.Cancel;
			ds_reserve = new DataSet_Reserve();

			// The flag is set before InitializeComponent so it has a defined value while the
			// controls are being built. The value for this mode is assigned once construction
			// finishes.
			Constructor_ProcFlag = PROC_FLAG_REGIST;
			label_index_map = new Dictionary<int, int>();
			prev_text = "";

			InitializeComponent();

			Constructor_ProcFlag = PROC_FLAG_REGIST;

			ds_reserve.nextvisit_date = reserve_date;
		}

		/// <summary>
		/// Edit mode: the passed struct is copied into ds_reserve, replacing the empty instance
		/// created earlier. Edits in the dialog therefore do not reach the caller's variable until
		/// it reads ds_reserve back.
		/// </summary>
		public DialogReserveRegistEdit(DataSet_Reserve ds_reserve)
		{
			Load += new EventHandler(DialogReserveRegistEdit_Load);
			Shown += new EventHandler(DialogReserveRegistEdit_Shown);

			reserve_result = Result.Cancel;
			this.ds_reserve = new DataSet_Reserve();

			Constructor_ProcFlag = PROC_FLAG_REGIST;
			label_index_map = new Dictionary<int, int>();
			prev_text = "";

			InitializeComponent();

			Constructor_ProcFlag = PROC_FLAG_EDIT;
			//更新

			this.ds_reserve = ds_reserve;

		}

		/// <summary>
		/// Prefilled registration mode: the visit date defaults to today, formatted with
		/// Program.DATE_FORMATx, and the customer and pet fields come from the arguments.
		/// </summary>
		public DialogReserveRegistEdit(string karte_no, string cust_familyname, string cust_firstname, string pet_name)
		{
			Load += new EventHandler(DialogReserveRegistEdit_Load);
			Shown += new EventHandler(DialogReserveRegistEdit_Shown);

			reserve_result = Result.Cancel;
			ds_reserve = new DataSet_Reserve();

			Constructor_ProcFlag = PROC_FLAG_REGIST;
			label_index_map = new Dictionary<int, int>();
			prev_text = "";

			InitializeComponent();

			Constructor_ProcFlag = PROC_FLAG_NOT_EDIT_KARTE_NO;

			ds_reserve.nextvisit_date = DateAndTime.Today.ToString(Program.DATE_FORMATx);	//本日
			ds_reserve.karte_no = karte_no;
			ds_reserve.custname_family = cust_familyname;
			ds_reserve.custname_first = cust_firstname;
			ds_reserve.petname = pet_name;

		}

		private void init_state()
		{
		}

		/// <summary>
		/// Draws the ▼ glyph at offset (2,1) inside the button, using the button's own font, each
		/// time the button repaints.
		/// </summary>
		private void btn_today_Paint(System.Object sender, System.Windows.Forms.PaintEventArgs e)
		{
			//カレンダーアイコンを描画
			e.Graphics.DrawString("▼", ((Button)sender).Font, Brushes.Black, 2, 1);
		}

		/// <summary>
		/// Stores Cancel explicitly before closing, so ShowDialog reports Cancel for this button.
		/// </summary>
		private void btn_cancel_Click(System.Object sender, System.EventArgs e)
		{

			reserve_result = Result.Cancel;

			this.Close();

		}

		/// <summary>
		/// Hides Form.ShowDialog with new rather than overriding it, so only calls made through a
		/// DialogReserveRegistEdit reference return the Result. It blocks until the form closes,
		/// then returns reserve_result.
		/// </summary>
		public new DialogReserveRegistEdit.Result ShowDialog()
		{
			base.ShowDialog();

			return reserve_result;
		}

		/// <summary>
		/// Pressing Delete with the caret on a '-' removes the hyphen and everything after it.
		/// Example: with "123-45" and the caret at index 3, the text becomes "123" and the caret
		/// moves to 3. In every other case Delete behaves normally.
		/// </summary>
		private void tbx_karte_no_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			//'-'以降の文字を削除するため[Del]ｷｰか押されたら切り捨て
			if (e.KeyCode == Keys.Delete) {
				TextBox tbx = (TextBox)sender;
				//TextBoxでのキャレットの位置が最後の文字以外である場合
				if (tbx.SelectionStart < tbx.Text.Length) {
					char ch = tbx.Text[tbx.SelectionStart];
					if (ch.Equals('-')) {
						//'-'記号の場合はイベント処理等を行わない
						e.Handled = true;
						tbx.Text = tbx.Text.Substring(0, tbx.SelectionStart);
						tbx.SelectionStart = tbx.Text.Length;
					}
				}
			}
		}

		private void tbx_custname_family_Enter(object sender, System.EventArgs e)
		{
			// Clears the box only when it still shows the Program.kana_hyouji placeholder, so real
			// input is kept. The text colour switches to black for typing.
			TextBox tb = (TextBox)sender;
			if (tb.Text.Equals(Program.kana_hyouji)) {
				tb.Clear();
				tb.Update();
				tb.ForeColor = Color.Black;
			}
		}

		private void tbx_custname_family_Leave(object sender, System.EventArgs e)
		{
			// When the user leaves the box empty, the placeholder is restored in dark grey, so the
			// grey colour marks the box as holding no real value.
			TextBox tb = (TextBox)sender;
			if (tb.Text.Equals("")) {
				tb.Text = Program.kana_hyouji;
				tb.Update();
				tb.ForeColor = Color.DarkGray;
			}
		}

		private void tbx_custname_first_Enter(object sender, System.EventArgs e)
		{
			TextBox tb = (TextBox)sender;
			// Works the same way as the family-name handlers, but compares against a fixed literal
			// placeholder instead of Program.kana_hyouji.
			if (tb.Text.Equals("フリガナ")) {
				tb.Clear();
				tb.Update();
				tb.ForeColor = Color.Black;
			}
		}

		private void tbx_custname_first_Leave(object sender, System.EventArgs e)
		{
			TextBox tb = (TextBox)sender;
			if (tb.Text.Equals("")) {
				tb.Text = "フリガナ";
				tb.Update();
				tb.ForeColor = Color.DarkGray;
			}
		}

		private void tbx_date_KeyPress(System.Object sender, System.Windows.Forms.KeyPressEventArgs e)
		{
			// Character 13 is Enter. Marking it handled stops default processing, and the sent TAB
			// moves focus to the next control, so Enter works as field navigation.
			if (e.KeyChar == Convert.ToChar(13)) {
				e.Handled = true;
				System.Windows.Forms.SendKeys.Send("{TAB}");
			}
		}

		private void cbbx_time_hour_Enter(object sender, System.EventArgs e)
		{

			ComboBox cbbx = (ComboBox)sender;

			// The list is opened automatically only when no time has been chosen yet.
			if (cbbx.Text == "") {
				setInitComboBox(cbbx);
			}

		}

		private void cbbx_time_minute_Enter(object sender, System.EventArgs e)
		{

			ComboBox cbbx = (ComboBox)sender;

			if (cbbx.Text == "") {
				setInitComboBox(cbbx);
			}

		}

		private void cbbx_time_hour_TextChanged(object sender, System.EventArgs e)
		{

			// Any edit to the hour hides the warning. It only reappears when
			// check_date_and_time_value runs again.
			lbl_warn_time.Text = "";
			lbl_warn_time.Visible = false;

		}

		private void cbbx_time_minute_TextChanged(object sender, System.EventArgs e)
		{

			lbl_warn_time.Text = "";
			lbl_warn_time.Visible = false;

		}

		private void check_date_and_time_value(string argdate, string arghour, string argminute)
		{

			// Decides the warning label's state. An unparseable date or an empty hour and minute
			// hides it, a date before today gives the past-date warning, and otherwise the
			// combined date and time is parsed and compared with the current time.
			if (Information.IsDate(argdate)) {
				//予約日が過去の場合は警告する
				if (DateAndTime.DateDiff(DateInterval.Day, DateAndTime.Today, Conversions.ToDate(argdate), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) >= 0) {
					// The time check is skipped only when both hour and minute are empty; if only
					// one is filled, the combined string is still parsed.
					if (!(argminute == "" && arghour == "")) {

						string validation_date = argdate + @"/ " + arghour + @":" + argminute;

						System.DateTime current_time;

						// A string that does not parse shows the invalid-time warning rather than
						// the past warning.
						if (System.DateTime.TryParse(validation_date, out current_time)) {
							//正常に日付と時刻を取ることが出来た場合
							System.DateTime time_chk = current_time;
							// The current time is formatted with Program.FORMAT_DATE_TIME_SEC_3
							// and converted back before comparing. Example: for today at 09:30
							// while the clock shows 10:00, Compare returns a negative value and
							// the past-time warning is shown.
							if (System.DateTime.Compare(time_chk, Conversions.ToDate(DateAndTime.Now.ToString(Program.FORMAT_DATE_TIME_SEC_3))) < 0) {
								lbl_warn_time.Text = "※予約日時が過去です";
								lbl_warn_time.Visible = true;
							} else {
								lbl_warn_time.Text = ""; //ﾜｰﾆﾝｸﾞを消す
								lbl_warn_time.Visible = false;
							}
						} else {
							lbl_warn_time.Text = "※予約時刻が妥当ではない値を示しています";
							lbl_warn_time.Visible = true;
						}

					} else {
						//空の場合は何もしない
						lbl_warn_time.Text = "";
						lbl_warn_time.Visible = false;
					}
				} else {
					lbl_warn_time.Text = "※予約日が過去です。";
					lbl_warn_time.Visible = true;
				}
			} else {
				//空の場合は何もしない
				lbl_warn_time.Text = "";
				lbl_warn_time.Visible = false;
			}
		}

		private void setInitComboBox(System.Windows.Forms.ComboBox cbbx)
		{
			// The list opens only when the box is empty and does not report focus. The cursor is
			// reset to the default arrow at the same time.
			if (cbbx.Text == "" && !cbbx.Focused) {
				cbbx.DroppedDown = true;
				Cursor = Cursors.Default;
			}
		}

		private void cbbx_time_hour_SelectionChangeCommitted(System.Object sender, System.EventArgs e)
		{

			// Both hour events call the same routine, so a programmatic change of the selected
			// index triggers it as well as a user pick.
			apply_default_time();

		}

		private void cbbx_time_hour_SelectedIndexChanged(System.Object sender, System.EventArgs e)
		{

			apply_default_time();

		}

		private void cbbx_time_minute_SelectionChangeCommitted(System.Object sender, System.EventArgs e)
		{
		}

		private void cbbx_time_minute_SelectedIndexChanged(System.Object sender, System.EventArgs e)
		{

			// For the minute box, only SelectedIndexChanged calls a routine.
			apply_default_minute();

		}

		/// <summary>
		/// Reservation record passed into and read out of the dialog. Because it is a value type,
		/// assigning it copies every field.
		/// </summary>
		public struct DataSet_Reserve
		{
			public int reserve_id;
			public string nextvisit_date;
			public string time;
			public string karte_no;
			public string custname_family;
			public string custname_first;
			public string petname;
			public string reason_subject;
			public string reason_detail;
			public bool is_dead;
			public string insurance_plancode;
			public string insurance_no;
			/// <summary>
			/// Both label_index and reminder have no backing control property shown here.
			/// </summary>
			public int label_index;
			public bool reminder;
		}

		/// <summary>
		/// Explicit values 0 to 3. Cancel is the default outcome that ShowDialog reports.
		/// </summary>
		public enum Result : int
		{
			Registered = 0,
			Edited = 1,
			RegistAndMove = 2,
			Cancel = 3,
		}
	}
}
