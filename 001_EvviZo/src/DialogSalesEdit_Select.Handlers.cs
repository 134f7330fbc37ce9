/*
 * Clicking the before-checkout button sets is_before_checkout to true and ends the dialog with OK.
 * This leaves the choice readable on the form after it closes.
 */
namespace EvviZo
{
    public partial class DialogSalesEdit_Select
    {
        // 見出しに伝票番号を出す。自動精算機で払った売上は会計前に戻せない
        private void DialogSalesEdit_Select_Load(object sender, System.EventArgs e)
        {
            lbl_title.Text = "伝票番号 " + _unique_no;
            btn_before_checkout.Enabled = !_is_selfreg_pay;
        }

        private void btn_before_checkout_Click(object sender, System.EventArgs e)
        {
            is_before_checkout = true;
            // On a dialog shown with ShowDialog, assigning OK here closes it with that result.
            DialogResult = System.Windows.Forms.DialogResult.OK;
        }
    }
}
