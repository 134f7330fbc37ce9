/*
 * Saves a reservation, taken from a DataSet_Reserve passed in by the caller, as a new row in the
 * reservation table, then writes a matching reservation id back to the pet data table and the
 * customer data table. The constructor keeps the dataset in G_ds_reserve, and the tab and checkbox
 * handlers read its karte_no to rebuild the second tab page. Regist assembles INSERT text from
 * StringTable fragments and escaped values, runs it, then calls the pet update and the customer
 * update in that order. Both grids share one tooltip object: entering a cell sets its text and
 * moving elsewhere clears it.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Text;
using System.Windows.Forms;
using Module1 = App.Settings;

namespace EvviZo
{
	public partial class DialogReserveAddFromCust : Form
	{
		/// <summary>
		/// Runs once per type, so every instance shares the same form_key.
		/// </summary>
		static DialogReserveAddFromCust()
		{
			form_key = StringTable.FormKey();
		}

		public DialogReserveAddFromCust(DialogReserveRegistEdit.DataSet_Reserve ds_reserve)
		{
			// Load is hooked before InitializeComponent, so the handler is in place before any
			// designer code runs.
			this.Load += this.DialogReserveAddFromCust_Load;
			this.InitializeComponent();
			G_ds_reserve = ds_reserve;
		}

		private void btn_close_Click(object sender, EventArgs e)
		{
			// Setting DialogResult on a modal form closes it and hands Cancel back to the
			// ShowDialog caller.
			this.DialogResult = DialogResult.Cancel;
		}

		DataTable tbl_patient_calendar = new DataTable();

		Dictionary<System.Int32, System.Int32> lbl_color_firstkey = new Dictionary<System.Int32, System.Int32>();
		/// <summary>
		/// Set only by the constructor; the tab-change and checkbox handlers read its karte_no.
		/// </summary>
		DialogReserveRegistEdit.DataSet_Reserve G_ds_reserve;
		List<string> arr_register_patient = new List<string>();

		private static readonly string form_key;
		#region ToolTip

		C1.Win.C1SuperTooltip.C1SuperTooltip c1tt = null;


		#endregion

		/// <summary>
		/// Doubles each single quote so a value can sit inside a quoted SQL literal, e.g. O'Neil
		/// becomes O''Neil; null is returned unchanged and adds nothing when concatenated.
		/// </summary>
		private static string sql_escape(string value)
		{
			if (value == null)
			{
				return value;
			}
			return value.Replace("'", "''");
		}

		/// <summary>
		/// The parameter shadows the G_ds_reserve field, so the values written come from the
		/// argument. Returns true only if the INSERT ran without an exception; any database error
		/// is swallowed and gives false.
		/// </summary>
		internal bool Regist(DialogReserveRegistEdit.DataSet_Reserve G_ds_reserve)
		{
			bool reserveres = false;

			StringBuilder sb_regist = new StringBuilder();
			sb_regist.Append(StringTable.ReserveInsertHead() + Module1.AppConfig.TBL_RESERVE);
			sb_regist.Append(StringTable.ReserveColumns1());
			sb_regist.Append(StringTable.ReserveColumns2());
			sb_regist.Append(StringTable.ReserveColumns3());
			sb_regist.Append(StringTable.ReserveColumns4());
			sb_regist.Append(StringTable.ReserveColumns5());
			sb_regist.Append(StringTable.ReserveColumns6());
			sb_regist.Append(StringTable.ReserveColumns7());
			sb_regist.Append(StringTable.ReserveColumns8());
			sb_regist.Append(StringTable.ReserveColumns9());
			sb_regist.Append(StringTable.ReserveValuesOpen());
			// Only the first value opens with a quote here; each later value's opening quote is
			// expected to come from ValueSeparator.
			sb_regist.Append(StringTable.ValueQuote() + sql_escape(G_ds_reserve.nextvisit_date) + StringTable.ValueQuote());
			sb_regist.Append(StringTable.ValueSeparator() + sql_escape(G_ds_reserve.time) + StringTable.ValueQuote());
			sb_regist.Append(StringTable.ValueSeparator() + sql_escape(G_ds_reserve.karte_no) + StringTable.ValueQuote());
			sb_regist.Append(StringTable.ValueSeparator() + sql_escape(G_ds_reserve.custname_family) + StringTable.ValueQuote());
			sb_regist.Append(StringTable.ValueSeparator() + sql_escape(G_ds_reserve.custname_first) + StringTable.ValueQuote());
			sb_regist.Append(StringTable.ValueSeparator() + sql_escape(G_ds_reserve.petname) + StringTable.ValueQuote());
			sb_regist.Append(StringTable.ValueSeparator() + sql_escape(G_ds_reserve.reason_subject) + StringTable.ValueQuote());
			sb_regist.Append(StringTable.ValueSeparator() + sql_escape(G_ds_reserve.reason_detail) + StringTable.ValueQuote());
			// label_index is the last column and is written without quotes, as a number.
			sb_regist.Append(StringTable.LastValueSeparator() + Conversions.ToString(G_ds_reserve.label_index));
			sb_regist.Append(StringTable.ReserveValuesClose());

			SqlCommand cmd_regist;
			using (SqlConnection cn_regist = new SqlConnection(Module1.AppConfig.ConnectionString))
			{
				cmd_regist = cn_regist.CreateCommand();
				cmd_regist.CommandText = sb_regist.ToString();
				cn_regist.Open();
				{
					try
					{
						cmd_regist.ExecuteNonQuery();
						reserveres = true;
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						reserveres = false;
						ProjectData.ClearProjectError();
					}
				}
				cn_regist.Close();
			}

			// These updates run even when the INSERT failed, so the pet and customer rows are
			// refreshed from whatever reservations already exist.
			karte_info_update_today(G_ds_reserve.karte_no);
			cust_info_update_today(G_ds_reserve.karte_no);

			return reserveres;
		}

		private void karte_info_update_today(string karte_no)
		{
			// An empty chart number skips both the lookup and the update.
			if (Operators.CompareString(karte_no, "", false) == 0)
			{
			}
			else
			{
				string today_visited_id = "";
				DataTable tbl_temp = new DataTable();
				using (SqlDataAdapter ad_get = new SqlDataAdapter(StringTable.SelectAllFrom() + Module1.AppConfig.TBL_RESERVE + StringTable.PetReserveWhere() + sql_escape(karte_no) + StringTable.PetReserveWhereEnd(), Module1.AppConfig.ConnectionString))
				{
					ad_get.Fill(tbl_temp);
				}

				// One matching row is used as is; with two or more, the row filter and sort order
				// choose which id wins; with none, an empty id is written.
				if (tbl_temp.Rows.Count == 1)
				{
					today_visited_id = Conversions.ToString(tbl_temp.Rows[0][StringTable.ReserveIdColumn()]);
				}
				else if (tbl_temp.Rows.Count >= 2)
				{
					DataView tmp_dv_visit = new DataView(tbl_temp);
					tmp_dv_visit.RowFilter = StringTable.PetReserveRowFilter();
					tmp_dv_visit.Sort = StringTable.ReserveSortOrder();
					// Takes the first row after filtering and sorting, so the sort order decides
					// the result.
					today_visited_id = Conversions.ToString(tmp_dv_visit[0][StringTable.ReserveIdColumn()]);
				}
				else
				{
					today_visited_id = "";
				}

				using (SqlConnection cn_patient = new SqlConnection(Module1.AppConfig.ConnectionString))
				{
					SqlCommand cmd_update = cn_patient.CreateCommand();
					cn_patient.Open();
					{
						try
						{
							cmd_update.CommandText = StringTable.UpdateHead() + Module1.AppConfig.TBL_PETDATA + StringTable.PetLastVisitSet() + sql_escape(today_visited_id) + StringTable.PetWhereKarteNo() + sql_escape(karte_no) + StringTable.WhereValueEnd();
							cmd_update.ExecuteNonQuery();
						}
						catch (Exception ex)
						{
							ProjectData.SetProjectError(ex);
							Exception ex2 = ex;
							// Update errors are shown to the user and not rethrown, so Regist
							// still returns its INSERT result.
							MessageBox.Show(ex2.Message);
							ProjectData.ClearProjectError();
						}
					}
					cn_patient.Close();
				}

			}
		}

		private void cust_info_update_today(string karte_no)
		{
			// Uses the part of the chart number before the first hyphen as the customer key, e.g.
			// 123-4 gives 123; a value with no hyphen is used whole, and an empty one gives an
			// empty key that skips the update.
			string splited_id = karte_no.Split(new char[] { '-' })[0];
			if (Operators.CompareString(splited_id, "", false) == 0)
			{
			}
			else
			{
				string today_visited_id = "";
				DataTable tbl_temp = new DataTable();
				using (SqlDataAdapter ad_get = new SqlDataAdapter(StringTable.SelectAllFrom() + Module1.AppConfig.TBL_RESERVE + StringTable.CustReserveWhere() + sql_escape(splited_id) + StringTable.CustReserveWhereEnd(), Module1.AppConfig.ConnectionString))
				{
					ad_get.Fill(tbl_temp);
				}

				// Same selection rule as the pet update: one row as is, several filtered and
				// sorted, none giving an empty id.
				if (tbl_temp.Rows.Count == 1)
				{
					today_visited_id = Conversions.ToString(tbl_temp.Rows[0][StringTable.ReserveIdColumn()]);
				}
				else if (tbl_temp.Rows.Count >= 2)
				{
					DataView tmp_dv_visit = new DataView(tbl_temp);
					tmp_dv_visit.RowFilter = StringTable.CustReserveRowFilter();
					tmp_dv_visit.Sort = StringTable.ReserveSortOrder();
					today_visited_id = Conversions.ToString(tmp_dv_visit[0][StringTable.ReserveIdColumn()]);
				}
				else
				{
					today_visited_id = "";
				}

				using (SqlConnection cn_patient = new SqlConnection(Module1.AppConfig.ConnectionString))
				{
					SqlCommand cmd_update = cn_patient.CreateCommand();
					cn_patient.Open();
					{
						try
						{
							cmd_update.CommandText = StringTable.UpdateHead() + Module1.AppConfig.TBL_CUSTDATA + StringTable.CustLastVisitSet() + sql_escape(today_visited_id) + StringTable.CustWhereCustNo() + sql_escape(splited_id) + StringTable.WhereValueEnd();
							cmd_update.ExecuteNonQuery();
						}
						catch (Exception ex)
						{
							ProjectData.SetProjectError(ex);
							Exception ex2 = ex;
							MessageBox.Show(ex2.Message);
							ProjectData.ClearProjectError();
						}
					}
					cn_patient.Close();
				}

			}

		}

		/// <summary>
		/// Runs while the tab selection is still changing, so the page is rebuilt before it is
		/// shown.
		/// </summary>
		private void C1DockingTab1_SelectedIndexChanging(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e)
		{
			refresh_tabpage2(G_ds_reserve.karte_no);
		}

		/// <summary>
		/// Toggling the old-data checkbox rebuilds the page with the current chart number.
		/// </summary>
		private void cbx_p2_disp_old_data_CheckedChanged(object sender, EventArgs e)
		{
			refresh_tabpage2(G_ds_reserve.karte_no);
		}

		private void refresh_tabpage2(string karte_no)
		{
			// The page is set up first so the grid fill that follows works on the prepared layout.
			set_tabpage2();
			display_fgreserve(G_ds_reserve.karte_no);
		}

		private void show_cell_tooltip(C1.Win.C1FlexGrid.C1FlexGrid c1fg, int col, int row)
		{
			// A tooltip shows only for a data row (below the fixed rows) in the column named by
			// TooltipColumnName whose text contains the search text; every other case clears it.
			if (row >= c1fg.Rows.Fixed && row <= c1fg.Rows.Count - 1 && Operators.CompareString(c1fg.Cols[col].Name, StringTable.TooltipColumnName(), false) == 0)
			{
				string st = Conversions.ToString(c1fg[row, col]);
				if (st.Contains(StringTable.TooltipSearchText()))
				{
					// The shown text is the cell text with each search text occurrence replaced,
					// not the raw cell value.
					string tooltip_text = st.Replace(StringTable.TooltipSearchText(), StringTable.TooltipReplaceText());
					c1tt.SetToolTip(c1fg, tooltip_text);
				}
				else
				{
					c1tt.SetToolTip(c1fg, "");
				}
			}
			else
			{
				c1tt.SetToolTip(c1fg, "");
			}
		}

		private void c1fg_reserve_by_pet_MouseEnterCell(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			try
			{
				// MouseCol and MouseRow are read from the grid instead of the event args, so the
				// position matches the pointer.
				C1.Win.C1FlexGrid.C1FlexGrid c1fg = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
				int mouseCol = c1fg.MouseCol;
				int mouseRow = c1fg.MouseRow;
				this.show_cell_tooltip(c1fg, mouseCol, mouseRow);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				// Exceptions are dropped so a tooltip failure never interrupts mouse handling.
				ProjectData.ClearProjectError();
			}
		}

		private void c1fg_reserve_by_pet_MouseMove(object sender, MouseEventArgs e)
		{
			try
			{
				C1.Win.C1FlexGrid.C1FlexGrid c1fg = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
				int mouseCol = c1fg.MouseCol;
				int mouseRow = c1fg.MouseRow;
				// Outside the data rows, or over any column but the tooltip column, the tooltip is
				// cleared; over the tooltip column it is left as MouseEnterCell set it.
				if (mouseRow < c1fg.Rows.Fixed || mouseRow > c1fg.Rows.Count - 1)
				{
					c1tt.SetToolTip((Control)c1fg, "");
				}
				else if (mouseCol == c1fg.Cols.IndexOf(StringTable.TooltipColumnName()))
				{
				}
				else
				{
					c1tt.SetToolTip((Control)c1fg, "");
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Same as the per-pet grid: the tooltip text is set when the pointer enters a cell.
		/// </summary>
		private void c1fg_reserve_MouseEnterCell(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			try
			{
				C1.Win.C1FlexGrid.C1FlexGrid c1fg = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
				int mouseCol = c1fg.MouseCol;
				int mouseRow = c1fg.MouseRow;
				this.show_cell_tooltip(c1fg, mouseCol, mouseRow);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}

		private void c1fg_reserve_MouseMove(object sender, MouseEventArgs e)
		{
			try
			{
				C1.Win.C1FlexGrid.C1FlexGrid c1fg = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
				int mouseCol = c1fg.MouseCol;
				int mouseRow = c1fg.MouseRow;
				// Same rule as the per-pet grid's MouseMove handler.
				if (mouseRow < c1fg.Rows.Fixed || mouseRow > c1fg.Rows.Count - 1)
				{
					c1tt.SetToolTip((Control)c1fg, "");
				}
				else if (mouseCol == c1fg.Cols.IndexOf(StringTable.TooltipColumnName()))
				{
				}
				else
				{
					c1tt.SetToolTip((Control)c1fg, "");
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}
		#region Combo box

		private void cbbx_time_hour_Enter(object sender, EventArgs e)
		{
			ComboBox cb_sender = (ComboBox)sender;
			// The preset runs only when the box is still empty, so an entered hour is kept.
			if (Operators.CompareString(cb_sender.Text, "", false) == 0)
			{
				preset_value(cb_sender);
			}
		}

		private void cbbx_time_minute_Enter(object sender, EventArgs e)
		{
			ComboBox cb_sender = (ComboBox)sender;
			if (Operators.CompareString(cb_sender.Text, "", false) == 0)
			{
				preset_value(cb_sender);
			}
		}
		private void preset_value(ComboBox cb_sender)
		{
			// The list drops down only if the text is empty and the box does not report focus.
			if (Operators.CompareString(cb_sender.Text, "", false) == 0 && !cb_sender.Focused)
			{
				cb_sender.DroppedDown = true;
				this.Cursor = Cursors.Default;
			}
		}

		private void cbbx_time_hour_SelectionChangeCommitted(object sender, EventArgs e)
		{
			// A user pick raises both this event and SelectedIndexChanged, so set_resttime_hm runs
			// for each.
			set_resttime_hm();
		}

		private void cbbx_time_hour_SelectedIndexChanged(object sender, EventArgs e)
		{
			set_resttime_hm();
		}

		private void cbbx_time_minute_SelectionChangeCommitted(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// Unlike the hour box, only an index change recalculates; a committed selection does
		/// nothing.
		/// </summary>
		private void cbbx_time_minute_SelectedIndexChanged(object sender, EventArgs e)
		{
			set_resttime_minute();
		}
		#endregion
	}
}
