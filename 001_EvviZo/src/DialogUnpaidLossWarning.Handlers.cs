/*
 * Allows OK only while the write-off box is checked, both at load and on every toggle. Also sets
 * the icon at load.
 */
namespace EvviZo
{
    using System;

    public partial class DialogUnpaidLossWarning
    {
        private void DialogUnpaidLossWarning_Load(object sender, EventArgs e)
        {
            pbx_icon.Image = pnl_icon.ToBitmap();
            // The layout does not pre-check the box, so OK starts disabled.
            btn_ok.Enabled = cbx_start_loss.Checked;
        }

        /// <summary>
        /// 損金処理の確認が付いたときだけ OK を押せる
        /// </summary>
        private void cbx_start_loss_CheckedChanged(object sender, EventArgs e)
        {
            btn_ok.Enabled = cbx_start_loss.Checked;
        }
    }
}
