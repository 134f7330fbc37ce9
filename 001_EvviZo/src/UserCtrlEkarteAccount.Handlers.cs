/*
 * Handles a user's edits to one spec in the account control: the diagnosis and onset-date boxes,
 * the per-spec discount, the detail grid, the fee list and its search, and details copied from
 * another spec. Text boxes record a before-value on Enter and compare it on Leave, and buttons
 * that fill a box go through SetSpecText, so these paths end in CommitSpecText, which either rolls
 * the box back or reports the edit. Copied details and their header information live in static
 * fields, so a copy made in one spec can be pasted into a spec opened later in another instance.
 * GetLastSpec reads the pet's previous spec from the database, and its result feeds both the
 * previous-diagnosis buttons and AddLastSpec.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
	// The handlers the control wrappers of UserCtrlEkarteAccount.cs join, under the names the wrappers give them. As the
	// calendar and the delete-all button do, every change to the spec takes the spec's lock first (TryLockSpec; a box
	// goes back to its value when it cannot) and then tells the owner the spec was edited (EditSpecEv).
	public partial class UserCtrlEkarteAccount
	{
		// 写した明細: 明細書を閉じても残り、次に開いた明細書に貼り付けられる
		private static List<object[]> _copiedDetails = new List<object[]>();
		/// <summary>
		/// These fields are static and shared by every instance. CopyDetails sets them only when at
		/// least one row was copied, and PasteDetails compares _copiedKarteNo with the target's
		/// karte number.
		/// </summary>
		private static string _copiedKarteNo = "";
		private static string _copiedCustName = "";
		private static string _copiedPetName = "";
		/// <summary>
		/// The copied diagnoses start as two empty strings, so SetDiagnoses' index i / 2 finds two
		/// entries even before anything is copied.
		/// </summary>
		private static string[] _copiedDiagnoses = new string[] { "", "" };

		// 明細書ごとの値引: 入る前の値
		private string _beforeDiscountText = "";

		// 発症日 (tbx_onsetdate1_pf, tbx_onsetdate2_pf の Leave): 日付に直し、日付でなければ知らせて元に戻す
		private void tbx_onsetdate_pf_Leave(object sender, EventArgs e)
		{
			TextBox box = (TextBox)sender;
			// Empty text skips the date check but still reaches CommitSpecText, so clearing a date
			// counts as an edit. The false argument makes the comparison binary and
			// case-sensitive.
			if (box.Text != "" && Operators.CompareString(box.Text, this._beforeOnsetDateText, false) != 0)
			{
				string err = "";
				// An invalid date is reported and put back without calling CommitSpecText, so no
				// lock is tried.
				if (!global::w.EtcFunction.CheckDate(box.Text, ref err))
				{
					MessageBox.Show(err, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					box.Text = this._beforeOnsetDateText;
					return;
				}
				// A valid date is rewritten zero-padded before the commit, so retyping the stored
				// date without padding compares equal and raises no edit.
				box.Text = Conversions.ToDate(box.Text).ToString("yyyy/MM/dd");
			}
			this.CommitSpecText(box, this._beforeOnsetDateText);
		}

		// 前回の病名 (ペット保険の一つ目): このペットの前の明細書の病名と発症日
		private void btn_do_last_diag1_pf_Click(object sender, EventArgs e)
		{
			DataTable last = GetLastSpec(this._settings.w, this._specId);
			// Each box is filled through its own SetSpecText, so the lock is tried per box and
			// EditSpecEv can fire once for each box that changed. With no previous spec, both
			// boxes are left untouched.
			if (last.Rows.Count > 0)
			{
				this.SetSpecText(this.tbx_diagnosis1_pf, Conversions.ToString(last.Rows[0]["diagnosis1"]));
				this.SetSpecText(this.tbx_onsetdate1_pf, Conversions.ToString(last.Rows[0]["onset_date1"]));
			}
		}

		// 病名 (tbx_diagnosis1_pf, tbx_diagnosis2_pf の Leave)
		private void tbx_diagnosis_pf_Leave(object sender, EventArgs e)
		{
			this.CommitSpecText((TextBox)sender, this._beforeDiagnosisText);
		}

		// 発症日に今日・昨日を入れる
		private void btn_set_today1_Click(object sender, EventArgs e)
		{
			this.SetSpecText(this.tbx_onsetdate1_pf, DateAndTime.Today.ToString("yyyy/MM/dd"));
		}

		private void btn_set_yesterday1_Click(object sender, EventArgs e)
		{
			this.SetSpecText(this.tbx_onsetdate1_pf, DateAndTime.Today.AddDays(-1).ToString("yyyy/MM/dd"));
		}

		// 病名の一覧から選ぶ (ペット保険の一つ目)
		private void btn_diagnosis1_pf_Click(object sender, EventArgs e)
		{
			TextBox tbx = this.tbx_diagnosis1_pf;
			string before = tbx.Text;
			// The box is passed by ref to the modal dialog; whatever it holds after the dialog
			// closes is compared with the text taken before it opened.
			new DialogDiagnosisList(ref tbx).ShowDialog(this);
			this.CommitSpecText(this.tbx_diagnosis1_pf, before);
		}

		// 発症日のカレンダー (一つ目)
		private void btn_onsetdate1_calender_Click(object sender, EventArgs e)
		{
			this.ShowCalendar(this.tbx_onsetdate1_pf);
		}

		private void c1fg_spec_detail_MouseDown(object sender, MouseEventArgs e)
		{
		}

		private void c1fg_spec_detail_DoubleClick(object sender, EventArgs e)
		{
		}

		private void c1fg_spec_detail_BeforeDoubleClick(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
		}

		// 明細の入力 (c1fg_spec_detail の AfterEdit): 数でないものは元に戻し、負の金額には確認を取り、変わっていれば
		// ロックを取って編集を知らせる
		private void c1fg_spec_detail_AfterEdit(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			// When ValidateEditCell returns false the handler stops here; ConfirmQuantityChange
			// runs before the unchanged-value check.
			if (!this.ValidateEditCell(sender, e))
			{
				return;
			}
			this.ConfirmQuantityChange(sender, e);
			C1FlexGrid grid = (C1FlexGrid)sender;
			// _beforeEditValue is the cell text from before the edit, so an unchanged cell takes
			// no lock.
			if (Operators.CompareString(Conversions.ToString(grid[e.Row, e.Col]), this._beforeEditValue, false) == 0)
			{
				return;
			}
			if (!this.TryLockSpec())
			{
				// Without the lock, the cell is set back to its old text.
				grid[e.Row, e.Col] = this._beforeEditValue;
				return;
			}
			this.EditSpecEv?.Invoke(this._specId);
		}

		// 選んだ明細を消す (明細の組 = 一列目をまとめた行)
		private void btn_del_select_Click(object sender, EventArgs e)
		{
			C1FlexGrid grid = this.c1fg_spec_detail;
			// A row below Rows.Fixed means no data row is selected, and the short-circuit then
			// skips the lock attempt.
			if (grid.Row < grid.Rows.Fixed || !this.TryLockSpec())
			{
				return;
			}
			// The merged range in column 0 spans every row of the selected detail block. Rows are
			// removed bottom-up so removals do not shift the rows still to go: for rows 5 to 6,
			// row 6 goes first, then row 5, whereas top-down would remove 5 and then the row after
			// the block.
			CellRange line = grid.GetMergedRange(grid.Row, 0);
			for (int row = line.r2; row >= line.r1; row--)
			{
				grid.RemoveItem(row);
			}
			this.EditSpecEv?.Invoke(this._specId);
		}

		// 料金の検索 (tbx_search の Enter): 入力の全体を選ぶ
		private void tbx_search_Enter(object sender, EventArgs e)
		{
			this.tbx_search.SelectAll();
		}

		// 料金の検索 (KeyDown): Enter と↓で料金の一覧へ
		private void tbx_search_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Enter || e.KeyCode == Keys.Down)
			{
				// SuppressKeyPress keeps the key from reaching the text box as focus moves to the
				// fee list.
				e.SuppressKeyPress = true;
				this.c1fg_contents.Focus();
			}
		}

		// 料金の検索 (TextChanged): 選べる料金のうち名前に入力を含むもの、空なら選べる料金の全て
		private void tbx_search_TextChanged(object sender, EventArgs e)
		{
			// Only rows with pick_flg = 1 are searched, and since every string contains the empty
			// string, a blank search lists all of them. The result is kept in _pickedRows because
			// the tooltip and add handlers map grid rows back to fees by index.
			this._pickedRows = FindFees(this._ryokinTable.Select("pick_flg = 1"), this.tbx_search.Text.Trim());
			this.ShowRyokinList(this._pickedRows);
		}

		// 写した明細の貼り付け
		private void btn_paste_spec_Click(object sender, EventArgs e)
		{
			// The lock is tried before the confirmation dialog, and the && skips the dialog
			// without it. EditSpecEv is raised only when PasteDetails returns true.
			if (this.TryLockSpec() && PasteDetails(this, this.c1fg_spec_detail, this._karteNo, this.DiagnosisBoxes()))
			{
				this.EditSpecEv?.Invoke(this._specId);
			}
		}

		// 前回の明細
		private void btn_do_lastspec_Click(object sender, EventArgs e)
		{
			if (this.TryLockSpec() && AddLastSpec(this, this.c1fg_spec_detail, this._settings.w, this._specId, this._karteNo, this.lbl_pet_name.Text, this.DiagnosisBoxes()))
			{
				this.EditSpecEv?.Invoke(this._specId);
			}
		}

		// 料金の一覧とセットの一覧を切り替える
		private void btn_setspec_Click(object sender, EventArgs e)
		{
			this.pnl_set_contents.Visible = !this.pnl_set_contents.Visible;
			// The second panel's visibility is read from the first after it flips, so exactly one
			// of the two is shown.
			this.pnl_contentslist.Visible = !this.pnl_set_contents.Visible;
		}

		// 料金の一覧のツールチップ (MouseEnterCell): マウスの下の料金に詳細コメントがあれば出す (明細の一覧と同じ形)
		private void c1fg_contents_MouseEnterCell(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			C1FlexGrid grid = (C1FlexGrid)sender;
			// MouseRow counts the fixed rows, so subtracting Rows.Fixed gives the index into
			// _pickedRows: with one fixed row, mouse row 3 is index 2, the third picked fee.
			// Header rows and positions off the grid give a negative index and hide the tooltip.
			int index = grid.MouseRow - grid.Rows.Fixed;
			if (index < 0 || this._pickedRows == null || index >= this._pickedRows.Length)
			{
				this._contentsTooltip.Hide();
				return;
			}
			DataRow fee = this._pickedRows[index];
			string remarks = Conversions.ToString(fee["remarks1"]);
			if (remarks == "")
			{
				this._contentsTooltip.Hide();
				return;
			}
			// The tooltip text is a 300-wide HTML table holding a heading with the fee code, a
			// rule, and the remarks.
			string html = "<table width=\"300\" height=\"90\" cellpadding=\"0\" cellspacing=\"0\" align=\"left\"><tbody><tr><td valign=\"middle\">";
			html = string.Concat(new string[] { html, "<font color=\"purple\">(", Conversions.ToString(fee["ryokin_code"]), ")の詳細コメント</font><hr style=\"height: 1px\" /><font color=\"#000000\">", remarks, "</font>" });
			html += "</td></tr></tbody></table>";
			this._contentsTooltip.SetToolTip(grid, html);
		}

		// 料金の一覧で選んだ料金を明細に足す (MouseDoubleClick)
		private void c1fg_contents_MouseDoubleClick(object sender, MouseEventArgs e)
		{
			this.AddSelectedContent();
		}

		// 料金の一覧 (KeyDown): Enter で選んだ料金を明細に足す
		private void c1fg_contents_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Enter)
			{
				// Handled stops the grid from also acting on Enter itself.
				e.Handled = true;
				this.AddSelectedContent();
			}
		}

		// 料金の一覧 (BeforeSelChange): 選ぶ行が変わる前にツールチップを消す (w.SalesEntryForm の明細の一覧と同じ)
		private void c1fg_contents_BeforeSelChange(object sender, C1.Win.C1FlexGrid.RangeEventArgs e)
		{
			if (this._contentsTooltip != null)
			{
				this._contentsTooltip.Hide();
			}
		}

		// 料金名の出し方 (1 通常・2 補足・3 両方; DialogRyokinDispType と同じ番号): 選んだ方で一覧を出し直す
		private void rbtn_disp_both_CheckedChanged(object sender, EventArgs e)
		{
			// CheckedChanged fires for the radio turning off as well as for the one turning on;
			// SetDisplayMode acts only for the checked one, so each switch refreshes the list
			// once.
			this.SetDisplayMode(this.rbtn_disp_both, 3);
		}

		private void rbtn_disp_supplement_CheckedChanged(object sender, EventArgs e)
		{
			this.SetDisplayMode(this.rbtn_disp_supplement, 2);
		}

		private void rbtn_disp_normal_CheckedChanged(object sender, EventArgs e)
		{
			this.SetDisplayMode(this.rbtn_disp_normal, 1);
		}

		// セットの一覧で選んだセットの料金を明細に足す (DoubleClick)
		private void c1fg_specset_DoubleClick(object sender, EventArgs e)
		{
			C1FlexGrid grid = this.c1fg_specset;
			// Double-clicking a header row adds nothing.
			if (grid.Row >= grid.Rows.Fixed)
			{
				this.AddSet(Conversions.ToInteger(grid[grid.Row, "SET_ID"]), Conversions.ToString(this._settings.w));
			}
		}

		// 明細の写し
		private void btn_copy_spec_detail_Click(object sender, EventArgs e)
		{
			// Copying takes no lock and raises no edit, because the shown spec is not changed.
			CopyDetails(this, this.c1fg_spec_detail, this._karteNo, this._account, this.lbl_pet_name.Text, this.DiagnosisBoxes());
		}

		private void tbx_discount_by_spec_TextChanged(object sender, EventArgs e)
		{
		}

		// 明細書ごとの値引 (MouseDown): 全体を選ぶ
		private void tbx_discount_by_spec_MouseDown(object sender, MouseEventArgs e)
		{
			this.tbx_discount_by_spec.SelectAll();
		}

		// 明細書ごとの値引 (Leave): 明細の値引と同じ形に直す (率は % つきで 100 まで、金額は正の数); 数でなければ
		// 知らせて元に戻す
		private void tbx_discount_by_spec_Leave(object sender, EventArgs e)
		{
			string discountText = this.tbx_discount_by_spec.Text;
			if (discountText.EndsWith("%"))
			{
				int percent;
				// Percent form: the number before % must parse as an int. Its sign is dropped and
				// it is capped at 100, so -15% becomes 15% and 150% becomes 100%, while 0% empties
				// the box.
				if (!int.TryParse(discountText.Replace("%", ""), out percent))
				{
					MessageBox.Show(discountText + " は不正な入力です", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					this.tbx_discount_by_spec.Text = this._beforeDiscountText;
					return;
				}
				percent = Math.Min(Math.Abs(percent), 100);
				this.tbx_discount_by_spec.Text = percent == 0 ? "" : percent.ToString() + "%";
			}
			else if (discountText != "")
			{
				// Amount form: any numeric text becomes a positive whole number. -500 becomes 500,
				// and a decimal such as 12.6 becomes 13 through Conversions.ToInteger.
				if (!Information.IsNumeric(discountText))
				{
					MessageBox.Show(discountText + " は不正な入力です", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					this.tbx_discount_by_spec.Text = this._beforeDiscountText;
					return;
				}
				this.tbx_discount_by_spec.Text = Math.Abs(Conversions.ToInteger(discountText)).ToString();
			}
			// The normalized text, not the typed text, is compared with the value saved on Enter.
			this.CommitSpecText(this.tbx_discount_by_spec, this._beforeDiscountText);
		}

		// 明細書ごとの値引 (Enter): 入る前の値
		private void tbx_discount_by_spec_Enter(object sender, EventArgs e)
		{
			// This has to run before Leave, so that Leave compares against the text the box had
			// when it was entered.
			this._beforeDiscountText = this.tbx_discount_by_spec.Text;
		}

		// 明細書ごとの値引の方法: 金額と率 (% つき、100 まで) を切り替える
		private void btn_change_discount_by_spec_Click(object sender, EventArgs e)
		{
			string discountText = this.tbx_discount_by_spec.Text;
			if (discountText == "")
			{
				return;
			}
			// A percent loses its %, so 15% becomes 15; an amount is capped at 100 and gains %, so
			// 250 becomes 100%. The change goes through SetSpecText, so it is rolled back if the
			// lock fails.
			this.SetSpecText(this.tbx_discount_by_spec, discountText.EndsWith("%") ? discountText.Replace("%", "") : Math.Min(Conversions.ToInteger(discountText), 100).ToString() + "%");
		}

		// 前回の病名 (アニコム・iPet): 前の明細書の二つの病名
		private void btn_do_last_diag_anicom_ipet_Click(object sender, EventArgs e)
		{
			DataTable last = GetLastSpec(this._settings.w, this._specId);
			if (last.Rows.Count > 0)
			{
				this.SetSpecText(this.tbx_diagnosis1_anicom_ipet, Conversions.ToString(last.Rows[0]["diagnosis1"]));
				this.SetSpecText(this.tbx_diagnosis2_anicom_ipet, Conversions.ToString(last.Rows[0]["diagnosis2"]));
			}
		}

		// 病名の一覧から選ぶ (アニコム・iPet の二つ)
		private void btn_diagnosis_Click(object sender, EventArgs e)
		{
			TextBox tbx1 = this.tbx_diagnosis1_anicom_ipet;
			TextBox tbx2 = this.tbx_diagnosis2_anicom_ipet;
			string before1 = tbx1.Text;
			string before2 = tbx2.Text;
			// The dialog gets both boxes by ref; each box is then committed separately against its
			// own before-text.
			new DialogDiagnosisList(true, ref tbx1, ref tbx2).ShowDialog(this);
			this.CommitSpecText(this.tbx_diagnosis1_anicom_ipet, before1);
			this.CommitSpecText(this.tbx_diagnosis2_anicom_ipet, before2);
		}

		// 病名 (アニコム・iPet の二つ目の Leave)
		private void tbx_diagnosis2_anicom_ipet_Leave(object sender, EventArgs e)
		{
			// This compares against _beforeDiagnosisText, a field shared by the diagnosis boxes
			// and overwritten by each one's Enter, so it holds the text of whichever box was
			// entered last.
			this.CommitSpecText(this.tbx_diagnosis2_anicom_ipet, this._beforeDiagnosisText);
		}

		// 病名 (アニコム・iPet の二つ目の Enter): 入る前の値
		private void tbx_diagnosis2_anicom_ipet_Enter(object sender, EventArgs e)
		{
			this._beforeDiagnosisText = this.tbx_diagnosis2_anicom_ipet.Text;
		}

		private void tbx_diagnosis2_anicom_ipet_TextChanged(object sender, EventArgs e)
		{
		}

		// 病名 (アニコム・iPet の一つ目の Leave)
		private void tbx_diagnosis1_anicom_ipet_Leave(object sender, EventArgs e)
		{
			this.CommitSpecText(this.tbx_diagnosis1_anicom_ipet, this._beforeDiagnosisText);
		}

		// 病名 (アニコム・iPet の一つ目の Enter): 入る前の値
		private void tbx_diagnosis1_anicom_ipet_Enter(object sender, EventArgs e)
		{
			this._beforeDiagnosisText = this.tbx_diagnosis1_anicom_ipet.Text;
		}

		private void tbx_diagnosis1_anicom_ipet_TextChanged(object sender, EventArgs e)
		{
		}

		// 前回の病名 (ペット保険の二つ目)
		private void btn_do_last_diag2_pf_Click(object sender, EventArgs e)
		{
			DataTable last = GetLastSpec(this._settings.w, this._specId);
			if (last.Rows.Count > 0)
			{
				this.SetSpecText(this.tbx_diagnosis2_pf, Conversions.ToString(last.Rows[0]["diagnosis2"]));
				this.SetSpecText(this.tbx_onsetdate2_pf, Conversions.ToString(last.Rows[0]["onset_date2"]));
			}
		}

		// 発症日に今日・昨日を入れる (二つ目)
		private void btn_set_today2_Click(object sender, EventArgs e)
		{
			this.SetSpecText(this.tbx_onsetdate2_pf, DateAndTime.Today.ToString("yyyy/MM/dd"));
		}

		private void btn_set_yesterday2_Click(object sender, EventArgs e)
		{
			this.SetSpecText(this.tbx_onsetdate2_pf, DateAndTime.Today.AddDays(-1).ToString("yyyy/MM/dd"));
		}

		// 病名の一覧から選ぶ (ペット保険の二つ目)
		private void btn_diagnosis2_pf_Click(object sender, EventArgs e)
		{
			TextBox tbx = this.tbx_diagnosis2_pf;
			string before = tbx.Text;
			new DialogDiagnosisList(ref tbx).ShowDialog(this);
			this.CommitSpecText(this.tbx_diagnosis2_pf, before);
		}

		// 欄が変わっていれば: ロックが取れれば編集を知らせ、取れなければ元に戻す (カレンダーを閉じたときと同じ)
		private void CommitSpecText(TextBox box, string before)
		{
			// Unchanged text returns before any lock attempt. A failed lock writes the before-text
			// back, so the box never keeps an edit that was not reported.
			if (Operators.CompareString(box.Text, before, false) == 0)
			{
				return;
			}
			if (!this.TryLockSpec())
			{
				box.Text = before;
				return;
			}
			this.EditSpecEv?.Invoke(this._specId);
		}

		// ボタンが欄に値を入れる: 入れてから CommitSpecText
		private void SetSpecText(TextBox box, string text)
		{
			// before is read before assigning, so a button that writes the value already in the
			// box raises no edit.
			string before = box.Text;
			box.Text = text;
			this.CommitSpecText(box, before);
		}

		private void SetDisplayMode(RadioButton radio, int mode)
		{
			// Unchecking a radio does nothing.
			if (radio.Checked)
			{
				this._displayMode = mode;
				this.RefreshRyokinList();
			}
		}

		// ペットの前の明細書 (消していないもので一番新しいもの); 無ければ行の無い表
		internal static DataTable GetLastSpec(int petId, int specId)
		{
			// Takes the first row, ordered descending on the column compared with specId, among
			// this pet's specs that are not deleted and are not the current one. Only the two ids
			// are bound as parameters; the rest of the query text is concatenated. With no match,
			// the returned table has no rows rather than being null.
			DataTable last = new DataTable();
			using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
			{
				SqlCommand cmd = new SqlCommand("select top 1 * from " + global::w.ac.TBL_SPEC + " where " + (string)global::g.kk.yha() + " = @pet_id and " + (string)global::g.kk.yhl() + " <> @spec_id and delete_flg = 0 order by " + (string)global::g.kk.yhl() + " desc", cn);
				cmd.Parameters.AddWithValue("@pet_id", petId);
				cmd.Parameters.AddWithValue("@spec_id", specId);
				cn.Open();
				last.Load(cmd.ExecuteReader());
			}
			return last;
		}

		// 料金の一覧で選んだ行の料金 (一覧は _pickedRows を順に出している) を明細に足す
		private void AddSelectedContent()
		{
			int index = this.c1fg_contents.Row - this.c1fg_contents.Rows.Fixed;
			// The lock is tried last, so an invalid selection never attempts it.
			if (index < 0 || this._pickedRows == null || index >= this._pickedRows.Length || !this.TryLockSpec())
			{
				return;
			}
			AddSpecDetailRows(this.c1fg_spec_detail, new DataRow[] { this._pickedRows[index] });
			this.EditSpecEv?.Invoke(this._specId);
		}

		// 明細の終わりに一組 (明細の行とその注記の行) ずつ足す: 明細の列と同じ名前の値を写す
		internal static void AddSpecDetailRows(C1FlexGrid grid, DataRow[] rows)
		{
			foreach (DataRow row in rows)
			{
				// Each fee adds two rows at the end, and values go only into the first, in columns
				// whose Name matches a column of the fee's table. With 5 rows, rows 5 and 6 are
				// added and row 5 gets the data; unmatched columns stay empty.
				int line = grid.Rows.Count;
				grid.Rows.Count = line + 2;
				for (int col = 0; col < grid.Cols.Count; col++)
				{
					string name = grid.Cols[col].Name;
					if (!string.IsNullOrEmpty(name) && row.Table.Columns.Contains(name))
					{
						grid[line, col] = row[name];
					}
				}
			}
		}

		// 料金のうち名前に語を含むもの
		internal static DataRow[] FindFees(DataRow[] rows, string word)
		{
			List<DataRow> found = new List<DataRow>();
			foreach (DataRow row in rows)
			{
				// Contains is a case-sensitive ordinal match.
				if (Conversions.ToString(row["ryokin_name"]).Contains(word))
				{
					found.Add(row);
				}
			}
			return found.ToArray();
		}

		// 病名の欄: ペット保険とアニコム・iPet の一つ目、二つ目
		private TextBox[] DiagnosisBoxes()
		{
			// The order matters: indexes 0 and 1 hold the first diagnosis and 2 and 3 the second,
			// as SetDiagnoses and CopyDetails expect.
			return new TextBox[] { this.tbx_diagnosis1_pf, this.tbx_diagnosis1_anicom_ipet, this.tbx_diagnosis2_pf, this.tbx_diagnosis2_anicom_ipet };
		}

		// 二つの病名を、それぞれペット保険とアニコム・iPet の欄に
		internal static void SetDiagnoses(TextBox[] boxes, string[] diagnoses)
		{
			for (int i = 0; i < boxes.Length; i++)
			{
				// i / 2 maps boxes 0 and 1 to diagnosis 0 and boxes 2 and 3 to diagnosis 1, so the
				// _pf and anicom_ipet boxes of each diagnosis get the same text.
				boxes[i].Text = diagnoses[i / 2];
			}
		}

		// 明細の写し: 明細の行と、明細書のカルテ番号・飼い主・ペット・病名 (ペット保険の欄、空ならアニコム・iPet の欄)
		// (貼り付けの確認に出す)
		internal static void CopyDetails(Control owner, C1FlexGrid grid, string karteNo, global::w.CustomerRecord account, string petName, TextBox[] diagnosisBoxes)
		{
			// The old copy is cleared before reading, so copying an empty grid leaves nothing to
			// paste, while the header fields below keep their earlier values.
			_copiedDetails.Clear();
			// Every non-fixed row is copied by column index, detail and note rows alike, so a
			// paste restores the row pairs as they were.
			for (int row = grid.Rows.Fixed; row < grid.Rows.Count; row++)
			{
				object[] cells = new object[grid.Cols.Count];
				for (int col = 0; col < cells.Length; col++)
				{
					cells[col] = grid[row, col];
				}
				_copiedDetails.Add(cells);
			}
			if (_copiedDetails.Count == 0)
			{
				new DialogSpecDetailCopyPaste(-1, 0).ShowDialog(owner);
				return;
			}
			_copiedKarteNo = karteNo;
			// The customer name is empty when account is null.
			_copiedCustName = account == null ? "" : account.x + (string)global::g.kk.xtr() + account.mh;
			_copiedPetName = petName;
			// Each diagnosis is taken from the _pf box, or from the anicom_ipet box when the _pf
			// box is empty.
			_copiedDiagnoses = new string[]
			{
				diagnosisBoxes[0].Text != "" ? diagnosisBoxes[0].Text : diagnosisBoxes[1].Text,
				diagnosisBoxes[2].Text != "" ? diagnosisBoxes[2].Text : diagnosisBoxes[3].Text
			};
			new DialogSpecDetailCopyPaste(0, _copiedDetails.Count).ShowDialog(owner);
		}

		// 写した明細の貼り付け: 写した先を確かめて明細の終わりに足す; 病名も貼るなら病名の欄にも. 足せば true
		internal static bool PasteDetails(Control owner, C1FlexGrid grid, string karteNo, TextBox[] diagnosisBoxes)
		{
			if (_copiedDetails.Count == 0)
			{
				new DialogSpecDetailCopyPaste(-1, 0).ShowDialog(owner);
				return false;
			}
			// The last argument tells the dialog whether the copy came from the same karte number.
			DialogSpecDetailCopyPaste dialog = new DialogSpecDetailCopyPaste(1, _copiedDetails.Count, _copiedKarteNo, _copiedCustName, _copiedPetName, _copiedDiagnoses, _copiedKarteNo == karteNo);
			if (dialog.ShowDialog(owner) != DialogResult.Yes)
			{
				return false;
			}
			// Rows are appended after the current last row, starting at column 0, in the order
			// they were copied.
			foreach (object[] cells in _copiedDetails)
			{
				grid.AddItem(cells, grid.Rows.Count, 0);
			}
			if (dialog.cbx_paste_diagnosis.Checked)
			{
				SetDiagnoses(diagnosisBoxes, _copiedDiagnoses);
			}
			return true;
		}

		// 前回の明細: ペットの前の明細書の明細を確かめて足す (前が無ければ確認がそう言う); 病名も貼るなら病名の欄にも.
		// 足せば true
		internal static bool AddLastSpec(Control owner, C1FlexGrid grid, int petId, int specId, string karteNo, string petName, TextBox[] diagnosisBoxes)
		{
			DataTable last = GetLastSpec(petId, specId);
			int lastSpecId = -1;
			string consultDate = "";
			string[] diagnoses = new string[] { "", "" };
			DataTable details = new DataTable();
			// With no previous spec, lastSpecId stays -1 and details stays an empty table. The
			// dialog is still shown, and answering Yes adds no rows but still returns true.
			if (last.Rows.Count > 0)
			{
				DataRow spec = last.Rows[0];
				lastSpecId = Conversions.ToInteger(spec[(string)global::g.kk.yhl()]);
				consultDate = Conversions.ToString(spec[(string)global::g.kk.ahbi()]);
				diagnoses = new string[] { Conversions.ToString(spec["diagnosis1"]), Conversions.ToString(spec["diagnosis2"]) };
				details = ReadBySpecId(global::w.ac.TBL_SPEC_DETAIL, lastSpecId);
			}
			DialogSpecDetailLastDo dialog = new DialogSpecDetailLastDo(lastSpecId, consultDate, karteNo, petName, details.Rows.Count, diagnoses);
			if (dialog.ShowDialog(owner) != DialogResult.Yes)
			{
				return false;
			}
			// Unlike a paste, each stored detail row becomes a new two-row pair through
			// AddSpecDetailRows.
			AddSpecDetailRows(grid, details.Select());
			if (dialog.cbx_paste_diagnosis.Checked)
			{
				SetDiagnoses(diagnosisBoxes, diagnoses);
			}
			return true;
		}
	}
}
