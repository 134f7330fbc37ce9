/*
 * Shows a sale's cash, card and self-register amounts before and after the user swaps payment
 * kinds or changes the card company. ShowAfter is the single place that derives the after values.
 * It stores the card amount, self-register amount and card company in the cs_update fields, and OK
 * and the public properties read those fields. Every checkbox and combo handler calls it again.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogSalesEditPayMethod
	{
		/// <summary>
		/// 変更前の支払内訳を表示する。現金とカード (またはセルフレジ) を入れ替えると変更後の欄が変わる
		/// </summary>
		private void DialogSalesEditPayMethod_Load(object sender, EventArgs e)
		{
			// The cash amount goes into both panels, so whichever panel is visible shows it.
			lbl_cash_before.Text = cs_CS_CASH.ToString("#,##0");
			lbl_card_before.Text = cs_CS_CARD.ToString("#,##0");
			lbl_card_corp_before.Text = cs_CARDCORP_BRAND;
			lbl_selfreg_cash_before.Text = cs_CS_CASH.ToString("#,##0");
			lbl_selfreg_selfreg_before.Text = cs_CS_SELFREG.ToString("#,##0");
			// A nonzero self-register amount shows the self-register panel; otherwise the card
			// panel is shown, never both.
			pnl_selfreg.Visible = cs_CS_SELFREG != 0;
			pnl_credit_card.Visible = cs_CS_SELFREG == 0;
			// The brand is added only when it is not empty and not already listed, so assigning
			// Text below displays it without creating a duplicate entry.
			if (cs_CARDCORP_BRAND != "" && !cbbx_card_corp.Items.Contains(cs_CARDCORP_BRAND))
			{
				cbbx_card_corp.Items.Add(cs_CARDCORP_BRAND);
			}
			cbbx_card_corp.Text = cs_CARDCORP_BRAND;
			cbbx_card_corp.Enabled = cbx_change_card_corp.Checked;
			ShowAfter();
		}

		private void ShowAfter()
		{
			int cash = cs_CS_CASH;
			int card = cs_CS_CARD;
			int selfreg = cs_CS_SELFREG;
			// Example: cash 3,000 and card 5,000 become cash 5,000 and card 3,000.
			if (cbx_exchange_payment.Checked)
			{
				cash = cs_CS_CARD;
				card = cs_CS_CASH;
			}
			// If both boxes are checked, this second swap overwrites cash with the self-register
			// amount, and card keeps its swapped value.
			if (cbx_selfreg_exchange_payment.Checked)
			{
				cash = cs_CS_SELFREG;
				selfreg = cs_CS_CASH;
			}
			cs_update_card = card;
			cs_update_selfreg = selfreg;
			cs_update_card_corp = cbx_change_card_corp.Checked ? cbbx_card_corp.Text : cs_CARDCORP_BRAND;
			lbl_cash_after.Text = cash.ToString("#,##0");
			lbl_card_after.Text = card.ToString("#,##0");
			// The card company label is blanked when no card amount remains after the swap.
			lbl_card_corp_after.Text = card != 0 ? cs_update_card_corp : "";
			lbl_selfreg_cash_after.Text = cash.ToString("#,##0");
			lbl_selfreg_selfreg_after.Text = selfreg.ToString("#,##0");
		}

		private void cbx_exchange_payment_CheckedChanged(object sender, EventArgs e)
		{
			ShowAfter();
		}

		private void cbx_selfreg_exchange_payment_CheckedChanged(object sender, EventArgs e)
		{
			ShowAfter();
		}

		private void cbx_change_card_corp_CheckedChanged(object sender, EventArgs e)
		{
			cbbx_card_corp.Enabled = cbx_change_card_corp.Checked;
			ShowAfter();
		}

		private void cbbx_card_corp_SelectedIndexChanged(object sender, EventArgs e)
		{
			ShowAfter();
		}

		// 変更があるときだけ確定できる
		private void lbl_card_after_TextChanged(object sender, EventArgs e)
		{
			// OK is enabled when any of the three values ShowAfter last stored differs from its
			// original.
			btn_ok.Enabled = cs_update_card != cs_CS_CARD || cs_update_selfreg != cs_CS_SELFREG || cs_update_card_corp != cs_CARDCORP_BRAND;
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			// Recomputes first, so the stored values match the controls at confirmation, for
			// example combo text typed without a selection change.
			ShowAfter();
			base.DialogResult = DialogResult.OK;
		}
	}
}
