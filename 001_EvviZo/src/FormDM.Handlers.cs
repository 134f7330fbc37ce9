using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.IO;
using System.Text;
using System.Windows.Forms;
using C1.C1Excel;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using w;

namespace EvviZo
{
	// The DM screen's controls joined to their handlers (InitializeComponent in FormDM.Init.cs sets the fields without
	// the designer's event wrappers), and the handlers no piece holds. The screen's pages: the DM chosen (0), its
	// search conditions (1), the targets found (2) and their print, file or registration (3).
	public partial class FormDM
	{
		private void JoinHandlers()
		{
			_btn_home.MouseLeave += tv;
			_btn_home.MouseMove += wW;
			_c1tab_main.KeyDown += T;

			// DM の選択: a new search of the DM, or the targets of its last search (the lists registered as DM 1-5,
			// the list picked up or imported).
			JoinNew(_btn_dm_normal_new, DmType.Normal, _Label6);
			JoinNew(_btn_dm_fila_new, DmType.Filaria, _Label1);
			JoinNew(_btn_dm_vac_new, DmType.Vaccine, _Label2);
			JoinNew(_btn_dm_nomi_new, DmType.Nomi, _Label3);
			JoinNew(_btn_dm_kyoken_new, DmType.Kyoken, _Label7);
			JoinNew(_btn_dm_ky_issue_new, DmType.KyokenIssueList, _Label4);
			JoinNew(_btn_dm_kind_new, DmType.PetKind, _Label5);
			JoinNew(_btn_dm_unpaid, DmType.Unpaid, null);
			JoinNew(_btn_list_cust_no_new, DmType.ListCustNo, _Label36);
			JoinNew(_btn_list_kana_new, DmType.ListKana, _Label38);
			JoinSearched(_btn_dm_normal_searched, DmType.Normal, _Label6);
			JoinSearched(_btn_dm_fila_searched, DmType.Filaria, _Label1);
			JoinSearched(_btn_dm_vac_searched, DmType.Vaccine, _Label2);
			JoinSearched(_btn_dm_nomi_searched, DmType.Nomi, _Label3);
			JoinSearched(_btn_dm_kyoken_searched, DmType.Kyoken, _Label7);
			JoinSearched(_btn_dm_ky_issue_searched, DmType.KyokenIssueList, _Label4);
			JoinSearched(_btn_dm_kind_searched, DmType.PetKind, _Label5);
			JoinSearched(_btn_list_cust_no_searched, DmType.ListCustNo, _Label36);
			JoinSearched(_btn_list_kana_searched, DmType.ListKana, _Label38);
			JoinSearched(_btn_dm_user1, DmType.User1, _lbl_dm_user1);
			JoinSearched(_btn_dm_user2, DmType.User2, _lbl_dm_user2);
			JoinSearched(_btn_dm_user3, DmType.User3, _lbl_dm_user3);
			JoinSearched(_btn_dm_user4, DmType.User4, _lbl_dm_user4);
			JoinSearched(_btn_dm_user5, DmType.User5, _lbl_dm_user5);
			_btn_pickup.Click += btn_pickup_Click;
			_btn_fileimport.Click += btn_fileimport_Click;
			_btn_fileimport_load_items.Click += btn_fileimport_load_items_Click;
			_btn_fileimport_add.Click += (s, e) => MoveImportItem(_c1fg_fileimport_header, _c1fg_fileimport_dest);
			_btn_fileimport_clear.Click += (s, e) => MoveImportItem(_c1fg_fileimport_dest, null);
			_btn_fileimport_clear_all.Click += (s, e) => _c1fg_fileimport_dest.Rows.Count = _c1fg_fileimport_dest.Rows.Fixed;

			// ページの移動
			_btn_back_from_saerchsetting.Click += (s, e) => _c1tab_main.SelectedIndex = 0;
			_btn_go_serachlist.Click += btn_go_serachlist_Click;
			_btn_back_from_searchlist.Click += (s, e) => _c1tab_main.SelectedIndex = SelectedDmType <= DmType.Unpaid || SelectedDmType == DmType.ListCustNo || SelectedDmType == DmType.ListKana ? 1 : 0;
			_btn_go_printsetting.Click += (s, e) => _c1tab_main.SelectedIndex = 3;
			_btn_back_from_printsetting.Click += (s, e) => _c1tab_main.SelectedIndex = 2;
			_btn_print_file_db.Click += btn_print_file_db_Click;

			// 検索結果: every target sent or none, or the targets not sent taken off the list.
			_btn_dm_send_all.Click += EX;
			_btn_dm_notsend_all.Click += EN;
			_btn_dm_send_none_exclude.Click += btn_dm_send_none_exclude_Click;

			// 日付の入力: the text on entry is kept, a date typed is checked on leaving.
			JoinDate(_tbx_dm_lastvisit_begindate, 日付FromLeave, TB日付1_from_Leave);
			JoinDate(_tbx_dm_lastvisit_enddate, 日付ToEnter, TB日付1_to_Leave);
			JoinDate(_tbx_petkind_birthrange_begindate, TB生年月日_from_Enter, TB生年月日_from_Leave);
			JoinDate(_tbx_petkind_birthrange_enddate, 日付1fromEnter, TB生年月日_to_Leave);
			JoinDate(_tbx_fila_begindate, TB日付3_Enter, TB日付3_Leave);
			JoinDate(_tbx_fila_enddate, TB日付4_Enter, TB日付4_Leave);
			JoinDate(_tbx_vac_begindate, TB日付5_Enter, TB日付5_Leave);
			JoinDate(_tbx_vac_enddate, TB日付6_Enter, TB日付6_Leave);
			JoinDate(_tbx_nomi_begindate, TB日付7_Enter, TB日付7_Leave);
			JoinDate(_tbx_nomi_enddate, TB日付8_Enter, TB日付8_Leave);
			JoinDate(_tbx_kyoken_begindate, txtKaiYMDF_Enter, txtKaiYMDF_Leave);
			JoinDate(_tbx_kyoken_enddate, txtKaiYMDT_Enter, txtKaiYMDT_Leave);
			JoinDate(_tbx_kyokenissue_begindate, txtC_IssueYMDF_Enter, txtC_IssueYMDF_Leave);
			JoinDate(_tbx_kyokenissue_enddate, txtC_IssueYMDT_Enter, txtC_IssueYMDT_Leave);
			JoinDate(_tbx_petkind_userdef_begindate, txtC_TYMDF_Enter, txtC_TYMDF_Leave);
			JoinDate(_tbx_petkind_userdef_enddate, txtC_TYMDT_Enter, txtC_TYMDT_Leave);
			JoinDate(_tbx_dm_petrange_begindate, txtC_SYMDF_Enter, txtC_SYMDF_Leave);
			JoinDate(_tbx_dm_petrange_enddate, txtC_SYMDT_Enter, txtC_SYMDT_Leave);
			JoinDate(_tbx_list_lastvisit_begindate, txtP_KaiMDF_Enter, txtP_KaiMDF_Leave);
			_tbx_list_lastvisit_enddate.Enter += TB日付9_Enter;
			_tbx_list_lastvisit_enddate.Validated += txtUrikakeYMD_Validated;

			// カレンダー, 月末, 今月・来月
			JoinCalendar(_btn_lastvisit_begindate, _tbx_dm_lastvisit_begindate);
			JoinCalendar(_btn_dm_petrange_begindate, _tbx_dm_petrange_begindate);
			JoinCalendar(_btn_dm_petrange_enddate, _tbx_dm_petrange_enddate);
			JoinCalendar(_btn_fila_begindate, _tbx_fila_begindate);
			JoinCalendar(_btn_fila_enddate, _tbx_fila_enddate);
			JoinCalendar(_btn_vac_begindate, _tbx_vac_begindate);
			JoinCalendar(_btn_vac_enddate, _tbx_vac_enddate);
			JoinCalendar(_btn_nomi_begindate, _tbx_nomi_begindate);
			JoinCalendar(_btn_nomi_enddate, _tbx_nomi_enddate);
			JoinCalendar(_btn_kyoken_begindate, _tbx_kyoken_begindate);
			JoinCalendar(_btn_kyoken_enddate, _tbx_kyoken_enddate);
			JoinCalendar(_btn_kyokenissue_begindate, _tbx_kyokenissue_begindate);
			JoinCalendar(_btn_kyokenissue_enddate, _tbx_kyokenissue_enddate);
			JoinCalendar(_btn_petkind_user_begindate, _tbx_petkind_userdef_begindate);
			JoinCalendar(_btn_petkind_user_enddate, _tbx_petkind_userdef_enddate);
			JoinCalendar(_btn_petkind_birthrange_begindate, _tbx_petkind_birthrange_begindate);
			JoinCalendar(_btn_petkind_birthrange_enddate, _tbx_petkind_birthrange_enddate);
			JoinCalendar(_btn_list_lastvisit_begindate, _tbx_list_lastvisit_begindate);
			_btn_fila_endmonth.Click += (s, e) => SetOneMonthRange(_tbx_fila_begindate, _tbx_fila_enddate);
			_btn_vac_endmonth.Click += (s, e) => SetOneMonthRange(_tbx_vac_begindate, _tbx_vac_enddate);
			_btn_nomi_endmonth.Click += (s, e) => SetOneMonthRange(_tbx_nomi_begindate, _tbx_nomi_enddate);
			_btn_petkind_user_endmonth.Click += (s, e) => SetOneMonthRange(_tbx_petkind_userdef_begindate, _tbx_petkind_userdef_enddate);
			JoinMonth(_btn_fila_thismonth, _btn_fila_nextmonth, _tbx_fila_begindate, _tbx_fila_enddate);
			JoinMonth(_btn_vac_thismonth, _btn_vac_nextmonth, _tbx_vac_begindate, _tbx_vac_enddate);
			JoinMonth(_btn_nomi_thismonth, _btn_nomi_nextmonth, _tbx_nomi_begindate, _tbx_nomi_enddate);
			JoinMonth(_btn_kyoken_thismonth, _btn_kyoken_nextmonth, _tbx_kyoken_begindate, _tbx_kyoken_enddate);
			JoinMonth(_btn_kyokenissue_thismonth, _btn_kyokenissue_nextmonth, _tbx_kyokenissue_begindate, _tbx_kyokenissue_enddate);

			// 条件の有無: a check box or option makes the conditions it names enterable.
			JoinEnable(_cbx_dm_addr, _tbx_addr);
			JoinEnable(_cbx_dm_lastvisit, _tbx_dm_lastvisit_begindate, _btn_lastvisit_begindate, _tbx_dm_lastvisit_enddate, _cbbx_lastvisit_enddate);
			JoinEnable(_cbx_dm_custtype, _cbbx_cust_type);
			JoinEnable(_cbx_dm_dmchecked, _cbbx_dm);
			JoinEnable(_cbx_dm_petrange, _cbbx_dm_petrange, _tbx_dm_petrange_begindate, _btn_dm_petrange_begindate, _tbx_dm_petrange_enddate, _btn_dm_petrange_enddate);
			JoinEnable(_cbx_list_lastvisit, _tbx_list_lastvisit_begindate, _btn_list_lastvisit_begindate, _tbx_list_lastvisit_enddate, _cbbx_list_lastvisit_enddate);
			JoinEnable(_cbx_list_custtype, _cbbx_list_custtype);
			JoinEnable(_cbx_petkind_breed, _cbbx_petkind_breed, _cbbx_petkind_breed_kind);
			JoinEnable(_cbx_fila_kind_other, _cbbx_fila_kind_other);
			JoinEnable(_cbx_vac_kind_other, _cbbx_vac_kind_other);
			JoinEnable(_cbx_nomi_kind_other, _cbbx_nomi_kind_other);
			JoinEnable(_cbx_kyoken_kind_other, _cbbx_kyoken_kind_other);
			JoinEnable(_cbx_kyokenissue_kind_other, _cbbx_kyokenissue_kind_other);
			JoinEnable(_cbx_petkind_kind_other, _cbbx_petkind_kind_other);
			JoinEnable(_cbx_dm_email, _cbbx_dm_email);
			JoinEnable(_cbx_printsetting_is_comment, _tbx_printsetting_comment, _btn_printsetting_load_commentfile);
			JoinEnable(_cbx_printsetting_is_usedtackseal, _pnl_printsetting_usedtackseal_num);
			JoinEnable(_rbtn_list_cust_no_range, _tbx_list_cust_no_begin, _tbx_list_cust_no_end);
			JoinEnable(_rbtn_list_cust_no_after, _tbx_list_cust_no_after);
			JoinEnable(_rbtn_list_kana_range, _cbbx_list_kana_beginrange, _cbbx_list_kana_endrange);
			JoinEnable(_rbtn_printsetting_count_no_range, _tbx_printsetting_count_no_begin, _tbx_printsetting_count_no_end);
			JoinEnable(_rbtn_petkind_birth_month, _updown_petkind_birth_month);
			JoinEnable(_rbtn_petkind_age_range, _updown_petkind_age_range);
			JoinEnable(_rbtn_petkind_birth_range, _tbx_petkind_birthrange_begindate, _btn_petkind_birthrange_begindate, _tbx_petkind_birthrange_enddate, _btn_petkind_birthrange_enddate);
			JoinEnable(_rbtn_usedtackseal_rest, _updown_usedtackseal_rest);
			JoinEnable(_rbtn_fila_medic_select, _btn_fila_medic_edit);
			JoinEnable(_rbtn_vac_medic_select, _btn_vac_medic_edit);
			JoinEnable(_rbtn_nomi_medic_select, _btn_nomi_medic_edit);

			// 薬品・ワクチンの選択
			_btn_fila_medic_edit.Click += (s, e) => EditMedicList(DmType.Filaria, _btn_fila_medic_edit, FilariaMedicList, _lbl_fila_medic);
			_btn_nomi_medic_edit.Click += (s, e) => EditMedicList(DmType.Nomi, _btn_nomi_medic_edit, NomiMedicList, _lbl_nomi_medic);
			_btn_vac_medic_edit.Click += btn_vac_medic_edit_Click;

			// 動物の状態: 全て checks every state; the states keep 全て in step (EE).
			foreach (CheckBox state in new[] { _cbx_list_pet_alive, _cbx_list_pet_dead, _cbx_list_pet_lost, _cbx_list_pet_adopt })
			{
				state.CheckedChanged += EE;
			}
			_cbx_list_pet_all.CheckedChanged += cbx_list_pet_all_CheckedChanged;
			_btn_printsetting_load_commentfile.Click += btn_printsetting_load_commentfile_Click;
		}

