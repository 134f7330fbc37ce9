/*
 * Edits a sale's payment using label text only. The before labels hold the original values, and
 * the after labels start as copies of them. The exchange and card company controls then change the
 * after labels, and OK becomes available when the card amount or card company text differs.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogSalesEditPayment
    {
        // 売上行の支払内訳 (列名は隠し文字列表にあり、ここでは変更前の欄を埋めない)
        private void DisplayInputItems()
        {
            lbl_cash_after.Text = lbl_cash_before.Text;
            lbl_card_after.Text = lbl_card_before.Text;
            lbl_card_corp_after.Text = lbl_card_corp_before.Text;
        }

        private void SetupComboBox()
        {
            // The company is added only when it is not empty and not already listed, which avoids
            // duplicate entries.
            if (lbl_card_corp_before.Text != "" && !cbbx_card_corp.Items.Contains(lbl_card_corp_before.Text))
            {
                cbbx_card_corp.Items.Add(lbl_card_corp_before.Text);
            }
            cbbx_card_corp.Text = lbl_card_corp_before.Text;
            cbbx_card_corp.Enabled = cbx_change_card_corp.Checked;
        }

        private void cbx_change_card_corp_CheckedChanged(object sender, EventArgs e)
        {
            cbbx_card_corp.Enabled = cbx_change_card_corp.Checked;
            // Unchecking the box puts the original company back.
            lbl_card_corp_after.Text = cbx_change_card_corp.Checked ? cbbx_card_corp.Text : lbl_card_corp_before.Text;
        }

        private void cbbx_card_corp_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The label follows the combo only while the change box is checked, so setting Text in
            // SetupComboBox leaves the label unchanged.
            if (cbx_change_card_corp.Checked)
            {
                lbl_card_corp_after.Text = cbbx_card_corp.Text;
            }
        }

        // 現金とカードを入れ替える
        private void cbx_exchange_payment_CheckedChanged(object sender, EventArgs e)
        {
            // Example: cash "3,000" and card "5,000" become "5,000" and "3,000"; unchecking the
            // box restores them.
            if (cbx_exchange_payment.Checked)
            {
                lbl_cash_after.Text = lbl_card_before.Text;
                lbl_card_after.Text = lbl_cash_before.Text;
            }
            else
            {
                lbl_cash_after.Text = lbl_cash_before.Text;
                lbl_card_after.Text = lbl_card_before.Text;
            }
        }

        private void lbl_card_after_TextChanged(object sender, EventArgs e)
        {
            // The labels are compared as strings. With equal amounts such as "2,000" and "2,000",
            // a swap leaves the card text unchanged, so OK stays disabled unless the company
            // changes.
            btn_ok.Enabled = lbl_card_after.Text != lbl_card_before.Text || lbl_card_corp_after.Text != lbl_card_corp_before.Text;
        }

        private void btn_ok_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.OK;
            this.Close();
        }
    }
}
