using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogEkarteAccont
	{
		// Members the other pieces of the class call; each names its callers. Those that throw
		// NotSupportedException refuse the call.

		// .cs:1905
		private void load_set_spec()
		{
			throw new NotSupportedException("DialogEkarteAccont.load_set_spec");
		}

		// .cs:1907,2055 (Load, the fee display type chosen) and the display type's radios: the fees picked shown again.
		private void DisplatContents()
		{
			this.output_element_by_selectget(this.ohRowsDisplatTax);
		}

		// .cs:1912
		private void load_spec(int flag_transfer)
		{
			throw new NotSupportedException("DialogEkarteAccont.load_spec");
		}

		// .cs:1913
		private void load_spec_detail(int flag_transfer)
		{
			throw new NotSupportedException("DialogEkarteAccont.load_spec_detail");
		}

		// .cs:1925
		private void input_load_common_data()
		{
			throw new NotSupportedException("DialogEkarteAccont.input_load_common_data");
		}

		// .cs:1926
		private void load_karte_info()
		{
			throw new NotSupportedException("DialogEkarteAccont.load_karte_info");
		}

		// .cs:1930
		private void load_returner_Event()
		{
			throw new NotSupportedException("DialogEkarteAccont.load_returner_Event");
		}

		// .cs:1931
		private void load_returner_Eval()
		{
			throw new NotSupportedException("DialogEkarteAccont.load_returner_Eval");
		}

		// .cs:1946
		private bool can_save_spec(int flag_transfer)
		{
			throw new NotSupportedException("DialogEkarteAccont.can_save_spec");
		}

		// .cs:2088,2159 (a category, an item of its drop-down) and the search: the fees picked in the fee list, in their
		// order (as FormAccount's fee list shows them).
		private void output_element_by_selectget(DataRow[] rows)
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = this.c1fg_contents;
			grid.Rows.Count = grid.Rows.Fixed;
			if (rows == null)
			{
				return;
			}
			foreach (DataRow row in rows)
			{
				grid.AddItem(row.ItemArray, grid.Rows.Count, grid.Cols.Fixed);
			}
		}

		// .cs:2246
		private bool is_input_complete()
		{
			throw new NotSupportedException("DialogEkarteAccont.is_input_complete");
		}

		// .cs:2249
		private bool check_spec_input()
		{
			throw new NotSupportedException("DialogEkarteAccont.check_spec_input");
		}

		// .cs:2252
		private bool insert_spec()
		{
			throw new NotSupportedException("DialogEkarteAccont.insert_spec");
		}

		// .cs:2824,2828
		private void sort_spec_detail_rows()
		{
			throw new NotSupportedException("DialogEkarteAccont.sort_spec_detail_rows");
		}

		// (tool tip Popup)
		private void c1SuperTooltip1_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("DialogEkarteAccont.c1SuperTooltip1_Popup");
		}

		// (tool tip Popup)
		private void c1SuperTooltip2_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("DialogEkarteAccont.c1SuperTooltip2_Popup");
		}
	}
}
