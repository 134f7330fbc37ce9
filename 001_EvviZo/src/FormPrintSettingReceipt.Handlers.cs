/*
 * Handlers for the receipt print setting dialog. On load they fill the proviso list and show only
 * the panels that suit the receipt type. Enter moves focus to the next control. The next button
 * closes the dialog with OK, and the caller prints with what was chosen.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
   public partial class FormPrintSettingReceipt {

		/// <summary>
		/// 領収書の種類で表示する欄を切り替え、但し書きの候補を並べる
		/// </summary>
		private void prevctrl_Load(object sender, EventArgs e) {
			cbbx_receipt_proviso.Items.Clear();
			cbbx_receipt_proviso.Items.AddRange(receipt_proviso);
			// receipt_proviso must hold at least one entry, because setting index 0 on an empty
			// list throws.
			cbbx_receipt_proviso.SelectedIndex = 0;
			pnl_normal.Visible = eReceiptType == ReceiptType.Normal;
			pnl_receipt_no.Visible = eReceiptType == ReceiptType.Normal;
			pnl_proviso.Visible = eReceiptType == ReceiptType.Normal;
			// The deposit panel needs both the DepositWithdrawal type and enableDeposit, so with
			// enableDeposit false no type-specific panel is shown.
			pnl_deposit_withdrawal.Visible = eReceiptType == ReceiptType.DepositWithdrawal && enableDeposit;
			// A zero or negative sequential_no leaves the receipt number box as it was.
			if (sequential_no > 0) {
				tbx_receipt_no.Text = sequential_no.ToString();
			}
		}

		// エンターで次の項目へ
		private void prevctrl_KeyPress(object sender, KeyPressEventArgs e) {
			if (e.KeyChar == '\r') {
				e.Handled = true;
				this.SelectNextControl((Control)sender, true, true, true, true);
			}
		}

		private void cbbx_receipt_proviso_KeyPress(object sender, KeyPressEventArgs e) {
			prevctrl_KeyPress(sender, e);
		}

		/// <summary>
		/// 領収書印刷設定 次へ (印刷は呼び出し元が選ばれた内容で行う)
		/// </summary>
		private void btn_next_Click(object sender, EventArgs e) {
			DialogResult = DialogResult.OK;
			this.Close();
		}
    }
}
