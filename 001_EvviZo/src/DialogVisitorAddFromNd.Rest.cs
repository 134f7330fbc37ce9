/*
 * Lists a customer's pets in a check-box grid and registers the checked ones. Load calls
 * CreatePetList and copies each dt_petlist row into the grid. The click handler gathers the
 * checked pet_no values for RegistReception, and the check-all buttons and CellChecked keep the
 * reception button enabled only while a pet is checked.
 */
using System;
using System.Collections.Generic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogVisitorAddFromNd
	{
		/// <summary>
		/// 対象ペットの一覧表示: the customer's pets without an open visit, each with a check box.
		/// </summary>
		private void DialogVisitorAddFromNd_Load(object sender, EventArgs e)
		{
			CreatePetList(cust_no);
			lbl_cust_no.Text = cust_no;
			lbl_cust_name.Text = "";
			var fg = this.c1fg_petlist;
			// Cutting back to the fixed header rows drops any earlier data rows before refilling.
			fg.Rows.Count = fg.Rows.Fixed;
			foreach (System.Data.DataRow r in dt_petlist.Rows)
			{
				var row = fg.Rows.Add();
				// Every pet starts checked, so enabling by row count agrees with the checked
				// state.
				fg[row.Index, "chk"] = true;
				fg[row.Index, "pet_no"] = r["pet_no"];
				fg[row.Index, "pet_name_ja"] = r["pet_name_ja"];
			}
			btn_reception_cust_no.Enabled = dt_petlist.Rows.Count > 0;
		}

		/// <summary>
		/// 受付: the checked pets become visitors.
		/// </summary>
		private void btn_reception_cust_no_Click(object sender, EventArgs e)
		{
			var selected = new List<int>();
			for (int i = c1fg_petlist.Rows.Fixed; i < c1fg_petlist.Rows.Count; i++)
			{
				if (Conversions.ToBoolean(c1fg_petlist[i, "chk"]))
				{
					selected.Add(Conversions.ToInteger(c1fg_petlist[i, "pet_no"]));
				}
			}
			if (selected.Count == 0)
			{
				return;
			}
			// DialogResult is set only on success; otherwise the dialog stays open.
			if (RegistReception(selected))
			{
				this.DialogResult = global::System.Windows.Forms.DialogResult.OK;
			}
		}

		private void btn_chkon_all_Click(object sender, EventArgs e)
		{
			SetAllChecks(true);
		}

		private void btn_chkoff_all_Click(object sender, EventArgs e)
		{
			SetAllChecks(false);
		}

		private void SetAllChecks(bool value)
		{
			for (int i = c1fg_petlist.Rows.Fixed; i < c1fg_petlist.Rows.Count; i++)
			{
				c1fg_petlist[i, "chk"] = value;
			}
			// Cells set from code get a direct call so the button is recomputed; e is never read
			// there.
			c1fg_petlist_CellChecked(c1fg_petlist, null);
		}

		/// <summary>
		/// 受付ボタンは一匹以上チェックされている間だけ押せる
		/// </summary>
		private void c1fg_petlist_CellChecked(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			bool any = false;
			for (int i = c1fg_petlist.Rows.Fixed; i < c1fg_petlist.Rows.Count; i++)
			{
				any |= Conversions.ToBoolean(c1fg_petlist[i, "chk"]);
			}
			btn_reception_cust_no.Enabled = any;
		}
	}
}
