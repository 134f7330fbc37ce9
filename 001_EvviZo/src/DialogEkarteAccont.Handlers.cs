/*
 * Event handlers for a dialog that builds a list of detail rows in c1fg_spec_detail from several
 * sources: the fee grid, the set grid, a copied list, or the previous spec. The same dialog also
 * edits the diagnosis, onset-date and discount fields. The fee grid c1fg_contents shows
 * ohRowsDisplatTax in order, so the handlers turn a grid row into an array index by subtracting
 * the fixed rows. The search rebuilds that array, and the add and tooltip handlers read it. Copy,
 * paste and previous-spec calls all receive the diagnosis boxes in the order diagnosis_boxes
 * returns. For the discount box, Enter saves the text and Leave either normalises it or restores
 * that saved text.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Windows.Forms;

namespace EvviZo
{
	// The handlers the control wrappers of DialogEkarteAccont.cs join. The fee list shows the rows the category buttons
	// pick (ohRowsDisplatTax, output_element_by_selectget); the details are a list of rows added at its end; the spec's
	// diagnoses sit in the pet insurance boxes (_pf, with their onset dates) and the Anicom/iPet boxes.
	public partial class DialogEkarteAccont
	{
		// 明細書ごとの値引: 入る前の値 (正しくない入力はこれに戻す)
		private string discount_by_spec_before = "";

		// 料金の検索: 入力の全体を選ぶ
		private void tbx_search_Enter(object sender, EventArgs e)
		{
			// Selecting everything on entry lets new typing replace the previous query instead of
			// adding to it.
			this.tbx_search.SelectAll();
		}

		// 料金の検索: Enter と↓で料金の一覧へ
		private void tbx_search_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Enter || e.KeyCode == Keys.Down)
			{
				// SuppressKeyPress keeps the key from also being processed by the text box once
				// focus has moved to the fee grid.
				e.SuppressKeyPress = true;
				this.c1fg_contents.Focus();
			}
		}

		// 料金の一覧を料金名で絞る: 既定の一覧 (Load と同じ選び方) のうち名前に入力を含むもの、空なら既定の一覧
		private void tbx_search_TextChanged(object sender, EventArgs e)
		{
			// Each keystroke filters again from the full ohTableVFD.Select result, so deleting
			// characters widens the list. Trim makes input of only spaces act like empty input.
			// ohRowsDisplatTax must be replaced before the grid is redrawn, because
			// add_selected_content and the tooltip map grid rows onto it.
			this.ohRowsDisplatTax = UserCtrlEkarteAccount.FindFees(this.ohTableVFD.Select((string)global::g.kk.zkm()), this.tbx_search.Text.Trim());
			this.output_element_by_selectget(this.ohRowsDisplatTax);
		}

		// 前回の病名 (ペット保険の一つ目・二つ目): このペットの前の明細書の病名と発症日
		private void btn_do_last_diag1_pf_Click(object sender, EventArgs e)
		{
			DataTable last = UserCtrlEkarteAccount.GetLastSpec(this.ohKarteItem.w, this.o_flag_transfer);
			// When there is no previous spec, the boxes keep their current text rather than being
			// cleared. Only the first returned row is read.
			if (last.Rows.Count > 0)
			{
				this.tbx_diagnosis1_pf.Text = Conversions.ToString(last.Rows[0]["diagnosis1"]);
				this.tbx_onsetdate1_pf.Text = Conversions.ToString(last.Rows[0]["onset_date1"]);
			}
		}

		private void btn_do_last_diag2_pf_Click(object sender, EventArgs e)
		{
			DataTable last = UserCtrlEkarteAccount.GetLastSpec(this.ohKarteItem.w, this.o_flag_transfer);
			if (last.Rows.Count > 0)
			{
				this.tbx_diagnosis2_pf.Text = Conversions.ToString(last.Rows[0]["diagnosis2"]);
				this.tbx_onsetdate2_pf.Text = Conversions.ToString(last.Rows[0]["onset_date2"]);
			}
		}

		// 前回の病名 (アニコム・iPet): 前の明細書の二つの病名
		private void btn_do_last_diag_anicom_ipet_Click(object sender, EventArgs e)
		{
			DataTable last = UserCtrlEkarteAccount.GetLastSpec(this.ohKarteItem.w, this.o_flag_transfer);
			if (last.Rows.Count > 0)
			{
				this.tbx_diagnosis1_anicom_ipet.Text = Conversions.ToString(last.Rows[0]["diagnosis1"]);
				this.tbx_diagnosis2_anicom_ipet.Text = Conversions.ToString(last.Rows[0]["diagnosis2"]);
			}
		}

		// 発症日に今日・昨日を入れる
		private void btn_set_today1_Click(object sender, EventArgs e)
		{
			// DateAndTime.Today has no time part, so the box gets only the day, in the same
			// g.kk.ydn() format the yesterday buttons use.
			this.tbx_onsetdate1_pf.Text = DateAndTime.Today.ToString((string)global::g.kk.ydn());
		}

		private void btn_set_yesterday1_Click(object sender, EventArgs e)
		{
			// AddDays crosses month and year ends: pressed on the first of March, this gives the
			// last day of February.
			this.tbx_onsetdate1_pf.Text = DateAndTime.Today.AddDays(-1).ToString((string)global::g.kk.ydn());
		}

		private void btn_set_today2_Click(object sender, EventArgs e)
		{
			this.tbx_onsetdate2_pf.Text = DateAndTime.Today.ToString((string)global::g.kk.ydn());
		}

		private void btn_set_yesterday2_Click(object sender, EventArgs e)
		{
			this.tbx_onsetdate2_pf.Text = DateAndTime.Today.AddDays(-1).ToString((string)global::g.kk.ydn());
		}

		// 発症日のカレンダー
		private void btn_onsetdate1_calender_Click(object sender, EventArgs e)
		{
			this.show_onset_calendar(this.tbx_onsetdate1_pf);
		}

		private void btn_onsetdate2_calender_Click(object sender, EventArgs e)
		{
			this.show_onset_calendar(this.tbx_onsetdate2_pf);
		}

		// 病名の一覧から選ぶ (DialogSalesEditDiagnosis の同じボタンと同じ)
		private void btn_diagnosis1_pf_Click(object sender, EventArgs e)
		{
			// A local copy of the reference is passed by ref, so the dialog fills the same TextBox
			// object but cannot rebind the field itself. ShowDialog blocks until the list closes.
			TextBox tbx = this.tbx_diagnosis1_pf;
			new DialogDiagnosisList(ref tbx).ShowDialog(this);
		}

		private void btn_diagnosis2_pf_Click(object sender, EventArgs e)
		{
			TextBox tbx = this.tbx_diagnosis2_pf;
			new DialogDiagnosisList(ref tbx).ShowDialog(this);
		}

		private void btn_diagnosis_Click(object sender, EventArgs e)
		{
			TextBox tbx1 = this.tbx_diagnosis1_anicom_ipet;
			TextBox tbx2 = this.tbx_diagnosis2_anicom_ipet;
			new DialogDiagnosisList(true, ref tbx1, ref tbx2).ShowDialog(this);
		}

		// 明細の写し
		private void btn_copy_spec_detail_Click(object sender, EventArgs e)
		{
			UserCtrlEkarteAccount.CopyDetails(this, this.c1fg_spec_detail, this.lbl_karte_no.Text, this.ohOwnerItem, this.lbl_pet_name.Text, this.diagnosis_boxes());
		}

		// 料金の区分の項目を選んだ: その項目の料金を一覧に出す (-1 は選ばずに閉じた)
		private void frm_item_FormClosed(object sender, FormClosedEventArgs e)
		{
			// dbtn_dropdown_Index is read here, so it must still hold the category button that
			// opened frm_item when this event fires.
			this.input_element_by_selectget(this.dbtn_dropdown_Index, Conversions.ToInteger(this.frm_item.ret));
		}

		// 写した明細の貼り付け
		private void btn_paste_spec_Click(object sender, EventArgs e)
		{
			UserCtrlEkarteAccount.PasteDetails(this, this.c1fg_spec_detail, this.lbl_karte_no.Text, this.diagnosis_boxes());
		}

		// 前回の明細
		private void btn_do_lastspec_Click(object sender, EventArgs e)
		{
			UserCtrlEkarteAccount.AddLastSpec(this, this.c1fg_spec_detail, this.ohKarteItem.w, this.o_flag_transfer, this.lbl_karte_no.Text, this.lbl_pet_name.Text, this.diagnosis_boxes());
		}

		// 料金の一覧とセットの一覧を切り替える
		private void btn_setspec_Click(object sender, EventArgs e)
		{
			this.pnl_set_contents.Visible = !this.pnl_set_contents.Visible;
			// This line reads the value that was just toggled, so the two panels always end up
			// opposite. They occupy the same spot in InitializeComponent, so only one is seen at a
			// time.
			this.pnl_contentslist.Visible = !this.pnl_set_contents.Visible;
		}

		// 料金の一覧で選んだ料金を明細に足す (ダブルクリックと Enter)
		private void c1fg_contents_MouseDoubleClick(object sender, MouseEventArgs e)
		{
			this.add_selected_content();
		}

		private void c1fg_contents_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Enter)
			{
				e.Handled = true;
				// add_selected_content reads c1fg_contents.Row, so it adds the row that was
				// selected when Enter was pressed.
				this.add_selected_content();
			}
		}

		// 選ぶ行が変わる前に料金のツールチップを消す (w.SalesEntryForm の明細の一覧と同じ)
		private void c1fg_contents_BeforeSelChange(object sender, C1.Win.C1FlexGrid.RangeEventArgs e)
		{
			if (this.c1SuperTooltip1 != null)
			{
				// Hiding on every selection change stops the previous row's tooltip from staying
				// up over a different row.
				this.c1SuperTooltip1.Hide();
			}
		}

		// 料金の一覧のツールチップ: マウスの下の料金に注記があればそれを出す (明細の一覧と同じ形)
		private void c1fg_contents_MouseEnterCell(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid flxcontents = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			// With one fixed header row, a mouse on grid row 3 gives index 2, the third fee. The
			// header, or a MouseRow of -1 off the rows, gives a negative index and hides the tip.
			int index = flxcontents.MouseRow - flxcontents.Rows.Fixed;
			if (index < 0 || this.ohRowsDisplatTax == null || index >= this.ohRowsDisplatTax.Length)
			{
				this.c1SuperTooltip1.Hide();
				return;
			}
			DataRow fee = this.ohRowsDisplatTax[index];
			string ryokinNote = Conversions.ToString(fee[(string)global::g.kk.zak()]);
			// An empty note means the fee has nothing to show, so no tooltip appears.
			if (Operators.CompareString(ryokinNote, "", false) == 0)
			{
				this.c1SuperTooltip1.Hide();
				return;
			}
			string tipText = "";
			tipText = (string)global::g.kk.zal();
			// The text wraps the fee's ypt column and its note between fixed pieces from g.kk.
			tipText = tipText + (string)global::g.kk.zam() + Conversions.ToString(fee[(string)global::g.kk.ypt()]) + (string)global::g.kk.zan() + ryokinNote + (string)global::g.kk.zao();
			tipText = tipText + (string)global::g.kk.zap();
			// The tooltip is set on the whole grid rather than on a cell, so each cell entered
			// replaces it.
			this.c1SuperTooltip1.SetToolTip(flxcontents, tipText);
		}

		// 料金名の出し方 (通常・補足・両方): 選んだ方で一覧を出し直す
		private void rbtn_disp_both_CheckedChanged(object sender, EventArgs e)
		{
			// CheckedChanged fires on both the button being cleared and the one being set. The
			// Checked test makes the list redraw once per switch.
			if (this.rbtn_disp_both.Checked)
			{
				this.DisplatContents();
			}
		}

		private void rbtn_disp_supplement_CheckedChanged(object sender, EventArgs e)
		{
			if (this.rbtn_disp_supplement.Checked)
			{
				this.DisplatContents();
			}
		}

		private void rbtn_disp_normal_CheckedChanged(object sender, EventArgs e)
		{
			if (this.rbtn_disp_normal.Checked)
			{
				this.DisplatContents();
			}
		}

		// セットの一覧で選んだセットの料金を明細に足す
		private void c1fg_specset_DoubleClick(object sender, EventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid flxset = this.c1fg_specset;
			// A Row below Fixed means the header or no selection at all (-1).
			if (flxset.Row < flxset.Rows.Fixed)
			{
				return;
			}
			// The selected row's SET_ID picks the set. Select() with no filter passes all of that
			// set's rows in table order.
			UserCtrlEkarteAccount.AddSpecDetailRows(this.c1fg_spec_detail, UserCtrlEkarteAccount.ReadSetDetails(flxset[flxset.Row, "SET_ID"]).Select());
		}

		// 明細書ごとの値引: Enter で動かない (UserCtrlEkarteAccount の同じ欄と同じ)
		private void tbx_discount_by_spec_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				// Handled drops the carriage-return character so it never reaches the box.
				e.Handled = true;
			}
		}

		private void tbx_discount_by_spec_TextChanged(object sender, EventArgs e)
		{
		}

		private void tbx_discount_by_spec_MouseDown(object sender, MouseEventArgs e)
		{
			this.tbx_discount_by_spec.SelectAll();
		}

		// 値引は明細の値引と同じ形に直す: 率 (印つき) は 100 まで、金額は正の数; 数でなければ知らせて元に戻す
		private void tbx_discount_by_spec_Leave(object sender, EventArgs e)
		{
			string disText = this.tbx_discount_by_spec.Text;
			string mark = (string)global::g.kk.yzd();
			// An empty box means no discount and is left as it is.
			if (disText == "")
			{
				return;
			}
			if (disText.EndsWith(mark))
			{
				int disRate;
				// The mark is stripped before parsing: "15" plus the mark gives 15. Text such as
				// "1.5" plus the mark fails TryParse and is restored.
				if (!int.TryParse(disText.Substring(0, disText.Length - mark.Length), out disRate))
				{
					MessageBox.Show(disText + (string)global::g.kk.zcu(), (string)global::g.kk.zct(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					this.tbx_discount_by_spec.Text = this.discount_by_spec_before;
					return;
				}
				// The sign is dropped and the rate capped: "-30" plus the mark becomes 30, and
				// "150" becomes 100. A rate of 0 becomes the g.kk.yzl() text instead of "0" plus
				// the mark.
				disRate = Math.Min(Math.Abs(disRate), 100);
				this.tbx_discount_by_spec.Text = disRate == 0 ? (string)global::g.kk.yzl() : disRate.ToString() + mark;
			}
			else if (Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(disText))
			{
				// Conversions.ToInteger rounds decimal text half to even, and Abs drops the sign,
				// so "-1200" is stored as 1200 in the g.kk.yie() format.
				this.tbx_discount_by_spec.Text = Math.Abs(Conversions.ToInteger(disText)).ToString((string)global::g.kk.yie());
			}
			else
			{
				MessageBox.Show(disText + (string)global::g.kk.zcv(), (string)global::g.kk.zct(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				this.tbx_discount_by_spec.Text = this.discount_by_spec_before;
			}
		}

		private void tbx_discount_by_spec_Enter(object sender, EventArgs e)
		{
			// The value is saved at each entry, so a bad input goes back to what the box held when
			// focus arrived.
			this.discount_by_spec_before = this.tbx_discount_by_spec.Text;
		}

		// 明細書ごとの値引の方法: 金額と率 (印つき、100 まで) を切り替える
		private void btn_change_discount_by_spec_Click(object sender, EventArgs e)
		{
			string disText = this.tbx_discount_by_spec.Text;
			string mark = (string)global::g.kk.yzd();
			if (disText == "")
			{
				return;
			}
			if (disText.EndsWith(mark))
			{
				// Removing the mark keeps the number: 10 plus the mark becomes an amount of 10.
				this.tbx_discount_by_spec.Text = disText.Substring(0, disText.Length - mark.Length);
			}
			else
			{
				// An amount becomes a rate capped at 100, so "1500" becomes 100 plus the mark.
				this.tbx_discount_by_spec.Text = Math.Min(Conversions.ToInteger(disText), 100).ToString() + mark;
			}
		}

		private void tbx_diagnosis2_anicom_ipet_TextChanged(object sender, EventArgs e)
		{
		}

		private void tbx_diagnosis2_anicom_ipet_Leave(object sender, EventArgs e)
		{
		}

		private void tbx_diagnosis2_anicom_ipet_Enter(object sender, EventArgs e)
		{
		}

		private void tbx_diagnosis1_anicom_ipet_TextChanged(object sender, EventArgs e)
		{
		}

		private void tbx_diagnosis1_anicom_ipet_Leave(object sender, EventArgs e)
		{
		}

		private void tbx_diagnosis1_anicom_ipet_Enter(object sender, EventArgs e)
		{
		}

		private void c1fg_spec_detail_DoubleClick(object sender, EventArgs e)
		{
		}

		// 明細の入力を確かめ (数でないものは元に戻す)、負の金額には確認を取る
		private void c1fg_spec_detail_AfterEdit(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			// The shared follow-up handler runs only after the edit has passed validation.
			if (this.validate_spec_detail_edit(sender, e))
			{
				this.c1fg_contents_AfterEdit(sender, e);
			}
		}

		private void c1fg_spec_detail_KeyDownEdit(object sender, C1.Win.C1FlexGrid.KeyEditEventArgs e)
		{
		}

		private void c1fg_spec_detail_MouseDown(object sender, MouseEventArgs e)
		{
		}

		// 選んだ明細を消す (明細の組 = 一列目をまとめた行)
		private void btn_del_select_Click(object sender, EventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = this.c1fg_spec_detail;
			if (grid.Row < grid.Rows.Fixed)
			{
				return;
			}
			// GetMergedRange on column 0 gives the rows merged with the current one. With rows 4
			// to 6 merged and row 5 current, rows 6, 5 and 4 are removed. Going bottom-up keeps
			// the indexes not yet removed from shifting.
			C1.Win.C1FlexGrid.CellRange line = grid.GetMergedRange(grid.Row, 0);
			for (int row = line.r2; row >= line.r1; row--)
			{
				grid.RemoveItem(row);
			}
		}

		// 明細を全て消す (UserCtrlEkarteAccount の同じボタンと同じ確認)
		private void btn_del_all_Click(object sender, EventArgs e)
		{
			// The default button is No (Button2), so pressing Enter does not clear the list.
			if (MessageBox.Show("スペック詳細一時リストを全て取消しますか？", "詳細削除", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
			{
				return;
			}
			// Setting Count to Fixed keeps the header rows and drops every data row.
			this.c1fg_spec_detail.Rows.Count = this.c1fg_spec_detail.Rows.Fixed;
		}

		// 日付の欄の下にカレンダーを出す (選んだ日がその欄に入る); 日付でなければ今日から
		private void show_onset_calendar(TextBox dateBox)
		{
			// Box coordinates (-1, Height-2) are turned into screen coordinates, placing the
			// calendar just under the box's lower edge.
			System.Drawing.Point location = dateBox.PointToScreen(new System.Drawing.Point(-1, dateBox.Height - 2));
			DateTime day;
			if (!DateTime.TryParse(dateBox.Text, out day))
			{
				day = DateTime.Today;
			}
			// Show is not modal, so this method returns while the calendar is still open.
			new FormCalendar(location, ref dateBox, day).Show(this);
		}

		// 料金の一覧で選んだ行の料金 (一覧は ohRowsDisplatTax を順に出している)
		private void add_selected_content()
		{
			int index = this.c1fg_contents.Row - this.c1fg_contents.Rows.Fixed;
			if (index < 0 || this.ohRowsDisplatTax == null || index >= this.ohRowsDisplatTax.Length)
			{
				return;
			}
			// Wrapping the single row in an array lets it go through the same AddSpecDetailRows
			// path as the set rows.
			UserCtrlEkarteAccount.AddSpecDetailRows(this.c1fg_spec_detail, new DataRow[] { this.ohRowsDisplatTax[index] });
		}

		// 病名の欄: ペット保険とアニコム・iPet の一つ目、二つ目
		private TextBox[] diagnosis_boxes()
		{
			// CopyDetails, PasteDetails and AddLastSpec receive the boxes by position in this
			// order, so reordering them changes which box each value lands in.
			return new TextBox[] { this.tbx_diagnosis1_pf, this.tbx_diagnosis1_anicom_ipet, this.tbx_diagnosis2_pf, this.tbx_diagnosis2_anicom_ipet };
		}
	}
}
