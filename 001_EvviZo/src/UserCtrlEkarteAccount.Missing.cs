using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class UserCtrlEkarteAccount
	{
		// Members the other pieces of the class call; each names its callers. Those that throw
		// NotSupportedException refuse the call.

		// .cs:2054 (the constructor's designer call)
		private void xkz()
		{
			InitializeComponent();
		}

		// .cs:2076
		private void xlj()
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.xlj");
		}

		// .cs:2077
		private void xlb()
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.xlb");
		}

		// .cs:2078
		private void xlh()
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.xlh");
		}

		// .cs:2079
		private void xll()
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.xll");
		}

		// .cs:2080
		private void xlc()
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.xlc");
		}

		// .cs:2086,2230 (LoadData, the fee display type chosen) and the display type's radios: the fees picked shown again.
		private void Z()
		{
			this.a(this._pickedRows);
		}

		// .cs:2292,2404 (a category, an item of its drop-down) and the search: the fees picked in the fee list, in their
		// order (as FormAccount's fee list shows them).
		private void a(DataRow[] rows)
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

		// .cs:1292 (KeyDownEdit)
		private void a(object sender, C1.Win.C1FlexGrid.KeyEditEventArgs e)
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.a");
		}

		// .cs:2246 (the category's item drop-down closed): the fees of the item chosen (-1: closed without a choice).
		private void a(object sender, FormClosedEventArgs e)
		{
			this.SelectRyokinBySort(this._selectedCategory, Conversions.ToInteger(this.frm_item.ret));
		}

		// .cs:2777 (btn_del_all, once confirmed): every detail gone.
		private void hT()
		{
			this.c1fg_spec_detail.Rows.Count = this.c1fg_spec_detail.Rows.Fixed;
		}

		// .cs:3216 (tool tip Popup)
		private void sgk(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.sgk");
		}

		// .cs:3232 (tool tip Popup)
		private void sgl(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.sgl");
		}

		// .cs:3285,3294
		private void I()
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.I");
		}

		// DialogEkarteTreatAndPs.cs:970 (adds a set to the account)
		internal bool b(int set_id, string pet_id)
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.b");
		}

		// DialogEkarteTreatAndPs.cs:1112 (saves the account with the treatment)
		internal void sge(SqlCommand sql_cmd, string now_str)
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.sge");
		}

		// DialogEkarteTreatAndPs.cs:230 (may the treatment be saved with the account)
		internal bool xld()
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.xld");
		}

		// DialogEkarteTreatAndPs.cs:232
		internal bool sgi()
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.sgi");
		}

		// DialogEkarteTreatAndPs.cs:975 (adds a fee item with its count to the account)
		internal bool a(string code, string pet_id, int count)
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.a");
		}
	}
}
