using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogEkarteMedicalMemo
	{
		// Members the other pieces of the class call; each names its callers.

		// DialogEkarteMemo_Load
		private void SetComment()
		{
			// The memo's template phrases.
			GetCommentTemplate();
		}

		// DialogEkarteMemo_Load, btn_ok_Click
		private void SetMedicalGrid()
		{
			// The phrase masters are read once; each group's tab lists its categories.
			if (_dtMemoCategory.Rows.Count == 0)
			{
				GetMedicalMemoMaster();
			}
			SetCategoryGrid(c1fg_cc_category, _grp_id_cc);
			SetCategoryGrid(c1fg_sx_category, _grp_id_sx);
			SetCategoryGrid(c1fg_diag_category, _grp_id_diag);
			SetCategoryGrid(c1fg_treat_category, _grp_id_treat);
		}

		// DialogEkarteMemo_Load
		private void InitMedicineInput()
		{
			// The pet's doses so far, and the medicines of every efficacy.
			GetMedicineKaisu();
			SetEfficacyTypeAll();
		}

		// btn_ok_Click (the memo insert): the memo becomes a comment row of its consult, in the columns the
		// karte reads a comment by (EditConsultComment); its values go on the
		// command, to which the caller appends the identity select.
		private string GetInsCmdConsultHistory(SqlCommand cmd, int history_id)
		{
			cmd.Parameters.AddWithValue("@history_id", history_id);
			cmd.Parameters.AddWithValue("@memo", tbx_memo.Text);
			cmd.Parameters.AddWithValue("@co_update", Microsoft.VisualBasic.DateAndTime.Now.ToString(modMain.SQL_DB_DATETIMEFORMAT));
			return "INSERT INTO " + modMain.TBL_COMMENT + " (" + (string)global::g.kk.ahax() + ", " + (string)global::g.kk.apgm() + ", " + (string)global::g.kk.anru() + ", " + (string)global::g.kk.afvl()
				+ ", " + (string)global::g.kk.acso() + ", " + (string)global::g.kk.anrv() + ", " + (string)global::g.kk.anrw() + ", " + (string)global::g.kk.anom()
				+ ") VALUES (@history_id, 0, '', @memo, '', 0, 0, @co_update);";
		}

		// cbbx_efficacy_type_SelectedIndexChanged
		private void SetMedicineList()
		{
			// The medicines of the chosen efficacy (all for the first entry) that hold the search word;
			// each row keeps its medicine.
			DataRow[] rows = cbbx_efficacy_type.SelectedIndex <= 0
				? _DataCommentTemplate.Select(null, modMain.MEDICINE_EFFICACY)
				: _DataCommentTemplate.Select(modMain.MEDICINE_EFFICACY + " = '" + cbbx_efficacy_type.Text.Replace("'", "''") + "'", modMain.MEDICINE_EFFICACY);
			c1fg_medicine_list.Rows.Count = c1fg_medicine_list.Rows.Fixed;
			foreach (DataRow row in rows)
			{
				if (string.IsNullOrEmpty(_search_word) || Array.Exists(row.ItemArray, value => Convert.ToString(value).Contains(_search_word)))
				{
					c1fg_medicine_list.AddItem(row.ItemArray).UserData = row;
				}
			}
		}

		// SetEfficacyTypeAll, SetEfficacyTypeByMedicalType
		private void SetEfficacyTypeItems(List<string> items)
		{
			cbbx_efficacy_type.Items.Clear();
			cbbx_efficacy_type.Items.AddRange(items.ToArray());
			if (cbbx_efficacy_type.Items.Count > 0)
			{
				cbbx_efficacy_type.SelectedIndex = 0;
			}
		}
	}
}