		private void JoinNew(Button button, DmType type, Label heading)
		{
			button.Click += (s, e) => ShowSearchSetting(type, DmName(button, heading));
		}

		private void JoinSearched(Button button, DmType type, Label heading)
		{
			button.Click += (s, e) => ShowSearched(type, DmName(button, heading));
		}

		// The DM's name: the heading of the button's panel (for DM 1-5 the name of the list registered, which Activated
		// shows there), else the button's own caption.
		private static string DmName(Button button, Label heading)
		{
			return heading != null && heading.Text != "" ? heading.Text : button.Text;
		}

		private void JoinDate(TextBox box, EventHandler enter, EventHandler leave)
		{
			box.Enter += enter;
			box.Leave += leave;
		}

		private void JoinCalendar(Button button, TextBox box)
		{
			button.Click += (s, e) => ShowCalendar(box, this);
		}

		private void JoinMonth(Button thisMonth, Button nextMonth, TextBox begin, TextBox end)
		{
			thisMonth.Click += (s, e) => 開始終了を今日から1ヶ月設定(begin, end, (string)global::g.kk.ahtp());
			nextMonth.Click += (s, e) => 開始終了を今日から1ヶ月設定(begin, end, "");
		}

		private void JoinEnable(CheckBox box, params Control[] controls)
		{
			box.CheckedChanged += (s, e) => Array.ForEach(controls, c => c.Enabled = box.Checked);
		}

