/*
 * Confirm button handler: setting DialogResult to OK closes the modal dialog and reports that the
 * user confirmed.
 */
namespace EvviZo {
    using System;
    using System.Windows.Forms;

    public partial class DialogAccountCertificate {

        // 確定
        private void btn_ok_Click(object sender, EventArgs e) {
            this.DialogResult = DialogResult.OK;
        }
    }
}
