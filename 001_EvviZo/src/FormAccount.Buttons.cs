/*
 * Handles the account screen's buttons, check boxes and discount box, mostly by opening a dialog
 * and acting only on its OK or Yes result. Payment runs validation checks in order and saves only
 * after the certificate dialog confirms. Edits to the detail grid, points, insurance use or
 * discounts change shared state such as _specIns and the grid rows. Each of those handlers that
 * feeds the total then calls UpdateBillAmount before ShowPaymentAmounts, so the amounts shown are
 * recomputed from the new state.
 */
using System;
using System.Data;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	// The handlers of the screen's buttons and boxes that no piece holds (FormAccount.Init.cs joins them). Each does what its
	// control's name says with the pieces' own members and dialogs.
	public partial class FormAccount
	{
		// 精算
		private void btn_pay_Click(object sender, EventArgs e)
		{
			Pay();
		}

		// 会計の確定: 明細があり負担額が負でないことを確かめ (w.SalesEntryForm の登録と同じ確認)、会計の内容を確かめてから書く
		private void Pay()
		{
			// ConfirmAccount runs first, so the count and sign checks are reached only after that
			// confirmation passes.
			if (!ConfirmAccount())
			{
				return;
			}
			// Both checks receive this same string by ref and fill it; the box shows it with the
			// check's own suffix and title.
			string message = "";
			if (!CheckDetailCount(ref message))
			{
				MessageBox.Show(message + (string)global::g.kk.asbi(), (string)global::g.kk.asbj(), MessageBoxButtons.OK, MessageBoxIcon.Information);
				return;
			}
			if (!CheckNegativeAmounts(ref message))
			{
				MessageBox.Show(message + (string)global::g.kk.asbk(), (string)global::g.kk.asbl(), MessageBoxButtons.OK, MessageBoxIcon.Information);
				return;
			}
			// When _isMulti is set, wmj must also return true or payment stops before the
			// certificate.
			if (_isMulti && !wmj())
			{
				return;
			}
			// The second argument is what remains owed and the third is what is paid now: bill
			// 10000, cash 3000, card 5000, deposit 1000 gives 1000 remaining and 8000 paid.
			DialogAccountCertificate certificate = new DialogAccountCertificate(_billAmount, _billAmount - _cashPayment - _cardPayment - _depositApplied, _cashPayment + _cardPayment, _cashPayment, _cardPayment, _cbbx_payment_creditcardcorp.Text, _tbx_account_date.Text, _cbbx_cashier.Text, _specIns.pt_use);
			// Nothing is saved unless the certificate dialog returns OK; any other result leaves
			// the account as it was.
			if (certificate.ShowDialog(this) == DialogResult.OK)
			{
				SaveAccount();
			}
		}

		// 未登録: the account of the unregistered customer, whose karte number is the placeholder of zeros as wide as the
		// customer number (Accessors.SetPetId swaps it for the stored pet before the account is read).
		private void btn_unregist_Click(object sender, EventArgs e)
		{
			// The format is assembled from two pieces with the clinic's customer-number digit
			// count between them, then 0 is formatted into it and another piece is appended.
			RefreshSpecData(string.Format((string)global::g.kk.aboq() + Conversions.ToString(global::w.ClinicSettings.GetCustNoDigit()) + (string)global::g.kk.abor(), 0) + (string)global::g.kk.arvy());
		}

		// ポイント
		private void btn_point_Click(object sender, EventArgs e)
		{
			ShowPointDialog();
		}

		// 現在・今回付与・サービス・使用のポイントを確かめ、サービスと使用を明細書の保険データに戻して計算し直す
		private void ShowPointDialog()
		{
			// The dialog starts from the current point values; on OK only the service and use
			// values are taken back, and the current points are kept.
			DialogPoint dialog = new DialogPoint(kxi, _specIns.pt, _specIns.pt_service, _specIns.pt_use);
			if (dialog.ShowDialog(this) != DialogResult.OK)
			{
				return;
			}
			_specIns.pt_service = dialog.pt_service;
			_specIns.pt_use = dialog.ret_use;
			UpdateBillAmount();
			ShowPaymentAmounts();
		}

		// 保険の設定: 明細書の保険会社の画面を開く (登録すると SetSpecInsurance で戻る)
		private void btn_ins_setting_Click(object sender, EventArgs e)
		{
			string date = _tbx_consultdate.Text;
			// Plan codes of any other insurance type open nothing.
			switch (global::w.EtcFunction.GetInsType(_specIns.ins_plancode))
			{
				case global::w.ac.InsuranceType.Anicom:
					new DialogInsAnicom(_specIns, kub, date, date, false).ShowDialog(this);
					break;
				case global::w.ac.InsuranceType.IPet:
					// The insurance number is passed to this dialog as an integer, together with
					// the current is_use flag.
					new DialogInsIPet(_specIns, ToInteger(_specIns.ins_no), date, date, _specIns.is_use).ShowDialog(this);
					break;
			}
		}

		// 領収書: 写し・領収書番号・但し書きを選んで印刷する
		private void btn_print_receipt_Click(object sender, EventArgs e)
		{
			frm_printsetting_receipt = new FormPrintSettingReceipt(FormPrintSettingReceipt.ReceiptType.Normal, false);
			if (frm_printsetting_receipt.ShowDialog(this) == DialogResult.OK)
			{
				ShowPrintForm_Receipt_Normal(frm_printsetting_receipt.cbx_copies.Checked, frm_printsetting_receipt.tbx_receipt_no.Text, Conversions.ToString(frm_printsetting_receipt.sequential_no), frm_printsetting_receipt.cbbx_receipt_proviso.Text);
			}
		}

		// 預り金の精算の領収書
		private void btn_print_receipt_withdrawal_Click(object sender, EventArgs e)
		{
			frm_printsetting_receipt = new FormPrintSettingReceipt(FormPrintSettingReceipt.ReceiptType.DepositWithdrawal, true);
			if (frm_printsetting_receipt.ShowDialog(this) == DialogResult.OK)
			{
				ShowPrintForm_Receipt_Deposit_Withdrawal(frm_printsetting_receipt.cbx_copies.Checked);
			}
		}

		// 請求書: 写しと負担割合を選んで印刷する
		private void btn_print_bill_Click(object sender, EventArgs e)
		{
			frm_printsetting_bill = new FormPrintSettingBill();
			if (frm_printsetting_bill.ShowDialog(this) == DialogResult.OK)
			{
				ShowPrintForm_Bill(frm_printsetting_bill.cbx_copies.Checked, frm_printsetting_bill.cbx_feeburden.Checked);
			}
		}

		// 明細書
		private void btn_print_specsheet_Click(object sender, EventArgs e)
		{
			ShowPrintSettingSpecSheet(false);
		}

		// 明細書の印刷設定 (setting_only: 設定だけで印刷しない); 閉じると c で片付ける
		private void ShowPrintSettingSpecSheet(bool setting_only)
		{
			FormPrintSettingSpecSheet.KarteButton karte = new FormPrintSettingSpecSheet.KarteButton();
			karte.KarteNo = kub.aao;
			frm_printsetting_specsheet = new FormPrintSettingSpecSheet(karte, null, setting_only, "", "");
			// Shown modeless with Show, so this returns at once and the dialog stays reachable
			// through frm_printsetting_specsheet.
			frm_printsetting_specsheet.Show(this);
		}

		// 日付の入力欄の下にカレンダーを出す
		private void btn_onsetdate1_calender_Click(object sender, EventArgs e)
		{
			ShowCalendarForFirstDate(_tbx_onsetdate1_pf);
		}

		private void btn_onsetdate2_calender_Click(object sender, EventArgs e)
		{
			ShowCalendarForSecondDate(_tbx_onsetdate2_pf);
		}

		private void btn_paydate_Click(object sender, EventArgs e)
		{
			SetTextBox_DateTime(_tbx_account_date);
		}

		private void btn_consultdate_Click(object sender, EventArgs e)
		{
			SetTextBox_DateTime(_tbx_consultdate);
		}

		private void btn_bill_date_Click(object sender, EventArgs e)
		{
			SetTextBox_DateTime(_tbx_bill_date);
		}

		private void btn_bill_limitdate_Click(object sender, EventArgs e)
		{
			SetTextBox_DateTime(_tbx_bill_limitdate);
		}

		private void btn_receipt_date_Click(object sender, EventArgs e)
		{
			SetTextBox_DateTime(_tbx_receipt_date);
		}

		private void btn_payback_withdrawal_date_Click(object sender, EventArgs e)
		{
			SetTextBox_DateTime(_tbx_payback_withdrawal_date);
		}

		// 発症日に今日・昨日を入れる
		private void btn_set_today1_Click(object sender, EventArgs e)
		{
			_tbx_onsetdate1_pf.Text = DateTime.Today.ToString(global::g.kk.ydn());
		}

		private void btn_set_yesterday1_Click(object sender, EventArgs e)
		{
			_tbx_onsetdate1_pf.Text = DateTime.Today.AddDays(-1).ToString(global::g.kk.ydn());
		}

		private void btn_set_today2_Click(object sender, EventArgs e)
		{
			_tbx_onsetdate2_pf.Text = DateTime.Today.ToString(global::g.kk.ydn());
		}

		private void btn_set_yesterday2_Click(object sender, EventArgs e)
		{
			_tbx_onsetdate2_pf.Text = DateTime.Today.AddDays(-1).ToString(global::g.kk.ydn());
		}

		// 請求日を今日に
		private void btn_bill_today_Click(object sender, EventArgs e)
		{
			_tbx_bill_date.Text = DateTime.Today.ToString(global::g.kk.ydn());
		}

		// 診察日を一日先・前へ
		private void btn_consult_date_next_Click(object sender, EventArgs e)
		{
			MoveConsultDate(1);
		}

		private void btn_consult_date_prev_Click(object sender, EventArgs e)
		{
			MoveConsultDate(-1);
		}

		private void MoveConsultDate(int days)
		{
			DateTime date;
			// Text that does not parse as a date is left unchanged instead of being moved.
			if (DateTime.TryParse(_tbx_consultdate.Text, out date))
			{
				_tbx_consultdate.Text = date.AddDays(days).ToString(global::g.kk.ydn());
			}
		}

		// 病名の一覧から選ぶ (DialogSalesEditDiagnosis の同じ名前のボタンと同じ)
		private void btn_diagnosis_Click(object sender, EventArgs e)
		{
			TextBox tbx1 = _tbx_diagnosis1_anicom_ipet;
			TextBox tbx2 = _tbx_diagnosis2_anicom_ipet;
			new DialogDiagnosisList(true, ref tbx1, ref tbx2).ShowDialog(this);
		}

		private void btn_diagnosis1_pf_Click(object sender, EventArgs e)
		{
			TextBox tbx = _tbx_diagnosis1_pf;
			new DialogDiagnosisList(ref tbx).ShowDialog(this);
		}

		private void btn_diagnosis2_pf_Click(object sender, EventArgs e)
		{
			TextBox tbx = _tbx_diagnosis2_pf;
			new DialogDiagnosisList(ref tbx).ShowDialog(this);
		}

		// 値引の入力を金額と率で切り替える (率のときは小計に対する割合)
		private void btn_change_discountmethod_Click(object sender, EventArgs e)
		{
			_isDiscountRate = !_isDiscountRate;
			// Only the flag changes; the box then shows whichever stored value matches it, with no
			// conversion between amount and rate.
			_tbx_discount.Text = Conversions.ToString(_isDiscountRate ? _discountRate : _discountAmount);
		}

		// 明細書ごとの値引の方法: この明細書 (_specIns) の値引を金額と率 (discount_type が率の印) で切り替える; 会計の値引 (_isDiscountRate) は
		// そのまま
		private void btn_change_discount_by_spec_Click(object sender, EventArgs e)
		{
			// Each click flips discount_type between the marker string and an empty string.
			_specIns.discount_type = _specIns.discount_type == (string)global::g.kk.yzd() ? "" : (string)global::g.kk.yzd();
			if (_specIns.discount_type == (string)global::g.kk.yzd())
			{
				// On switching to the marker type the discount is capped at 100, so an earlier
				// amount of 500 becomes 100.
				_specIns.discount = Math.Min(_specIns.discount, 100m);
			}
			ShowDiscountBySpec();
		}

		// 明細書ごとの値引の入力: 率は 0〜100、金額は正の数 (DiscountTextBox_Validating と同じ); 数でなければ知らせて元の値に戻す
		private void DiscountBySpecTextBox_Validating(object sender, System.ComponentModel.CancelEventArgs e)
		{
			// The marker is stripped first so a value typed with its marker still parses as a
			// number.
			string text = _tbx_discount_by_spec.Text.Replace((string)global::g.kk.yzd(), "");
			if (text == "")
			{
				_specIns.discount = 0m;
			}
			else if (IsNumeric(text))
			{
				// The sign is dropped, so "-150" gives 150, which becomes 100 under the marker
				// type.
				int discount = Math.Abs(ToInteger(text));
				_specIns.discount = _specIns.discount_type == (string)global::g.kk.yzd() ? Math.Min(discount, 100) : discount;
			}
			else
			{
				// After the message, _specIns.discount is not changed, so the redisplay below puts
				// the previous value back. e.Cancel is never set, so focus is not held in the box.
				MessageBox.Show(_tbx_discount_by_spec.Text + (string)global::g.kk.aboo(), (string)global::g.kk.zct(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
			ShowDiscountBySpec();
		}

		// 明細書ごとの値引の欄: 値引 (率なら率の印つき)
		private void ShowDiscountBySpec()
		{
			// The marker is appended only when discount_type holds it, since it is otherwise
			// empty.
			_tbx_discount_by_spec.Text = Conversions.ToString(_specIns.discount) + _specIns.discount_type;
		}

		// 保険の 1 ページ目と 2 ページ目
		private void btn_next_prev_Click(object sender, EventArgs e)
		{
			_pnl_insdata_page1.Visible = !_pnl_insdata_page1.Visible;
			// The second page's visibility comes from the first page's new value, so the two
			// always end up opposite.
			_gbx_insdata_page2.Visible = !_pnl_insdata_page1.Visible;
		}

		// 料金の一覧とセットの一覧
		private void btn_setspec_Click(object sender, EventArgs e)
		{
			_pnl_set_contents.Visible = !_pnl_set_contents.Visible;
			// As with the insurance pages, the contents list always ends up showing opposite to
			// the set panel.
			_pnl_contentslist.Visible = !_pnl_set_contents.Visible;
		}

		// 明細の並べ替え
		private void btn_sort_spec_detail_Click(object sender, EventArgs e)
		{
			SortDetails();
		}

		// 写した明細 (btn_copy_spec_detail_Click) を確かめて明細の終わりに足す
		private void btn_paste_spec_Click(object sender, EventArgs e)
		{
			// Without kup set, the dialog opens with -1 and 0 and the grid is left alone.
			if (!kup)
			{
				new DialogSpecDetailCopyPaste(-1, 0).ShowDialog(this);
				return;
			}
			if (new DialogSpecDetailCopyPaste(1, spec_detail_copy_itemlist.Count).ShowDialog(this) != DialogResult.Yes)
			{
				return;
			}
			// Copied rows are added in list order after the last existing row.
			foreach (object[] cells in spec_detail_copy_itemlist)
			{
				_c1fg_spec_detail.AddItem(cells, _c1fg_spec_detail.Rows.Count, 0);
			}
			UpdateBillAmount();
			ShowPaymentAmounts();
		}

		// 前回の会計 (woi) を確かめて明細に足す; 前回が無ければ何もしない
		private void btn_do_lastspec_Click(object sender, EventArgs e)
		{
			DataTable last = GetLastSpec(kuc.w);
			if (last.Rows.Count == 0)
			{
				return;
			}
			// The first column of the first row goes to the dialog as an integer; only that row is
			// added after a Yes.
			if (new DialogSpecDetailLastDo(Conversions.ToInteger(last.Rows[0][0]), kub.aao).ShowDialog(this) != DialogResult.Yes)
			{
				return;
			}
			_c1fg_spec_detail.AddItem(last.Rows[0].ItemArray, _c1fg_spec_detail.Rows.Count, 0);
			UpdateBillAmount();
			ShowPaymentAmounts();
		}

		// 選んだ明細を消す
		private void btn_del_select_Click(object sender, EventArgs e)
		{
			// A Row below the fixed rows means a header or no selection, so nothing is removed.
			if (_c1fg_spec_detail.Row < _c1fg_spec_detail.Rows.Fixed)
			{
				return;
			}
			_c1fg_spec_detail.RemoveItem(_c1fg_spec_detail.Row);
			UpdateBillAmount();
			ShowPaymentAmounts();
		}

		// 明細を全て消す (UserCtrlEkarteAccount の同じボタンと同じ確認)
		private void btn_del_all_Click(object sender, EventArgs e)
		{
			if (MessageBox.Show("スペック詳細一時リストを全て取消しますか？", "詳細削除", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
			{
				return;
			}
			// Cutting the count back to the fixed rows drops every detail row but keeps the
			// header.
			_c1fg_spec_detail.Rows.Count = _c1fg_spec_detail.Rows.Fixed;
			UpdateBillAmount();
			ShowPaymentAmounts();
		}

		// 明細書の追加: このペットの次のシート (LoadAccountList が最初のシートを作るのと同じ)
		private void btn_add_spec_Click(object sender, EventArgs e)
		{
			// The new sheet gets visitor_id and spec_id of -1, as it has no stored record yet.
			FormAccount.AccountDataSet item = default(FormAccount.AccountDataSet);
			item.pet_id = kue.w;
			item.karte_no = kue.aao;
			item.visitor_id = -1;
			item.spec_id = -1;
			item.sheet_no = 1;
			// The sheet number is one more than this pet's existing sheets: with two already
			// listed it becomes 3.
			foreach (FormAccount.AccountDataSet sheet in _accountDataList)
			{
				if (sheet.pet_id == kue.w)
				{
					item.sheet_no++;
				}
			}
			item.ds_spec_ins = CreateSpecIns(item.sheet_no);
			_accountDataList.Add(item);
		}

		// 預り金の返金・引出
		private void btn_payback_withdrawal_Click(object sender, EventArgs e)
		{
			wno();
		}

		// 保険を使う
		private void cbx_ins_CheckedChanged(object sender, EventArgs e)
		{
			// The flag is written to _specIns before recomputing, since the bill is calculated
			// from that data.
			_specIns.is_use = _cbx_ins.Checked;
			UpdateBillAmount();
			ShowPaymentAmounts();
		}

		// 未収を損金にするのは確認 (ライセンスのあるときだけ OK) のうえ
		private void cbx_loss_unpaid_CheckedChanged(object sender, EventArgs e)
		{
			// Only checking the box asks for confirmation; unchecking it does not. Resetting
			// Checked to false fires this handler again, but the unchecked state skips the dialog.
			if (_cbx_loss_unpaid.Checked && new DialogUnpaidLossWarning().ShowDialog(this) != DialogResult.OK)
			{
				_cbx_loss_unpaid.Checked = false;
			}
		}
	}
}