		private void JoinEnable(RadioButton option, params Control[] controls)
		{
			option.CheckedChanged += (s, e) => Array.ForEach(controls, c => c.Enabled = option.Checked);
		}

		// tJ (Load): the screen opens on the choice of DM.
		private void ShowDmChoiceTab()
		{
			_c1tab_main.SelectedIndex = 0;
		}

		// FormDM (Activated): the lists saved by the searches are read again, and the names of the lists
		// registered as DM 1-5 shown on their buttons, pick-up and registration choices.
		private void t3(object sender, EventArgs e)
		{
			LoadDmTables();
			Label[][] names = { new[] { _lbl_dm_user1, _lbl_dm_user2, _lbl_dm_user3, _lbl_dm_user4, _lbl_dm_user5 }, new[] { _lbl_pickup_user1, _lbl_pickup_user2, _lbl_pickup_user3, _lbl_pickup_user4, _lbl_pickup_user5 }, new[] { _lbl_regist_user1, _lbl_regist_user2, _lbl_regist_user3, _lbl_regist_user4, _lbl_regist_user5 } };
			foreach (Label[] labels in names)
			{
				for (int i = 0; i < labels.Length; i++)
				{
					ShowUserListName(DmType.User1 + i, labels[i]);
				}
			}
		}

		// FormDM (Shown)
		private void tV(object sender, EventArgs e)
		{
			_btn_dummy.Focus();
		}

