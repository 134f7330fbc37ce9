namespace EvviZo
{
    public partial class DialogSalesEdit_Select
    {
        private void DialogSalesEdit_Select_Load(object sender, System.EventArgs e)
        {
        }

        private void btn_before_checkout_Click(object sender, System.EventArgs e)
        {
            is_before_checkout = true;
            DialogResult = System.Windows.Forms.DialogResult.OK;
        }
    }
}
