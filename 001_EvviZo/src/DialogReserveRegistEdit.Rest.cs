/*
 * Fills the dialog from ds_reserve when it loads and lets the user edit the date, time, customer,
 * reason, label and reminder. On register, edit or register-and-move, ReadInput writes the boxes
 * back into ds_reserve, reserve_result records which button was used, and the dialog closes. Empty
 * name fields show a gray placeholder, which ReadInput turns back into an empty string.
 * Constructor_ProcFlag decides which buttons appear and whether the karte number can be typed.
 * check_date_and_time_value runs again whenever the date or time boxes are left.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogReserveRegistEdit
	{
		/// <summary>
		/// 表示: the reservation's values go into the boxes; the buttons follow the mode.
		/// </summary>
		private void DialogReserveRegistEdit_Load(object sender, EventArgs e)
		{
			// Hours are two-digit text from 00 to 23, so they match the hour part split from
			// ds_reserve.time.
			cbbx_time_hour.Items.Clear();
			for (int h = 0; h <= 23; h++) {
				cbbx_time_hour.Items.Add(h.ToString("00"));
			}
			cbbx_time_minute.Items.Clear();
			// Minutes go up in steps of 5: 00, 05, …, 55, which makes 12 items.
			for (int m = 0; m <= 55; m += 5) {
				cbbx_time_minute.Items.Add(m.ToString("00"));
			}
			c1cbbx_lbl_color.Items.Clear();
			label_index_map.Clear();
			for (int i = 0; i <= 9; i++) {
				// Items.Add returns the new item's index, so this maps each combo position to a
				// label number; with items added in order, position i maps to i.
				label_index_map[c1cbbx_lbl_color.Items.Add(i.ToString())] = i;
			}
			// The stored index is clamped to the 10 items: -3 gives 0 and 12 gives 9.
			c1cbbx_lbl_color.SelectedIndex = Math.Min(Math.Max(ds_reserve.label_index, 0), 9);

			tbx_date.Text = ds_reserve.nextvisit_date ?? "";
			string time = ds_reserve.time ?? "";
			// Only a value with a colon fills the boxes: "09:30" gives "09" and "30", while a
			// value without a colon leaves both boxes empty.
			if (time.Contains(":")) {
				cbbx_time_hour.Text = time.Split(':')[0];
				cbbx_time_minute.Text = time.Split(':')[1];
			}
			tbx_karte_no.Text = ds_reserve.karte_no ?? "";
			// An empty name shows the placeholder in dark gray, and ReadInput stores it as empty
			// again.
			tbx_custname_family.Text = string.IsNullOrEmpty(ds_reserve.custname_family) ? Program.kana_hyouji : ds_reserve.custname_family;
			tbx_custname_family.ForeColor = string.IsNullOrEmpty(ds_reserve.custname_family) ? Color.DarkGray : Color.Black;
			tbx_custname_first.Text = string.IsNullOrEmpty(ds_reserve.custname_first) ? "フリガナ" : ds_reserve.custname_first;
			tbx_custname_first.ForeColor = string.IsNullOrEmpty(ds_reserve.custname_first) ? Color.DarkGray : Color.Black;
			tbx_petname.Text = ds_reserve.petname ?? "";
			cbbx_reason_subject.Text = ds_reserve.reason_subject ?? "";
			tbx_reason_detail.Text = ds_reserve.reason_detail ?? "";
			cbx_reminder.Checked = ds_reserve.reminder;
			lbl_reminder_info.Visible = ds_reserve.reminder;

			// Edit mode shows only btn_edit; every other mode shows the two register buttons.
			btn_register.Visible = Constructor_ProcFlag != PROC_FLAG_EDIT;
			btn_register_and_move.Visible = Constructor_ProcFlag != PROC_FLAG_EDIT;
			btn_edit.Visible = Constructor_ProcFlag == PROC_FLAG_EDIT;
			// When the karte number is read-only, Shown moves the focus to the hour box instead.
			tbx_karte_no.ReadOnly = Constructor_ProcFlag == PROC_FLAG_NOT_EDIT_KARTE_NO;
			lbl_date.Text = tbx_date.Text;
			check_date_and_time_value(tbx_date.Text, cbbx_time_hour.Text, cbbx_time_minute.Text);
		}

		private void DialogReserveRegistEdit_Shown(object sender, EventArgs e)
		{
			if (tbx_karte_no.ReadOnly) {
				cbbx_time_hour.Focus();
			} else {
				tbx_karte_no.Focus();
			}
		}

		// The boxes' values back into ds_reserve.
		private bool ReadInput()
		{
			// Nothing is written to ds_reserve on this path, so a failed read leaves the
			// reservation unchanged.
			if (!Information.IsDate(tbx_date.Text)) {
				lbl_warn_time.Text = "※予約日を入力してください";
				lbl_warn_time.Visible = true;
				tbx_date.Focus();
				return false;
			}
			ds_reserve.nextvisit_date = Conversions.ToDate(tbx_date.Text).ToString(Program.DATE_FORMATx);
			// The time is empty only when both boxes are empty, so hour "10" with no minute gives
			// "10:".
			ds_reserve.time = (cbbx_time_hour.Text == "" && cbbx_time_minute.Text == "") ? "" : cbbx_time_hour.Text + ":" + cbbx_time_minute.Text;
			ds_reserve.karte_no = tbx_karte_no.Text;
			// Text equal to the placeholder is stored as empty, even when the user typed it.
			ds_reserve.custname_family = tbx_custname_family.Text == Program.kana_hyouji ? "" : tbx_custname_family.Text;
			ds_reserve.custname_first = tbx_custname_first.Text == "フリガナ" ? "" : tbx_custname_first.Text;
			ds_reserve.petname = tbx_petname.Text;
			ds_reserve.reason_subject = cbbx_reason_subject.Text;
			ds_reserve.reason_detail = tbx_reason_detail.Text;
			int index;
			// A position with no entry in the map, such as -1 when nothing is selected, is stored
			// as label 0.
			ds_reserve.label_index = label_index_map.TryGetValue(c1cbbx_lbl_color.SelectedIndex, out index) ? index : 0;
			ds_reserve.reminder = cbx_reminder.Checked;
			return true;
		}

		private void btn_register_Click(object sender, EventArgs e)
		{
			// The dialog closes only after a successful read, and reserve_result tells the caller
			// which button was used.
			if (ReadInput()) {
				reserve_result = Result.Registered;
				this.Close();
			}
		}

		private void btn_edit_Click(object sender, EventArgs e)
		{
			if (ReadInput()) {
				reserve_result = Result.Edited;
				this.Close();
			}
		}

		private void btn_register_and_move_Click(object sender, EventArgs e)
		{
			if (ReadInput()) {
				reserve_result = Result.RegistAndMove;
				this.Close();
			}
		}

		private void btn_today_Click(object sender, EventArgs e)
		{
			tbx_date.Text = DateAndTime.Today.ToString(Program.DATE_FORMATx);
		}

		private void btn_date_calendar_Click(object sender, EventArgs e)
		{
			TextBox tbx = tbx_date;
			// PointToScreen(0, Height) is the button's bottom-left corner on screen, so the
			// calendar opens just below it.
			FormCalendar dlg = new FormCalendar(btn_date_calendar.PointToScreen(new Point(0, btn_date_calendar.Height)), ref tbx);
			dlg.ShowDialog(this);
		}

		private void tbx_date_Enter(object sender, EventArgs e)
		{
			prev_text = tbx_date.Text;
		}

		private void tbx_date_Leave(object sender, EventArgs e)
		{
			// A date that parses is rewritten in DATE_FORMATx; text that does not parse is left as
			// typed and still goes to the check.
			if (Information.IsDate(tbx_date.Text)) {
				tbx_date.Text = Conversions.ToDate(tbx_date.Text).ToString(Program.DATE_FORMATx);
			}
			check_date_and_time_value(tbx_date.Text, cbbx_time_hour.Text, cbbx_time_minute.Text);
		}

		private void tbx_date_TextChanged(object sender, EventArgs e)
		{
			lbl_date.Text = tbx_date.Text;
		}

		// A karte number is digits and the hyphen.
		private void tbx_karte_no_Leave(object sender, EventArgs e)
		{
			// An empty box counts as valid and stays black; only a non-empty invalid number turns
			// red.
			tbx_karte_no.ForeColor = (tbx_karte_no.Text == "" || global::w.EtcFunction.IsValidKarteNo(tbx_karte_no.Text)) ? Color.Black : Color.Red;
		}

		private void tbx_karte_no_KeyUp(object sender, KeyEventArgs e)
		{
			// Enter runs the same check as leaving the box, without moving the focus.
			if (e.KeyCode == Keys.Enter) {
				tbx_karte_no_Leave(sender, e);
			}
		}

		// Hours and minutes take digits only.
		private void cbbx_time_hour_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Backspace is let through so digits can still be deleted.
			e.Handled = !char.IsDigit(e.KeyChar) && e.KeyChar != '\b';
		}

		private void cbbx_time_minute_KeyPress(object sender, KeyPressEventArgs e)
		{
			e.Handled = !char.IsDigit(e.KeyChar) && e.KeyChar != '\b';
		}

		private void cbbx_time_hour_Leave(object sender, EventArgs e)
		{
			apply_default_time();
		}

		private void cbbx_time_minute_Leave(object sender, EventArgs e)
		{
			apply_default_minute();
		}

		// An hour without minutes means on the hour.
		private void apply_default_time()
		{
			// Example: leaving the hour box with "14" and an empty minute box sets the minute to
			// "00", giving 14:00.
			if (cbbx_time_hour.Text != "" && cbbx_time_minute.Text == "") {
				cbbx_time_minute.Text = "00";
			}
			check_date_and_time_value(tbx_date.Text, cbbx_time_hour.Text, cbbx_time_minute.Text);
		}

		private void apply_default_minute()
		{
			// No default is filled in here; the date and time are only checked again.
			check_date_and_time_value(tbx_date.Text, cbbx_time_hour.Text, cbbx_time_minute.Text);
		}

		private void cbx_reminder_CheckedChanged(object sender, EventArgs e)
		{
			lbl_reminder_info.Visible = cbx_reminder.Checked;
		}
	}
}