		// zR (before FormHiding is raised): a calendar still open closes, and the screen is back on the
		// choice of DM when it opens again.
		private void CloseCalendarOnHiding()
		{
			if (CalendarForm != null && !CalendarForm.IsDisposed)
			{
				CalendarForm.Close();
			}
			_c1tab_main.SelectedIndex = 0;
		}

		// EX, EN: every target on the list sent, or none.
		private void CheckAllTargets(bool p0)
		{
			for (int row = _c1fg_searchlist.Rows.Fixed; row < _c1fg_searchlist.Rows.Count; row++)
			{
				_c1fg_searchlist[row, "FLAG"] = p0;
			}
		}

		// ww (the pet states of the list): 全て stays checked only while every state is.
		private void EE(object sender, EventArgs e)
		{
			_cbx_list_pet_all.Checked = _cbx_list_pet_alive.Checked && _cbx_list_pet_dead.Checked && _cbx_list_pet_lost.Checked && _cbx_list_pet_adopt.Checked;
		}

		private void cbx_list_pet_all_CheckedChanged(object sender, EventArgs e)
		{
			if (_cbx_list_pet_all.Checked)
			{
				_cbx_list_pet_alive.Checked = _cbx_list_pet_dead.Checked = _cbx_list_pet_lost.Checked = _cbx_list_pet_adopt.Checked = true;
			}
		}

