using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class UserCtrlEkarteAccount
	{
		// Members the other pieces of the class call; each names its callers. Those that throw
		// NotSupportedException refuse the call.

		// LoadData: the karte's number and the pet's name, which the copy and the last spec hand on.
		private void ShowKarteAndPet()
		{
			this.lbl_karte_no.Text = this._karteNo;
			this.lbl_pet_name.Text = this._settings.c;
		}

		// LoadData: the fee and set lists as list grids (SetupSimpleGrid); each category button holds its
		// category's number, which its MouseClick reads (as FormAccount's category buttons do).
		private void SetupLists()
		{
			this.SetupSimpleGrid(this.c1fg_contents);
			this.SetupSimpleGrid(this.c1fg_specset);
			Button[] categories = { this.dbtn_consult_category1, this.dbtn_consult_category2, this.dbtn_consult_category3, this.dbtn_consult_category4, this.dbtn_consult_category5, this.dbtn_consult_category6, this.dbtn_consult_category7, this.dbtn_consult_category8 };
			for (int i = 0; i < categories.Length; i++)
			{
				categories[i].Tag = Conversions.ToString(i + 1);
			}
		}

		// LoadData: the spec sets.
		private void LoadSpecSets()
		{
			ShowSets(this.c1fg_specset);
		}

		// The spec sets in the list (SET_ID, which the set list's double-click reads); a failed read leaves the list empty,
		// as the fee masters do.
		internal static void ShowSets(C1.Win.C1FlexGrid.C1FlexGrid grid)
		{
			DataTable sets = new DataTable();
			try
			{
				using (SqlDataAdapter adapter = new SqlDataAdapter("select * from " + global::w.ac.MST_SPECSET, global::w.ac.ConnectionString2))
				{
					adapter.Fill(sets);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			ShowRows(grid, sets.Select(), sets);
		}

		// LoadData: a stored spec's row (the lock and permission checks read it) and its diagnoses and onset
		// dates in their boxes.
		private void LoadSpec()
		{
			if (this._specId == -1)
			{
				return;
			}
			this._specTable = ReadBySpecId(global::w.ac.TBL_SPEC, this._specId);
			if (this._specTable.Rows.Count == 0)
			{
				return;
			}
			this._specRow = this._specTable.Rows[0];
			SetDiagnoses(this.DiagnosisBoxes(), new string[] { Conversions.ToString(this._specRow["diagnosis1"]), Conversions.ToString(this._specRow["diagnosis2"]) });
			this.tbx_onsetdate1_pf.Text = Conversions.ToString(this._specRow["onset_date1"]);
			this.tbx_onsetdate2_pf.Text = Conversions.ToString(this._specRow["onset_date2"]);
		}

		// LoadData: a stored spec's details, in their pairs of rows (SetupDetailGrid).
		private void LoadSpecDetails()
		{
			if (this._specId == -1)
			{
				return;
			}
			this.c1fg_spec_detail.Rows.Count = this.c1fg_spec_detail.Rows.Fixed;
			AddSpecDetailRows(this.c1fg_spec_detail, ReadBySpecId(global::w.ac.TBL_SPEC_DETAIL, this._specId).Select());
			this.SetupDetailGrid(this.c1fg_spec_detail);
		}

		// btn_ryokin_disp_type_Click (LoadData, the fee display type chosen) and the display type's radios: the fees picked shown again.
		private void RefreshRyokinList()
		{
			this.ShowRyokinList(this._pickedRows);
		}

		// dbtn_consult_category_MouseClick, SelectRyokinBySort (a category, an item of its drop-down) and the search: the fees picked in the fee list, in their
		// order (as FormAccount's fee list shows them).
		private void ShowRyokinList(DataRow[] rows)
		{
			ShowRows(this.c1fg_contents, rows, this._ryokinTable);
		}

		// c1fg_spec_detail (the details' KeyDownEdit): the keys are checked by KeyPressEdit; nothing shows more to do here (the
		// account dialog's twin is empty too).
		private void c1fg_spec_detail_KeyDownEdit(object sender, C1.Win.C1FlexGrid.KeyEditEventArgs e)
		{
		}

		// frm_item (the category's item drop-down closed): the fees of the item chosen (-1: closed without a choice).
		private void frm_item_FormClosed(object sender, FormClosedEventArgs e)
		{
			this.SelectRyokinBySort(this._selectedCategory, Conversions.ToInteger(this.frm_item.ret));
		}

		// btn_del_all_Click (btn_del_all, once confirmed): every detail gone.
		private void ClearDetails()
		{
			this.c1fg_spec_detail.Rows.Count = this.c1fg_spec_detail.Rows.Fixed;
		}

		// CreateContentsTooltip (the fee list's tool tip Popup): shown only over a fee, as the tool tips of the lists elsewhere.
		private void ContentsTooltip_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			e.Cancel = this.c1fg_contents.MouseRow < this.c1fg_contents.Rows.Fixed;
		}

		// CreateDetailTooltip (the details' tool tip Popup)
		private void DetailTooltip_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			e.Cancel = this.c1fg_spec_detail.MouseRow < this.c1fg_spec_detail.Rows.Fixed;
		}

		// btn_sort_spec_detail_Click, c1fg_spec_detail_BeforeSort (the sort button, and the column sort cancelled): the details in the order of their group, each
		// detail kept with its note row.
		private void SortDetailsByGroup()
		{
			SortDetailPairs(this.c1fg_spec_detail, "spec_gr_flg");
		}

		// DialogEkarteTreatAndPs.AddSpec (the treatment's item list adds a set; the set list's double-click too): the set's
		// fees after the details, once the spec's lock is taken; false when the set holds none.
		internal bool AddSet(int set_id, string pet_id)
		{
			if (!this.TryLockSpec())
			{
				return false;
			}
			DataTable details = ReadSetDetails(set_id);
			if (details.Rows.Count == 0)
			{
				return false;
			}
			AddSpecDetailRows(this.c1fg_spec_detail, details.Select());
			this.EditSpecEv?.Invoke(this._specId);
			return true;
		}

		// DialogEkarteTreatAndPs.SaveAccount (saves the account with the treatment): what a spec and its details write (the
		// columns and statements of TBL_SPEC and TBL_SPEC_DETAIL) no piece shows; FormAccount's own save (SaveAccount)
		// is left the same way. The treatment dialog's OK shows the failure and commits nothing.
		internal void SaveAccount(SqlCommand sql_cmd, string now_str)
		{
			throw new NotSupportedException("UserCtrlEkarteAccount.SaveAccount");
		}

		// DialogEkarteTreatAndPs.btn_ok_Click (the account's input before it is saved): an account with no detail is refused
		// with the message of FormAccount's and the sales entry's registration (CheckDetailCount, ValidateHasItems).
		internal bool CheckDetailCount()
		{
			if (this.c1fg_spec_detail.Rows.Count > this.c1fg_spec_detail.Rows.Fixed)
			{
				return true;
			}
			MessageBox.Show((string)global::g.kk.asat() + (string)global::g.kk.asbi(), (string)global::g.kk.asbj(), MessageBoxButtons.OK, MessageBoxIcon.Information);
			return false;
		}

		// DialogEkarteTreatAndPs.AddSpec (the treatment's item list adds a fee item with its count): the fee of the code
		// after the details with the count as its quantity (visit_flg), once the spec's lock is taken; false when no fee
		// has the code.
		internal bool AddRyokin(string code, string pet_id, int count)
		{
			DataRow[] fees = this._ryokinTable.Select("ryokin_code = " + code);
			if (fees.Length == 0 || !this.TryLockSpec())
			{
				return false;
			}
			int line = this.c1fg_spec_detail.Rows.Count;
			AddSpecDetailRows(this.c1fg_spec_detail, new DataRow[] { fees[0] });
			if (this.c1fg_spec_detail.Cols.IndexOf("visit_flg") >= 0)
			{
				this.c1fg_spec_detail[line, "visit_flg"] = count;
			}
			this.EditSpecEv?.Invoke(this._specId);
			return true;
		}

		// A list shows the rows given (none for null): after its fixed columns, the columns of their table under their names.
		// The account dialog's lists and the treatment dialog's simple detail list show their rows so too.
		internal static void ShowRows(C1.Win.C1FlexGrid.C1FlexGrid grid, DataRow[] rows, DataTable table)
		{
			grid.Cols.Count = grid.Cols.Fixed + table.Columns.Count;
			for (int col = 0; col < table.Columns.Count; col++)
			{
				grid.Cols[grid.Cols.Fixed + col].Name = table.Columns[col].ColumnName;
			}
			grid.Rows.Count = grid.Rows.Fixed;
			foreach (DataRow row in rows ?? new DataRow[0])
			{
				grid.AddItem(row.ItemArray, grid.Rows.Count, grid.Cols.Fixed);
			}
		}

		// The rows of a spec table (TBL_SPEC, TBL_SPEC_DETAIL) that belong to the spec.
		internal static DataTable ReadBySpecId(string table, int specId)
		{
			DataTable rows = new DataTable();
			using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
			{
				SqlCommand cmd = new SqlCommand("select * from " + table + " where " + (string)global::g.kk.yhl() + " = @spec_id", cn);
				cmd.Parameters.AddWithValue("@spec_id", specId);
				cn.Open();
				rows.Load(cmd.ExecuteReader());
			}
			return rows;
		}

		// The fees of a spec set.
		internal static DataTable ReadSetDetails(object setId)
		{
			DataTable details = new DataTable();
			using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString2))
			{
				SqlCommand cmd = new SqlCommand("select * from " + global::w.ac.MST_SPECSET_DETAIL + " where SET_ID = @set_id", cn);
				cmd.Parameters.AddWithValue("@set_id", setId);
				cn.Open();
				details.Load(cmd.ExecuteReader());
			}
			return details;
		}

		// The details (a detail row and its note row, as SetupDetailGrid pairs them) in the order of the column's value in
		// the detail row, numbers by their value; pairs of the same value keep their order.
		internal static void SortDetailPairs(C1.Win.C1FlexGrid.C1FlexGrid grid, string name)
		{
			int key = grid.Cols.IndexOf(name);
			if (key < 0)
			{
				return;
			}
			List<object[]> rows = new List<object[]>();
			for (int row = grid.Rows.Fixed; row < grid.Rows.Count; row++)
			{
				object[] cells = new object[grid.Cols.Count];
				for (int col = 0; col < cells.Length; col++)
				{
					cells[col] = grid[row, col];
				}
				rows.Add(cells);
			}
			// Each pair goes after the pairs before it whose value is not greater (an insertion sort keeps equal values in
			// their order).
			List<int> pairs = new List<int>();
			for (int first = 0; first < rows.Count; first += 2)
			{
				int at = pairs.Count;
				while (at > 0 && SortValue(rows[pairs[at - 1]][key]) > SortValue(rows[first][key]))
				{
					at--;
				}
				pairs.Insert(at, first);
			}
			int line = grid.Rows.Fixed;
			foreach (int first in pairs)
			{
				for (int row = first; row < Math.Min(first + 2, rows.Count); row++, line++)
				{
					for (int col = 0; col < rows[row].Length; col++)
					{
						grid[line, col] = rows[row][col];
					}
				}
			}
		}

		// A number sorts by its value, anything else after the numbers.
		private static double SortValue(object value)
		{
			return Versioned.IsNumeric(value) ? Conversions.ToDouble(value) : double.MaxValue;
		}
	}
}
