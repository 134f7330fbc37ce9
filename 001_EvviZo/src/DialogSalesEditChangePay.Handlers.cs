/*
 * Edits how a bill of original cash plus card is split into new cash and card amounts. Load picks
 * a payment mode from the original amounts, each mode's radio handler fills the boxes through
 * SetPayment, and CalculatePayment parses the boxes back into intRes and intChangeCash, which OK
 * copies to the result fields.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class DialogSalesEditChangePay
    {
        // 請求額 (変更前の現金 + カード)
        private int Bill
        {
            get { return _cash + _card; }
        }

        private void DialogSalesEditChangePay_Load(object sender, EventArgs e)
        {
            lbl_bill_result.Text = Bill.ToString("#,##0");
            tbx_payment_cash.Text = Conversions.ToString(intRes);
            tbx_payment_creditcard.Text = Conversions.ToString(intChangeCash);
            cbbx_payment_creditcardcorp.Text = strChangePayType;
            // Both amounts non-zero selects the split mode; otherwise whichever single amount is
            // non-zero decides, and zero for both selects none.
            if (_cash != 0 && _card != 0)
            {
                rbtn_payment_both.Checked = true;
            }
            else if (_card != 0)
            {
                rbtn_payment_creditcardall.Checked = true;
            }
            else if (_cash != 0)
            {
                rbtn_payment_cashall.Checked = true;
            }
            else
            {
                rbtn_payment_none.Checked = true;
            }
            // This recalculates so the totals match the boxes as they stand after the mode
            // selection above.
            CalculatePayment();
        }

        private void DialogSalesEditChangePay_Shown(object sender, EventArgs e)
        {
            // This moves focus off the amount boxes once the form is on screen.
            btn_dummy.Focus();
        }

        private void rbtn_payment_creditcardall_CheckedChanged(object sender, EventArgs e)
        {
            if (rbtn_payment_creditcardall.Checked)
            {
                SetPayment(0, Bill, false);
            }
        }

        private void rbtn_payment_cashall_CheckedChanged(object sender, EventArgs e)
        {
            if (rbtn_payment_cashall.Checked)
            {
                SetPayment(Bill, 0, false);
            }
        }

        private void rbtn_payment_none_CheckedChanged(object sender, EventArgs e)
        {
            if (rbtn_payment_none.Checked)
            {
                SetPayment(0, 0, false);
            }
        }

        private void rbtn_payment_both_CheckedChanged(object sender, EventArgs e)
        {
            if (rbtn_payment_both.Checked)
            {
                // This reuses the last parsed values, so after cash-only on a 10000 bill,
                // switching here shows 10000 cash and 0 card, now editable.
                SetPayment(intRes, intChangeCash, true);
            }
        }

        private void SetPayment(int cash, int card, bool editable)
        {
            tbx_payment_cash.Text = Conversions.ToString(cash);
            tbx_payment_creditcard.Text = Conversions.ToString(card);
            tbx_payment_cash.Enabled = editable;
            tbx_payment_creditcard.Enabled = editable;
            // The card company box stays usable only when a card amount is set or the amounts are
            // editable, so it is disabled for cash-only and none.
            cbbx_payment_creditcardcorp.Enabled = card != 0 || editable;
            CalculatePayment();
        }

        private void tbx_payment_cash_KeyPress(object sender, KeyPressEventArgs e)
        {
            ModCommon.InputControlNumeric(sender, e);
        }

        private void tbx_payment_creditcard_KeyPress(object sender, KeyPressEventArgs e)
        {
            ModCommon.InputControlNumeric(sender, e);
        }

        // 入力された現金・カードの合計と、請求額との差を表示する
        private void CalculatePayment()
        {
            int cash;
            int card;
            // Unparsable or empty text leaves the value at 0.
            int.TryParse(tbx_payment_cash.Text, out cash);
            int.TryParse(tbx_payment_creditcard.Text, out card);
            intRes = cash;
            intChangeCash = card;
            lbl_payment_result.Text = (cash + card).ToString("#,##0");
            // A bill of 10000 with 3000 cash and 5000 card shows 8,000 paid and 2,000 remaining;
            // overpaying gives a negative remainder.
            lbl_remain_result.Text = (Bill - cash - card).ToString("#,##0");
        }

        private void btn_ok_Click(object sender, EventArgs e)
        {
            // This recalculates first so amounts typed since the last calculation are included in
            // the results.
            CalculatePayment();
            intChangeBillCash = intRes;
            intChangeBillCard = intChangeCash;
            strChangePayType = cbbx_payment_creditcardcorp.Text;
            this.DialogResult = DialogResult.OK;
        }
    }
}