		// A new search: the conditions of the DM chosen.
		private void ShowSearchSetting(DmType type, string title)
		{
			SelectedDmType = type;
			_lbl_dm_title.Text = title;
			if (type >= DmType.Filaria && type <= DmType.PetKind)
			{
				_c1tab_dm_search_type.SelectedIndex = (int)type - (int)DmType.Filaria;
			}
			else if (type == DmType.ListCustNo || type == DmType.ListKana)
			{
				_c1tab_list_search_type.SelectedIndex = (int)type - (int)DmType.ListCustNo;
			}
			_c1tab_main.SelectedIndex = 1;
		}

		// The last search of the DM chosen (its saved list, merged per customer for the prevention DMs), or the list
		// registered as DM 1-5.
		private void ShowSearched(DmType type, string title)
		{
			SelectedDmType = type;
			_lbl_dm_title.Text = title;
			LoadDmTables();
			ShowList(type <= DmType.PetKind ? GetDmTable(type) : new[] { DmTableNormal, DmTableFilaria, DmTableVaccine, DmTableNomi, DmTableKyoken, DmTableKyokenIssueList, DmTablePetKind, DmTableUnpaid, DmTableUser1, DmTableUser2, DmTableUser3, DmTableUser4, DmTableUser5, DmTableListCustNo, DmTableListKana }[(int)type]);
		}

		// 検索: the customers of the DM under the conditions set (GetLimitSql, the restriction of its type), listed.
		private void btn_go_serachlist_Click(object sender, EventArgs e)
		{
			DataTable targets = new DataTable();
			string sql = "SELECT * FROM " + ac.TBL_CUSTDATA;
			string restriction = GetLimitSql(SelectedDmType);
			using (SqlDataAdapter adapter = new SqlDataAdapter(string.IsNullOrEmpty(restriction) ? sql : sql + " WHERE " + restriction, ac.ConnectionString1))
			{
				adapter.Fill(targets);
			}
			ShowList(targets);
		}

