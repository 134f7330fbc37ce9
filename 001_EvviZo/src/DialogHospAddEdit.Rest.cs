/*
 * Fills the stay editing dialog from hosp_data_. On OK it checks the two dates and writes the
 * boxes back into that same object, then closes with OK. The calendar buttons open FormCalendar
 * over a date box, the today button sets the discharge date, and the deposits button appends items
 * ticked in DialogHospDepositAdd. Dates are saved in the Main.date9 format whatever form the user
 * typed.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace EvviZo
{
	public partial class DialogHospAddEdit
	{
		/// <summary>
		/// The stay's values go into the boxes; a new stay starts today.
		/// </summary>
		private void Form_Load(object sender, EventArgs e)
		{
			HospDataSet h = this.hosp_data_;
			this.lbl_karte_no.Text = h.karte_no ?? "";
			this.lbl_cust_name.Text = h.cust_name ?? "";
			this.lbl_pet_name.Text = h.pet_name ?? "";
			this.lbl_pet_kind.Text = h.pet_kind ?? "";
			// When edit_or_add_ is set, or the stay already has a hospitalisation date, that value
			// is kept as it is; otherwise the box starts with today's date.
			this.tbx_calendar_hosp.Text = (this.edit_or_add_ || !string.IsNullOrEmpty(h.hosp_date)) ? h.hosp_date : DateAndTime.Today.ToString(Main.date9);
			this.tbx_calendar_dischg.Text = h.dischg_date ?? "";
			this.cbbx_hosp_type.Text = h.hosp_type ?? "";
			this.cbbx_cage_no.Text = h.cage_no ?? "";
			this.tbx_notes.Text = h.notes ?? "";
			this.tbx_deposits.Text = h.deposits ?? "";
			this.cbx_is_plan.Checked = h.is_plan;
		}

		/// <summary>
		/// OK: the boxes back into the stay (dates checked first); the caller writes it.
		/// </summary>
		private void ok_button_Click(object sender, EventArgs e)
		{
			// The hospitalisation date is required. A failing box is tinted and focused and
			// nothing is written; ShowCalendar later puts the normal colour back.
			if (!Information.IsDate(this.tbx_calendar_hosp.Text))
			{
				this.tbx_calendar_hosp.BackColor = Color.MistyRose;
				this.tbx_calendar_hosp.Focus();
				return;
			}
			// An empty discharge date is allowed and is stored as an empty string.
			if (this.tbx_calendar_dischg.Text != "" && !Information.IsDate(this.tbx_calendar_dischg.Text))
			{
				this.tbx_calendar_dischg.BackColor = Color.MistyRose;
				this.tbx_calendar_dischg.Focus();
				return;
			}
			HospDataSet h = this.hosp_data_;
			// Parsing and then reformatting normalises the typed text, so any form that IsDate
			// accepts is stored in Main.date9 format.
			h.hosp_date = DateTime.Parse(this.tbx_calendar_hosp.Text).ToString(Main.date9);
			h.dischg_date = this.tbx_calendar_dischg.Text == "" ? "" : DateTime.Parse(this.tbx_calendar_dischg.Text).ToString(Main.date9);
			h.hosp_type = this.cbbx_hosp_type.Text;
			h.cage_no = this.cbbx_cage_no.Text;
			h.notes = this.tbx_notes.Text;
			h.deposits = this.tbx_deposits.Text;
			h.is_plan = this.cbx_is_plan.Checked;
			base.DialogResult = DialogResult.OK;
			base.Close();
		}

		private void btn_calendar_hosp_Click(object sender, EventArgs e)
		{
			ShowCalendar(this.btn_calendar_hosp, this.tbx_calendar_hosp);
		}

		private void btn_calendar_discharge_Click(object sender, EventArgs e)
		{
			ShowCalendar(this.btn_calendar_discharge, this.tbx_calendar_dischg);
		}

		private void ShowCalendar(Control button, TextBox target)
		{
			TextBox tbx = target;
			// Clears any error tint left by ok_button_Click, then opens the calendar just below
			// the button's lower-left corner in screen coordinates.
			target.BackColor = SystemColors.Window;
			FormCalendar dlg = new FormCalendar(button.PointToScreen(new Point(0, button.Height)), ref tbx);
			dlg.ShowDialog(this);
		}

		// Discharge today.
		private void btn_today_Click(object sender, EventArgs e)
		{
			this.tbx_calendar_dischg.Text = DateAndTime.Today.ToString(Main.date9);
		}

		/// <summary>
		/// The items ticked in DialogHospDepositAdd are added to the deposits text.
		/// </summary>
		private void btn_add_deposits_Click(object sender, EventArgs e)
		{
			DialogHospDepositAdd dlg = new DialogHospDepositAdd();
			if (dlg.ShowDialog(this) != DialogResult.OK)
			{
				return;
			}
			List<string> items = new List<string>();
			foreach (CheckBox cbx in new CheckBox[] { dlg.cbx1, dlg.cbx2, dlg.cbx3, dlg.cbx4, dlg.cbx5 })
			{
				// An item already found anywhere in the text is skipped. For example, with
				// deposits "A" and A and B both ticked, only B is added. A ticked box with empty
				// text is also skipped, because every string contains the empty string.
				if (cbx.Checked && !this.tbx_deposits.Text.Contains(cbx.Text))
				{
					items.Add(cbx.Text);
				}
			}
			if (items.Count > 0)
			{
				// The existing text is trimmed, and the separator is added only when that text is
				// not empty. The example above gives "A、B".
				this.tbx_deposits.Text = (this.tbx_deposits.Text.Trim() == "" ? "" : this.tbx_deposits.Text.Trim() + "、") + string.Join("、", items);
			}
		}
	}
}
