/*
 * Gives the next button focus when the form loads, and closes the dialog with an OK result when
 * the button handler runs.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class FormPrintSettingBill
    {
        private void FormPrintSettingBill_Load(object sender, EventArgs e)
        {
            btn_next.Focus();
        }

        // 次へ: 選んだ内容 (写し・負担割合) で請求書を印刷する
        private void button_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.OK;
        }
    }
}