		// ピックアップ: the saved lists checked, as one list (each customer once when 重複なし).
		private void btn_pickup_Click(object sender, EventArgs e)
		{
			SelectedDmType = DmType.PickUp;
			LoadDmTables();
			List<DataTable> lists = new List<DataTable>();
			CheckBox[] picks = { _cbx_pickup_normal, _cbx_pickup_fila, _cbx_pickup_vac, _cbx_pickup_nomi, _cbx_pickup_kyoken, _cbx_pickup_petkind, _cbx_pickup_user1, _cbx_pickup_user2, _cbx_pickup_user3, _cbx_pickup_user4, _cbx_pickup_user5 };
			DataTable[] saved = { GetDmTable(DmType.Normal), GetDmTable(DmType.Filaria), GetDmTable(DmType.Vaccine), GetDmTable(DmType.Nomi), GetDmTable(DmType.Kyoken), GetDmTable(DmType.PetKind), DmTableUser1, DmTableUser2, DmTableUser3, DmTableUser4, DmTableUser5 };
			for (int i = 0; i < picks.Length; i++)
			{
				if (picks[i].Checked)
				{
					lists.Add(saved[i]);
				}
			}
			if (lists.Count == 0)
			{
				return;
			}
			DataTable picked = lists[0].Clone();
			lists.ForEach(list => picked.Merge(list));
			ShowList(_rbtn_pickup_distinct.Checked ? MergeAll(lists) : picked);
		}

		// ファイル取込: the rows of the file loaded, with the columns chosen for the list.
		private void btn_fileimport_Click(object sender, EventArgs e)
		{
			SelectedDmType = DmType.FileImport;
			DataTable imported = new DataTable();
			for (int row = _c1fg_fileimport_dest.Rows.Fixed; row < _c1fg_fileimport_dest.Rows.Count; row++)
			{
				imported.Columns.Add(Convert.ToString(_c1fg_fileimport_dest[row, 0]));
			}
			foreach (DataRow source in ImportTable.Rows)
			{
				DataRow target = imported.NewRow();
				foreach (DataColumn column in imported.Columns)
				{
					target[column] = source[column.ColumnName];
				}
				imported.Rows.Add(target);
			}
			ShowList(imported);
		}

		// 項目の読込: the file chosen (an Excel sheet chosen from its book, or a CSV) is loaded and its columns listed
		// for the choice of the list's columns.
		private void btn_fileimport_load_items_Click(object sender, EventArgs e)
		{
			using (OpenFileDialog dialog = new OpenFileDialog())
			{
				dialog.Filter = _rbtn_fileimport_xls.Checked ? "Excel (*.xls;*.xlsx)|*.xls;*.xlsx" : "CSV (*.csv;*.txt)|*.csv;*.txt";
				if (dialog.ShowDialog(this) != DialogResult.OK)
				{
					return;
				}
				if (!LoadImportFile(dialog.FileName))
				{
					return;
				}
			}
			_c1fg_fileimport_header.Rows.Count = _c1fg_fileimport_header.Rows.Fixed;
			_c1fg_fileimport_dest.Rows.Count = _c1fg_fileimport_dest.Rows.Fixed;
			foreach (DataColumn column in ImportTable.Columns)
			{
				_c1fg_fileimport_header.AddItem(column.ColumnName);
			}
		}

		private bool LoadImportFile(string fileName)
		{
			if (!_rbtn_fileimport_xls.Checked)
			{
				return LoadCsvFile(fileName);
			}
			C1XLBook book = new C1XLBook();
			book.Load(fileName);
			List<string> names = new List<string>();
			for (int i = 0; i < book.Sheets.Count; i++)
			{
				names.Add(book.Sheets[i].Name);
			}
			DialogSelectExcelSheet select = new DialogSelectExcelSheet(names);
			if (select.ShowDialog(this) != DialogResult.OK)
			{
				return false;
			}
			return LoadExcelSheet(fileName, book.Sheets[select.cbbx_sheetname.SelectedIndex]);
		}

		// 追加・削除: a column of the file moves to the list's columns, or one is taken off them.
		private void MoveImportItem(C1FlexGrid from, C1FlexGrid to)
		{
			if (from.Row < from.Rows.Fixed)
			{
				return;
			}
			if (to != null)
			{
				to.AddItem(from[from.Row, 0]);
			}
			else
			{
				from.Rows.Remove(from.Row);
			}
		}

