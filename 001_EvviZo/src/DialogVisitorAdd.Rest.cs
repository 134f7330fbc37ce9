/*
 * Runs the reception dialog. Today's reservations are loaded into fs_ReserveDt and shown in
 * c1fg_reserve with a button on each row. The customer-number and chart-number boxes look up a
 * customer and their pets on every text change. FindVisitorKey serves both number paths and also
 * Receive, which looks the customer up again and calls RekordAddNew before it stores
 * intSelectVisitorKey and closes. The caller then reads select_btn: Reserve for either reservation
 * button, Btn after a successful reception.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using ConstData = w.ac;

namespace EvviZo
{
	public partial class DialogVisitorAdd
	{
		// The grids: today's reservations with a reception button, and the customer's pets.
		private void InitializeView()
		{
			// Column 0 stays the fixed column, so pet data goes in column 1 (the checkbox) and
			// column 2 (the name).
			c1fg_petlist.Cols.Count = 3;
			c1fg_petlist.Cols[1].Name = "chk";
			c1fg_petlist.Cols[1].DataType = typeof(bool);
			c1fg_petlist.Cols[2].Name = "pet_name";
			// Cutting the count down to the fixed rows leaves the pet list with no data rows.
			c1fg_petlist.Rows.Count = c1fg_petlist.Rows.Fixed;
			lbl_warn_none_cust_no.Visible = false;
			lbl_warn_none_karte_no1.Visible = false;
			lbl_warn_none_karte_no2.Visible = false;
			// Both reception buttons stay disabled until a lookup finds a customer.
			btn_reception_cust_no.Enabled = false;
			btn_reception_karte.Enabled = false;
		}

		// Today's reservations not yet received; each row gets a reception button (Tag = visitor_key).
		private void InitializeModel()
		{
			fs_ReserveDt = new DataTable();
			try
			{
				using (SqlDataAdapter adapter = new SqlDataAdapter("SELECT * FROM " + ConstData.TBL_RESERVE + " WHERE resv_date = @today", ConstData.ConnString))
				{
					// The date is passed as a "yyyy/MM/dd" string, so only rows whose resv_date
					// matches that text format are returned.
					adapter.SelectCommand.Parameters.AddWithValue("@today", DateTime.Today.ToString("yyyy/MM/dd"));
					adapter.Fill(fs_ReserveDt);
				}
			}
			catch (Exception ex)
			{
				// A failed query is recorded and then cleared, and the grid is still built from
				// whatever the table holds.
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			// Buttons from an earlier build are disposed first, so calling this again leaves no
			// stale buttons on the grid.
			foreach (HostedButtonControl hosted in hostedButtons)
			{
				hosted.Dispose();
			}
			hostedButtons.Clear();
			C1.Win.C1FlexGrid.C1FlexGrid grid = c1fg_reserve;
			// With one fixed column and 5 table columns this gives 7 grid columns: the button
			// column at index 1 and table column c at index 2 + c.
			grid.Cols.Count = grid.Cols.Fixed + 1 + fs_ReserveDt.Columns.Count;
			grid.Cols[grid.Cols.Fixed].Name = "btn";
			for (int c = 0; c < fs_ReserveDt.Columns.Count; c++)
			{
				grid.Cols[grid.Cols.Fixed + 1 + c].Name = fs_ReserveDt.Columns[c].ColumnName;
			}
			grid.Rows.Count = grid.Rows.Fixed + fs_ReserveDt.Rows.Count;
			for (int r = 0; r < fs_ReserveDt.Rows.Count; r++)
			{
				for (int c = 0; c < fs_ReserveDt.Columns.Count; c++)
				{
					grid[grid.Rows.Fixed + r, grid.Cols.Fixed + 1 + c] = fs_ReserveDt.Rows[r][c];
				}
				// A button is added only when the table has a visitor_key column, and its Tag
				// carries that row's key to the click handler.
				if (fs_ReserveDt.Columns.Contains("visitor_key"))
				{
					Button button = new Button();
					button.Text = "受付";
					button.Tag = fs_ReserveDt.Rows[r]["visitor_key"];
					button.Click += btn_selected_button_Click;
					hostedButtons.Add(new HostedButtonControl(grid, button, grid.Rows.Fixed + r, grid.Cols.Fixed));
				}
			}
		}

		// Receives the reservation whose button was pressed.
		private bool 予約_選択予約の受付実行(int reserveKey)
		{
			// A single reservation is passed as a one-item list to the same insert routine.
			return 予約_Visitorへの新規INSERT実行(new List<int> { reserveKey });
		}

		// The picker's choice selects the reservation of that doctor and nurse.
		private void CallPatientByDrCodeAndNurseCode(string nurse_code, string dr_code)
		{
			// If either column is missing, nothing is selected.
			if (!fs_ReserveDt.Columns.Contains("dr_code") || !fs_ReserveDt.Columns.Contains("nurse_code"))
			{
				return;
			}
			for (int r = 0; r < fs_ReserveDt.Rows.Count; r++)
			{
				DataRow row = fs_ReserveDt.Rows[r];
				if (Conversions.ToString(row["dr_code"]) == dr_code && Conversions.ToString(row["nurse_code"]) == nurse_code)
				{
					// Table row r sits at grid row Fixed + r. Only the first match is selected,
					// and the selection lands on its button column.
					c1fg_reserve.Select(c1fg_reserve.Rows.Fixed + r, c1fg_reserve.Cols.Fixed);
					return;
				}
			}
		}

		private void DialogVisitorAdd_Shown(object sender, EventArgs e)
		{
			tbx_cust_no.Focus();
		}

		private void btn_reserve_Click(object sender, EventArgs e)
		{
			// Both reservation buttons leave the dialog with the same Reserve result.
			select_btn = SelectBtn.Reserve;
			Close();
		}

		private void btn_firstvisit_reserve_Click(object sender, EventArgs e)
		{
			select_btn = SelectBtn.Reserve;
			Close();
		}

		// The customer of the typed number (cust_key) and their pets.
		private int FindVisitorKey(string custKey, Label nameLabel, Label warnLabel)
		{
			int visitorKey = -1;
			// The pet list and name label are cleared first, so a failed or empty lookup shows
			// nothing left over from the last one.
			c1fg_petlist.Rows.Count = c1fg_petlist.Rows.Fixed;
			nameLabel.Text = "";
			// Blank or whitespace-only input counts as no input, not as a miss, so no warning is
			// shown.
			if (custKey.Trim() == "")
			{
				warnLabel.Visible = false;
				return -1;
			}
			DataTable table = new DataTable();
			try
			{
				using (SqlDataAdapter adapter = new SqlDataAdapter("SELECT * FROM " + ConstData.TBL_CUSTDATA + " c INNER JOIN " + ConstData.TBL_PETDATA + " p ON c.cust_key = p.cust_key WHERE c.cust_key = @cust_key", ConstData.ConnString))
				{
					adapter.SelectCommand.Parameters.AddWithValue("@cust_key", custKey.Trim());
					adapter.Fill(table);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			// The warning shows whenever no rows came back, including when the query failed.
			warnLabel.Visible = table.Rows.Count == 0;
			foreach (DataRow row in table.Rows)
			{
				// The join yields one row per pet, and the key kept is the one on the last row; it
				// stays -1 when nothing is found.
				visitorKey = Conversions.ToInteger(row["visitor_key"]);
				if (table.Columns.Contains("pet_name"))
				{
					C1.Win.C1FlexGrid.Row gridRow = c1fg_petlist.Rows.Add();
					// Every pet found starts out ticked.
					c1fg_petlist[gridRow.Index, "chk"] = true;
					c1fg_petlist[gridRow.Index, "pet_name"] = row["pet_name"];
				}
			}
			return visitorKey;
		}

		private void tbx_cust_no_TextChanged(object sender, EventArgs e)
		{
			btn_reception_cust_no.Enabled = FindVisitorKey(tbx_cust_no.Text, lbl_cust_name_by_cust_no, lbl_warn_none_cust_no) >= 0;
		}

		private void tbx_karte_no_TextChanged(object sender, EventArgs e)
		{
			// Only the text before the first '-' is used: "123-2" looks up 123, and text with no
			// dash is used whole.
			string custKey = tbx_karte_no.Text.Split('-')[0];
			bool found = FindVisitorKey(custKey, lbl_cust_name_by_karte_no, lbl_warn_none_karte_no1) >= 0;
			// The second line of the warning follows the first.
			lbl_warn_none_karte_no2.Visible = lbl_warn_none_karte_no1.Visible;
			btn_reception_karte.Enabled = found;
		}

		private void tbx_cust_no_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Return && btn_reception_cust_no.Enabled)
			{
				// Enter presses the matching reception button, and only while that button is
				// enabled.
				e.Handled = true;
				btn_reception_cust_no_Click(sender, e);
			}
		}

		private void tbx_karte_no_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Return && btn_reception_karte.Enabled)
			{
				e.Handled = true;
				btn_reception_karte_Click(sender, e);
			}
		}

		private void Receive(string custKey, Label nameLabel, Label warnLabel)
		{
			// The customer is looked up again at the moment of reception rather than trusting the
			// earlier lookup.
			int visitorKey = FindVisitorKey(custKey, nameLabel, warnLabel);
			if (visitorKey < 0 || !RekordAddNew(visitorKey))
			{
				return;
			}
			// The key is stored before Close so the caller can read it once the dialog has
			// returned.
			intSelectVisitorKey = visitorKey;
			select_btn = SelectBtn.Btn;
			Close();
		}

		private void btn_reception_cust_no_Click(object sender, EventArgs e)
		{
			Receive(tbx_cust_no.Text, lbl_cust_name_by_cust_no, lbl_warn_none_cust_no);
		}

		private void btn_reception_karte_Click(object sender, EventArgs e)
		{
			Receive(tbx_karte_no.Text.Split('-')[0], lbl_cust_name_by_karte_no, lbl_warn_none_karte_no1);
		}

		private void btn_chkon_all_Click(object sender, EventArgs e)
		{
			for (int i = c1fg_petlist.Rows.Fixed; i < c1fg_petlist.Rows.Count; i++)
			{
				c1fg_petlist[i, "chk"] = true;
			}
		}

		private void btn_chkoff_all_Click(object sender, EventArgs e)
		{
			for (int i = c1fg_petlist.Rows.Fixed; i < c1fg_petlist.Rows.Count; i++)
			{
				c1fg_petlist[i, "chk"] = false;
			}
		}

		// At least one pet stays ticked for the reception by number.
		private void c1fg_petlist_CellChanged(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			bool any = false;
			for (int i = c1fg_petlist.Rows.Fixed; i < c1fg_petlist.Rows.Count; i++)
			{
				// An empty cell counts as unticked.
				any |= Conversions.ToBoolean(c1fg_petlist[i, "chk"] ?? false);
			}
			// Reception by number needs at least one ticked pet and a customer that was found.
			btn_reception_cust_no.Enabled = any && !lbl_warn_none_cust_no.Visible;
		}
	}
}
