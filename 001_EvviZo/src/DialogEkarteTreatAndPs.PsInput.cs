using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	/// <summary>
	/// The treatment dialog's prescription input and lists: an item's six values are the medicine's name, its
	/// amount, unit, way given, times given and days (or doses) in the columns LoadPsInputFromRow and SavePsItems
	/// read, and its comment; the consult's items and treatment text as the dialog
	/// loads and saves them; the pet's prescription sets on their buttons.
	/// </summary>
	public partial class DialogEkarteTreatAndPs
	{
		private RadioButton[] UnitButtons()
		{
			return new RadioButton[] { rbtn_unit_mg, rbtn_unit_ml, rbtn_unit_tablet, rbtn_unit_packet, rbtn_unit_count, rbtn_unit_TANNI, rbtn_unit_drop, rbtn_unit_user };
		}

		private RadioButton[] MethodButtons()
		{
			return new RadioButton[] { rbtn_admin_PO, rbtn_admin_IM, rbtn_admin_IV, rbtn_admin_SC, rbtn_admin_eye, rbtn_admin_ear, rbtn_admin_nose, rbtn_admin_user_method };
		}

		private RadioButton[] CountButtons()
		{
			return new RadioButton[] { rbtn_admin_SID, rbtn_admin_BID, rbtn_admin_TID, rbtn_admin_QID, rbtn_admin_EOD, rbtn_admin_One, rbtn_admin_user_count };
		}

		// The checked button's caption, or the text beside its "other" (その他) button.
		private static string CheckedText(RadioButton[] buttons, RadioButton user, Control user_text)
		{
			foreach (RadioButton rbtn in buttons)
			{
				if (rbtn.Checked)
				{
					return rbtn == user ? user_text.Text.Trim() : rbtn.Text;
				}
			}
			return "";
		}

		// Checks the button with the value as its caption, else "other" with the value beside it.
		private static void CheckByText(RadioButton[] buttons, RadioButton user, Control user_text, string value)
		{
			foreach (RadioButton rbtn in buttons)
			{
				rbtn.Checked = false;
			}
			user_text.Text = "";
			if (value == "")
			{
				return;
			}
			foreach (RadioButton rbtn in buttons)
			{
				if (rbtn != user && rbtn.Text == value)
				{
					rbtn.Checked = true;
					return;
				}
			}
			user.Checked = true;
			user_text.Text = value;
		}

		private void SetPsInput(string value1, string value2, string value3, string value4, string value5, string value6, string comment)
		{
			tbx_name.Text = value1;
			int space = value2.LastIndexOf(' ');
			bool fraction = value2.Contains("/");
			tbx_amount1.Text = fraction ? (space < 0 ? "" : value2.Substring(0, space)) : value2;
			cbbx_amount2.Text = fraction ? value2.Substring(space + 1) : "";
			CheckByText(UnitButtons(), rbtn_unit_user, tbx_unit_user, value3);
			CheckByText(MethodButtons(), rbtn_admin_user_method, cbbx_admin_user_method, value4);
			CheckByText(CountButtons(), rbtn_admin_user_count, tbx_admin_user_count, value5);
			cbbx_dose_days.Text = value6.EndsWith("日分") ? value6.Substring(0, value6.Length - 2) : "";
			cbbx_dose_count.Text = value6.EndsWith("回分") ? value6.Substring(0, value6.Length - 2) : "";
			tbx_comment.Text = comment;
		}

		private void ClearPsInput()
		{
			SetPsInput("", "", "", "", "", "", "");
			m_dr_selected = null;
		}

		// 0: a new item is entered (追加); 1: the chosen item is edited (編集, or its cancel).
		private void SetInputMode(int mode)
		{
			m_edit_mode = mode == 1;
			btn_add.Visible = !m_edit_mode;
			btn_edit.Visible = m_edit_mode;
			btn_edit_cancel.Visible = m_edit_mode;
			if (!m_edit_mode)
			{
				m_edit_index = -1;
			}
		}

		// Writes the input into the item's columns.
		private void StorePsInput(DataRow dr)
		{
			string amount = tbx_amount1.Text.Trim();
			if (cbbx_amount2.Text.Trim() != "")
			{
				amount += (amount != "" ? " " : "") + cbbx_amount2.Text.Trim();
			}
			string dose = cbbx_dose_days.Text.Trim() != "" ? cbbx_dose_days.Text.Trim() + "日分" : (cbbx_dose_count.Text.Trim() != "" ? cbbx_dose_count.Text.Trim() + "回分" : "");
			if (m_dr_selected != null && m_dr_selected.Table.Columns.Contains((string)global::g.kk.ypr()))
			{
				dr[(string)global::g.kk.ypr()] = m_dr_selected[(string)global::g.kk.ypr()];
			}
			else if (dr.IsNull((string)global::g.kk.ypr()))
			{
				dr[(string)global::g.kk.ypr()] = 0;
			}
			dr[(string)global::g.kk.ahbq()] = tbx_name.Text.Trim();
			dr[(string)global::g.kk.ahbr()] = amount;
			dr[(string)global::g.kk.ahbs()] = CheckedText(UnitButtons(), rbtn_unit_user, tbx_unit_user);
			dr[(string)global::g.kk.ahbt()] = CheckedText(MethodButtons(), rbtn_admin_user_method, cbbx_admin_user_method);
			dr[(string)global::g.kk.ahcc()] = CheckedText(CountButtons(), rbtn_admin_user_count, tbx_admin_user_count);
			dr[(string)global::g.kk.ahcf()] = dose;
			dr[(string)global::g.kk.acnj()] = tbx_comment.Text;
		}

		// The consult's items, two rows an item (its values, then its comment), as SetPrescriptionListStyle
		// colours and joins them.
		private void RefreshPsList()
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = c1fg_prescription_list;
			grid.Rows.Count = 2;
			grid.Rows.Fixed = 2;
			grid.Cols.Count = 7;
			int no = 1;
			foreach (DataRow dr in PsItems())
			{
				grid.AddItem(new object[] { no, dr[(string)global::g.kk.ahbq()], dr[(string)global::g.kk.ahbr()], dr[(string)global::g.kk.ahbs()], dr[(string)global::g.kk.ahbt()], dr[(string)global::g.kk.ahcc()], dr[(string)global::g.kk.ahcf()] });
				grid.AddItem(new object[] { no, dr[(string)global::g.kk.acnj()] });
				no++;
			}
			SetPrescriptionListStyle(grid);
		}

		private DataRow[] PsItems()
		{
			return m_dtPsItems.Select(null, (string)global::g.kk.anrh());
		}

		// The medicines of the chosen efficacy (filtered as LoadMedicalTypes filters) and type whose name holds
		// the search text, in the order the list's headings chose (c1fg_medicine_list_MouseDown); each row keeps
		// its medicine.
		private void ApplyMedicineFilter()
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = c1fg_medicine_list;
			string[] columns = { (string)global::g.kk.ayax(), (string)global::g.kk.yru(), (string)global::g.kk.ayay(), (string)global::g.kk.ayaz() };
			grid.Rows.Count = 1;
			grid.Cols.Count = columns.Length;
			grid.Cols.Fixed = 0;
			for (int i = 0; i < columns.Length; i++)
			{
				grid.Cols[i].Name = columns[i];
			}
			if (m_dtMedicine == null || m_dtMedicine.Columns.Count == 0)
			{
				return;
			}
			List<string> filters = new List<string>();
			if (cbbx_efficacy_type.SelectedIndex > 0)
			{
				filters.Add((string)global::g.kk.yql() + cbbx_efficacy_type.Text.Replace("'", "''") + (string)global::g.kk.ydw());
			}
			if (cbbx_medical_type.SelectedIndex > 0)
			{
				filters.Add((string)global::g.kk.yqm() + " = '" + cbbx_medical_type.Text.Replace("'", "''") + "'");
			}
			if (tbx_search.Text != "")
			{
				filters.Add(columns[1] + " LIKE '%" + tbx_search.Text.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]") + "%'");
			}
			int sort = (int)m_now_sort_type;
			string order = columns[sort == 6 || sort == 7 ? 0 : sort / 2 + 1] + (sort % 2 == 1 ? " DESC" : "");
			foreach (DataRow dr in m_dtMedicine.Select(string.Join(" AND ", filters.ToArray()), order))
			{
				grid.AddItem(new object[] { dr[columns[0]], dr[columns[1]], dr[columns[2]], dr[columns[3]] });
				grid.Rows[grid.Rows.Count - 1].UserData = dr;
			}
		}

		private bool IsPsEdited()
		{
			return m_dtPsItems != null && m_dtPsItems.GetChanges() != null;
		}

		private void SetMedicalTypeItems(List<string> types)
		{
			cbbx_medical_type.Items.Clear();
			cbbx_medical_type.Items.AddRange(types.ToArray());
			cbbx_medical_type.SelectedIndex = 0;
		}

		// The pet's sets on their buttons (a set not saved can't be used), and whether any can be deleted.
		private void RefreshPsSets()
		{
			LoadPsSetData();
			Button[] buttons = { btn_ps_set1, btn_ps_set2, btn_ps_set3 };
			for (int i = 0; i < buttons.Length; i++)
			{
				DataRow[] rows = m_dtPsSet.Columns.Count == 0 ? new DataRow[0] : m_dtPsSet.Select((string)global::g.kk.ypc() + Conversions.ToString(i + 1));
				buttons[i].Text = rows.Length > 0 ? Conversions.ToString(rows[0][(string)global::g.kk.yqd()]) : "セット" + Conversions.ToString(i + 1);
				buttons[i].Enabled = rows.Length > 0;
			}
			btn_del_ps_set.Enabled = m_dtPsSet.Rows.Count > 0;
		}

		// The consult's saved items; a new consult (-1) has none, but the table takes their columns.
		private void LoadPsItems()
		{
			m_dtPsItems = new DataTable();
			try
			{
				using (SqlDataAdapter da = new SqlDataAdapter("SELECT * FROM " + global::w.ac.o + " WHERE " + (string)global::g.kk.ahax() + " = @history_id", global::w.ac.ConnectionString1))
				{
					da.SelectCommand.Parameters.AddWithValue("@history_id", m_consult_id);
					da.Fill(m_dtPsItems);
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
			}
		}

		// The consult's treatment text (the karte's treatment table, which the item list's last-do reads).
		private void LoadTreatText()
		{
			try
			{
				using (SqlConnection sql_con = new SqlConnection(global::w.ac.ConnectionString1))
				{
					sql_con.Open();
					SqlCommand sql_cmd = sql_con.CreateCommand();
					sql_cmd.CommandText = "SELECT " + KarteText.ColLastDoText + " FROM " + global::w.ac.TBL_KARTE + " WHERE " + (string)global::g.kk.ahax() + " = @history_id";
					sql_cmd.Parameters.AddWithValue("@history_id", m_consult_id);
					tbx_treat.Text = Conversions.ToString(sql_cmd.ExecuteScalar());
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
			}
		}

		private void SaveTreatData(SqlCommand sql_cmd, int consult_id, string now_str)
		{
			sql_cmd.Parameters.Clear();
			sql_cmd.Parameters.AddWithValue("@history_id", consult_id);
			sql_cmd.Parameters.AddWithValue("@treat_text", tbx_treat.Text);
			sql_cmd.CommandText = "UPDATE " + global::w.ac.TBL_KARTE + " SET " + KarteText.ColLastDoText + " = @treat_text WHERE " + (string)global::g.kk.ahax() + " = @history_id";
			if (sql_cmd.ExecuteNonQuery() == 0)
			{
				sql_cmd.CommandText = "INSERT INTO " + global::w.ac.TBL_KARTE + " (" + (string)global::g.kk.ahax() + ", " + KarteText.ColLastDoText + ") VALUES (@history_id, @treat_text)";
				sql_cmd.ExecuteNonQuery();
			}
			sql_cmd.Parameters.Clear();
		}
	}
}