		// The targets on the result page, with their count; a list without the send flag has every target sent.
		private void ShowList(DataTable list)
		{
			if (!list.Columns.Contains("FLAG"))
			{
				list.Columns.Add("FLAG", typeof(bool));
				foreach (DataRow row in list.Rows)
				{
					row["FLAG"] = true;
				}
			}
			SearchList = list;
			_c1fg_searchlist.Cols.Count = _c1fg_searchlist.Cols.Fixed + list.Columns.Count;
			_c1fg_searchlist.Rows.Count = _c1fg_searchlist.Rows.Fixed + list.Rows.Count;
			for (int col = 0; col < list.Columns.Count; col++)
			{
				_c1fg_searchlist.Cols[_c1fg_searchlist.Cols.Fixed + col].Name = list.Columns[col].ColumnName;
				_c1fg_searchlist[0, _c1fg_searchlist.Cols.Fixed + col] = list.Columns[col].ColumnName;
				for (int row = 0; row < list.Rows.Count; row++)
				{
					_c1fg_searchlist[_c1fg_searchlist.Rows.Fixed + row, _c1fg_searchlist.Cols.Fixed + col] = list.Rows[row][col];
				}
			}
			_lbl_dm_searchcount.Text = list.Rows.Count.ToString();
			_c1tab_main.SelectedIndex = 2;
		}

		// 未送付を除外: the targets not to be sent leave the list.
		private void btn_dm_send_none_exclude_Click(object sender, EventArgs e)
		{
			for (int row = _c1fg_searchlist.Rows.Count - 1; row >= _c1fg_searchlist.Rows.Fixed; row--)
			{
				if (!Convert.ToBoolean(_c1fg_searchlist[row, "FLAG"]))
				{
					_c1fg_searchlist.Rows.Remove(row);
					SearchList.Rows.RemoveAt(row - _c1fg_searchlist.Rows.Fixed);
				}
			}
			_lbl_dm_searchcount.Text = SearchList.Rows.Count.ToString();
		}

		// 薬品の選択 (フィラリア・ノミ): the medicines chosen in the list, shown beside the button.
		private void EditMedicList(DmType type, Button button, List<string> chosen, Label shown)
		{
			DialogDmMedicList dialog = new DialogDmMedicList(type, button.PointToScreen(new Point(0, button.Height)), chosen);
			if (dialog.ShowDialog(this) == DialogResult.OK)
			{
				chosen.Clear();
				chosen.AddRange(dialog.medicList);
				shown.Text = string.Join((string)global::g.kk.yyn(), chosen.ToArray());
			}
		}

		// ワクチンの選択: the vaccines of the first and second kind chosen, shown together (ShowSelectedKinds).
		private void btn_vac_medic_edit_Click(object sender, EventArgs e)
		{
			DialogDmVacMedicList dialog = new DialogDmVacMedicList(_btn_vac_medic_edit.PointToScreen(new Point(0, _btn_vac_medic_edit.Height)), _rbtn_vac_vac2.Checked ? 2 : 1, Vac1MedicList, Vac2MedicList);
			if (dialog.ShowDialog(this) == DialogResult.OK)
			{
				Vac1MedicList = dialog.vac1ChkList ?? new List<string>();
				Vac2MedicList = dialog.vac2ChkList ?? new List<string>();
				ShowSelectedKinds(sender, e);
			}
		}

		// ShowSelectedKinds: the label of the vaccines chosen.
		private Control VacMedicLabel
		{
			get { return _lbl_vac_medic; }
		}

		// コメントの読込: a text file's contents become the comment printed.
		private void btn_printsetting_load_commentfile_Click(object sender, EventArgs e)
		{
			using (OpenFileDialog dialog = new OpenFileDialog())
			{
				dialog.Filter = "Text (*.txt)|*.txt";
				if (dialog.ShowDialog(this) == DialogResult.OK)
				{
					_tbx_printsetting_comment.Text = File.ReadAllText(dialog.FileName, Encoding.GetEncoding((string)global::g.kk.zcx()));
				}
			}
		}

