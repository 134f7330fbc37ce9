/*
 * Edits the one reservation held in G_ds_reserve. Load fills the hour, minute and label lists,
 * copies the reservation's fields into the controls and shows the pet's reservations. A change of
 * the day label stores the day and reloads that day's grid from the reserve table. The time boxes
 * accept digits only and are checked when focus leaves them. 登録 writes the controls back into
 * G_ds_reserve and hands it to Regist, closing with OK only when that succeeds.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using Module1 = App.Settings;

namespace EvviZo
{
	public partial class DialogReserveAddFromCust
	{
		private void DialogReserveAddFromCust_Load(object sender, EventArgs e)
		{
			c1tt = new C1.Win.C1SuperTooltip.C1SuperTooltip();
			cbbx_time_hour.Items.Clear();
			// Hours run 00 to 23; minutes run 00 to 55 in steps of 5, giving twelve items.
			for (int h = 0; h <= 23; h++)
			{
				cbbx_time_hour.Items.Add(h.ToString("00"));
			}
			cbbx_time_minute.Items.Clear();
			for (int m = 0; m <= 55; m += 5)
			{
				cbbx_time_minute.Items.Add(m.ToString("00"));
			}
			c1cbbx_lbl_color.Items.Clear();
			lbl_color_firstkey.Clear();
			for (int i = 0; i <= 9; i++)
			{
				// Items.Add returns the new index, so lbl_color_firstkey maps each list index from
				// 0 to 9 to the same label number.
				lbl_color_firstkey[c1cbbx_lbl_color.Items.Add(i.ToString())] = i;
			}
			// The stored label is clamped to the range 0 to 9; for example, -1 gives 0 and 12
			// gives 9.
			c1cbbx_lbl_color.SelectedIndex = Math.Min(Math.Max(G_ds_reserve.label_index, 0), 9);
			lbl_custname_fam.Text = G_ds_reserve.custname_family;
			lbl_custname_fst.Text = G_ds_reserve.custname_first;
			lbl_petname.Text = G_ds_reserve.petname;
			cbbx_reason_subject.Text = G_ds_reserve.reason_subject;
			tbx_reason_detail.Text = G_ds_reserve.reason_detail;
			// A null time counts as empty. "09:30" splits into hour 09 and minute 30; a time
			// without a colon leaves both boxes as they are.
			string time = G_ds_reserve.time ?? "";
			if (time.Contains(":"))
			{
				cbbx_time_hour.Text = time.Split(':')[0];
				cbbx_time_minute.Text = time.Split(':')[1];
			}
			// With no next-visit date, today's date in DATE_FORMATx is used.
			string day = string.IsNullOrEmpty(G_ds_reserve.nextvisit_date) ? DateAndTime.Today.ToString(Program.DATE_FORMATx) : G_ds_reserve.nextvisit_date;
			calendar.SelectedDay = day;
			lbl_date.Text = day;
			set_tabpage2();
			display_fgreserve(G_ds_reserve.karte_no);
		}

		private void calendar_DateChanged(object sender, EventArgs e)
		{
			lbl_date.Text = calendar.SelectedDay;
		}

		// The reservations of the chosen day.
		private void lbl_date_TextChanged(object sender, EventArgs e)
		{
			// The day is saved even if it doesn't parse; unparsable text shows an empty grid.
			G_ds_reserve.nextvisit_date = lbl_date.Text;
			DataTable table = new DataTable();
			DateTime d;
			if (DateTime.TryParse(lbl_date.Text, out d))
			{
				table = ReadReserves("RESERVE_DATE", d.ToString(Program.DATE_FORMATx));
			}
			FillGrid(c1fg_reserve, table);
		}

		private void set_tabpage2()
		{
			lbl_p2_title.Text = (G_ds_reserve.karte_no ?? "") + " " + (G_ds_reserve.petname ?? "");
		}

		// The pet's reservations; past ones only when asked for.
		private void display_fgreserve(string karte_no)
		{
			// A null karte number is sent as an empty string.
			DataTable table = ReadReserves("KARTE_NO", karte_no ?? "");
			if (!cbx_p2_disp_old_data.Checked && table.Columns.Contains("RESERVE_DATE"))
			{
				DataView view = new DataView(table);
				// Compares as text against today in DATE_FORMATx; rows dated before today are
				// dropped.
				view.RowFilter = "RESERVE_DATE >= '" + DateAndTime.Today.ToString(Program.DATE_FORMATx) + "'";
				table = view.ToTable();
			}
			FillGrid(c1fg_reserve_by_pet, table);
		}

		private static DataTable ReadReserves(string column, string value)
		{
			DataTable table = new DataTable();
			try
			{
				// Only the value is a parameter; the column comes from the callers' fixed names.
				// Rows are returned ordered by RESERVE_TIME.
				using (SqlDataAdapter adapter = new SqlDataAdapter(StringTable.SelectAllFrom() + Module1.AppConfig.TBL_RESERVE + " WHERE " + column + " = @value ORDER BY RESERVE_TIME", Module1.AppConfig.ConnectionString))
				{
					adapter.SelectCommand.Parameters.AddWithValue("@value", value);
					adapter.Fill(table);
				}
			}
			catch (Exception ex)
			{
				// Any error is swallowed, and the table is returned as it stands, so the grid
				// shows whatever rows it holds, usually none.
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			return table;
		}

		private static void FillGrid(C1.Win.C1FlexGrid.C1FlexGrid grid, DataTable table)
		{
			grid.Cols.Count = grid.Cols.Fixed + table.Columns.Count;
			for (int c = 0; c < table.Columns.Count; c++)
			{
				grid.Cols[grid.Cols.Fixed + c].Name = table.Columns[c].ColumnName;
				// Unlike the history dialog's FillGrid, this version also sets each caption to the
				// column name.
				grid.Cols[grid.Cols.Fixed + c].Caption = table.Columns[c].ColumnName;
			}
			grid.Rows.Count = grid.Rows.Fixed + table.Rows.Count;
			for (int r = 0; r < table.Rows.Count; r++)
			{
				for (int c = 0; c < table.Columns.Count; c++)
				{
					grid[grid.Rows.Fixed + r, grid.Cols.Fixed + c] = table.Rows[r][c];
				}
			}
		}

		/// <summary>
		/// 登録: the chosen day, time, reason and label are stored as the reservation.
		/// </summary>
		private void btn_regist_Click(object sender, EventArgs e)
		{
			// Without a readable date nothing is saved and the dialog stays open.
			if (!Information.IsDate(lbl_date.Text))
			{
				return;
			}
			G_ds_reserve.nextvisit_date = Conversions.ToDate(lbl_date.Text).ToString(Program.DATE_FORMATx);
			// If both boxes are empty, no time is stored; hour 09 with no minute gives "09:00".
			G_ds_reserve.time = (cbbx_time_hour.Text == "" && cbbx_time_minute.Text == "") ? "" : cbbx_time_hour.Text + ":" + (cbbx_time_minute.Text == "" ? "00" : cbbx_time_minute.Text);
			G_ds_reserve.reason_subject = cbbx_reason_subject.Text;
			G_ds_reserve.reason_detail = tbx_reason_detail.Text;
			int index;
			// An index not in the map, such as -1 when nothing is selected, stores label 0.
			G_ds_reserve.label_index = lbl_color_firstkey.TryGetValue(c1cbbx_lbl_color.SelectedIndex, out index) ? index : 0;
			// If Regist returns false, the dialog stays open.
			if (Regist(G_ds_reserve))
			{
				this.DialogResult = DialogResult.OK;
			}
		}

		private void C1DockingTab1_SelectedIndexChanged(object sender, EventArgs e)
		{
			// Index 1 is the per-pet tab; it reloads each time it is shown so the past-data check
			// box takes effect.
			if (C1DockingTab1.SelectedIndex == 1)
			{
				display_fgreserve(G_ds_reserve.karte_no);
			}
		}

		private void cbbx_time_hour_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Only digits and Backspace are let through.
			e.Handled = !char.IsDigit(e.KeyChar) && e.KeyChar != '\b';
		}

		private void cbbx_time_minute_KeyPress(object sender, KeyPressEventArgs e)
		{
			e.Handled = !char.IsDigit(e.KeyChar) && e.KeyChar != '\b';
		}

		private void cbbx_time_hour_TextChanged(object sender, EventArgs e)
		{
			// Any edit hides the warning until the next check on leaving the box.
			lbl_warn_time.Visible = false;
		}

		private void cbbx_time_minute_TextChanged(object sender, EventArgs e)
		{
			lbl_warn_time.Visible = false;
		}

		private void cbbx_time_hour_Leave(object sender, EventArgs e)
		{
			set_resttime_hm();
		}

		private void cbbx_time_minute_Leave(object sender, EventArgs e)
		{
			set_resttime_minute();
		}

		// An hour without minutes means on the hour; the time box shows hh:mm.
		private void set_resttime_hm()
		{
			if (cbbx_time_hour.Text != "" && cbbx_time_minute.Text == "")
			{
				cbbx_time_minute.Text = "00";
			}
			set_resttime_minute();
		}

		private void set_resttime_minute()
		{
			int h, m;
			// The time is valid when both boxes are empty, or when both parse within 0-23 and
			// 0-59; for example, 24:00 or 7:60 shows the warning.
			bool valid = cbbx_time_hour.Text == "" && cbbx_time_minute.Text == ""
				|| int.TryParse(cbbx_time_hour.Text, out h) && int.TryParse(cbbx_time_minute.Text, out m) && h >= 0 && h <= 23 && m >= 0 && m <= 59;
			lbl_warn_time.Visible = !valid;
			// The time box is cleared unless the time is valid and an hour is given; the text is
			// joined as typed, so 7 and 5 give "7:5".
			C1TextBox_time.Text = valid && cbbx_time_hour.Text != "" ? cbbx_time_hour.Text + ":" + cbbx_time_minute.Text : "";
		}
	}
}
