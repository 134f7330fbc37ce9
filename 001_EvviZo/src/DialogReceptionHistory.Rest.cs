/*
 * Shows the visit table and the stay table in two grids, filtered to one pet when a pet was given.
 * Load sets the radio buttons from petId and calls LoadHistory. After that, Shown and each filter
 * control call ShowHistory, which rebuilds both filtered tables and refills the grids.
 */
using System;
using System.Data;
using System.Windows.Forms;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
using C1.Win.C1SuperTooltip;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogReceptionHistory
	{
		private void DialogReceptionHistory_Load(object sender, EventArgs e)
		{
			SetupToolTip();
			// A negative petId means no pet, so only the all option can be chosen and the pet
			// option is disabled.
			rbtn_pet_select.Checked = petId >= 0;
			rbtn_all.Checked = petId < 0;
			rbtn_pet_select.Enabled = petId >= 0;
			LoadHistory();
		}

		private void DialogReceptionHistory_Shown(object sender, EventArgs e)
		{
			ShowHistory();
		}

		/// <summary>
		/// Lists the customer's visits and stays, or only the chosen pet's.
		/// </summary>
		private void ShowHistory()
		{
			string petColumn = "pet_id";
			// The filter applies only when the pet option is on and the visitor table has pet_id.
			// For example, petId 7 gives "pet_id = 7"; otherwise the filter is empty and every row
			// is kept.
			currentFilter = rbtn_pet_select.Checked && visitorTable.Columns.Contains(petColumn) ? petColumn + " = " + Conversions.ToString(petId) : "";
			visitorView = Filtered(visitorTable, currentFilter);
			// The stay table reuses the filter only if it also has pet_id.
			hospView = Filtered(hospTable, hospTable.Columns.Contains(petColumn) ? currentFilter : "");
			FillGrid(c1fg_visitor, visitorView);
			FillGrid(c1fg_hosp, hospView);
		}

		private static DataTable Filtered(DataTable table, string filter)
		{
			DataView view = new DataView(table);
			view.RowFilter = filter;
			// Copying the view into a new table leaves the source table unfiltered for the next
			// call.
			return view.ToTable();
		}

		private static void FillGrid(C1FlexGrid grid, DataTable table)
		{
			// Columns and rows are resized to fit the data after the fixed ones, so older contents
			// beyond them are dropped. For example, 1 fixed column and 5 data columns give 6.
			grid.Cols.Count = grid.Cols.Fixed + table.Columns.Count;
			for (int c = 0; c < table.Columns.Count; c++)
			{
				grid.Cols[grid.Cols.Fixed + c].Name = table.Columns[c].ColumnName;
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

		private void rbtn_all_CheckedChanged(object sender, EventArgs e)
		{
			// Switching radio buttons raises CheckedChanged on both of them; acting only on the
			// checked one refreshes once.
			if (rbtn_all.Checked)
			{
				ShowHistory();
			}
		}

		private void rbtn_pet_select_CheckedChanged(object sender, EventArgs e)
		{
			if (rbtn_pet_select.Checked)
			{
				ShowHistory();
			}
		}

		private void cbbx_range_SelectedIndexChanged(object sender, EventArgs e)
		{
			ShowHistory();
		}

		// Leaving a tab ends the tooltip of its grid.
		private void C1DockingTab1_SelectedIndexChanging(object sender, SelectedIndexChangingEventArgs e)
		{
			if (superTooltip != null)
			{
				superTooltip.Hide();
			}
		}

		// A tooltip shows only over a data cell of the stay grid.
		private void SuperTooltip_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			// Cancels when the mouse is over a fixed header row or column.
			e.Cancel = c1fg_hosp.MouseRow < c1fg_hosp.Rows.Fixed || c1fg_hosp.MouseCol < c1fg_hosp.Cols.Fixed;
		}
	}
}