		// 印刷・ファイル出力・登録: the targets go to a file, are registered as the DM's list (or as DM 1-5 under the
		// title given), or are printed with the print setting of their kind.
		private void btn_print_file_db_Click(object sender, EventArgs e)
		{
			if (_rbtn_printsetting_fileoutput.Checked)
			{
				WriteListFile();
			}
			else if (_rbtn_regist_db.Checked || _rbtn_regist_user1.Checked || _rbtn_regist_user2.Checked || _rbtn_regist_user3.Checked || _rbtn_regist_user4.Checked || _rbtn_regist_user5.Checked)
			{
				RadioButton[] users = { _rbtn_regist_user1, _rbtn_regist_user2, _rbtn_regist_user3, _rbtn_regist_user4, _rbtn_regist_user5 };
				int user = Array.FindIndex(users, option => option.Checked);
				RegistList(user < 0 ? SelectedDmType : DmType.User1 + user);
			}
			else if (_rbtn_printsetting_postcard.Checked)
			{
				new DialogPrintSettingPostCard(new clsPrintStruct(), new clsPrintDatas()).ShowDialog(this);
			}
			else
			{
				DialogPrintSettingDm.PrintType printType = _rbtn_printsetting_list.Checked ? DialogPrintSettingDm.PrintType.DmList : _rbtn_printsetting_tackseal.Checked ? DialogPrintSettingDm.PrintType.Tackseal : DialogPrintSettingDm.PrintType.Dm;
				new DialogPrintSettingDm(printType, SelectedDmType, null, _rbtn_printsetting_tackseal.Checked).ShowDialog(this);
			}
		}

		// ファイル出力: the list as an Excel sheet or a CSV file, with its heading line when asked.
		private void WriteListFile()
		{
			string extension = _rbtn_fileoutput_xls.Checked ? ".xls" : ".csv";
			string path;
			using (SaveFileDialog dialog = new SaveFileDialog())
			{
				dialog.FileName = _lbl_dm_title.Text + extension;
				if (dialog.ShowDialog(this) != DialogResult.OK)
				{
					return;
				}
				path = dialog.FileName;
			}
			List<string[]> lines = new List<string[]>();
			if (_cbx_is_disp_titleline.Checked)
			{
				string[] names = new string[SearchList.Columns.Count];
				for (int i = 0; i < names.Length; i++)
				{
					names[i] = SearchList.Columns[i].ColumnName;
				}
				lines.Add(names);
			}
			foreach (DataRow row in SearchList.Rows)
			{
				lines.Add(Array.ConvertAll(row.ItemArray, value => Convert.ToString(value)));
			}
			if (_rbtn_fileoutput_xls.Checked)
			{
				C1XLBook book = new C1XLBook();
				for (int r = 0; r < lines.Count; r++)
				{
					for (int c = 0; c < lines[r].Length; c++)
					{
						book.Sheets[0][r, c].Value = lines[r][c];
					}
				}
				book.Save(path);
			}
			else
			{
				File.WriteAllLines(path, lines.ConvertAll(line => string.Join(",", line)).ToArray(), Encoding.GetEncoding((string)global::g.kk.zcx()));
			}
		}

		// 登録: the list replaces the one saved under the DM's type (DM 1-5 under the title given).
		private void RegistList(DmType type)
		{
			using (SqlDataAdapter adapter = new SqlDataAdapter("SELECT * FROM " + ac.TBL_DM + " WHERE SETNAMECD = " + (int)type, ac.ConnectionString1))
			using (SqlCommandBuilder builder = new SqlCommandBuilder(adapter))
			{
				DataTable saved = new DataTable();
				adapter.Fill(saved);
				foreach (DataRow row in saved.Rows)
				{
					row.Delete();
				}
				foreach (DataRow row in SearchList.Rows)
				{
					DataRow copy = saved.NewRow();
					foreach (DataColumn column in SearchList.Columns)
					{
						if (saved.Columns.Contains(column.ColumnName))
						{
							copy[column.ColumnName] = row[column];
						}
					}
					copy["SETNAMECD"] = (int)type;
					copy["ESTDATE"] = DateAndTime.Today;
					if (type >= DmType.User1 && type <= DmType.User5)
					{
						copy["CATEGORYNAME"] = _tbx_user_title.Text;
					}
					saved.Rows.Add(copy);
				}
				adapter.Update(saved);
			}
			LoadDmTables();
		}
	}
}
