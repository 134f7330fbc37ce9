/*
 * Chooses which diagnosis panel the sales edit dialog shows and opens the diagnosis list dialog
 * for the text boxes on that panel. Each button handler passes its own text boxes, so the chosen
 * diagnosis lands in the fields on this form.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class DialogSalesEditDiagnosis
    {
        // 保険の種類が PF (3) なら PF 用の病名欄、それ以外は共通の病名欄
        private void InitializeDisplay()
        {
            // The first value is read as a flag and the second as an integer. The && stops before
            // the integer conversion when the flag is false, and exactly one of the two panels
            // ends up visible.
            bool is_pf = Conversions.ToBoolean(this._data_row[""]) && Conversions.ToInteger(this._data_row[""]) == 3;
            this.pnl_diag_pf.Visible = is_pf;
            this.pnl_diag.Visible = !is_pf;
        }

        private void ShowDiagnosis()
        {
        }

        private void btn_diagnosis_Click(object sender, EventArgs e)
        {
            TextBox tbx1 = this.tbx_diagnosis1_anicom_ipet;
            TextBox tbx2 = this.tbx_diagnosis2_anicom_ipet;
            // TextBox is a reference type, so both locals refer to the same controls shown on this
            // form.
            DialogDiagnosisList dialog = new DialogDiagnosisList(true, ref tbx1, ref tbx2);
            // The list opens modally, owned by this form, and this handler waits until it closes.
            dialog.ShowDialog(this);
        }

        private void btn_diagnosis1_pf_Click(object sender, EventArgs e)
        {
            TextBox tbx = this.tbx_diagnosis1_pf;
            DialogDiagnosisList dialog = new DialogDiagnosisList(ref tbx);
            dialog.ShowDialog(this);
        }

        private void btn_diagnosis2_pf_Click(object sender, EventArgs e)
        {
            TextBox tbx = this.tbx_diagnosis2_pf;
            DialogDiagnosisList dialog = new DialogDiagnosisList(ref tbx);
            dialog.ShowDialog(this);
        }

        private void btn_ok_Click(object sender, EventArgs e)
        {
            // Setting DialogResult on a modal form closes it and returns OK to the caller of
            // ShowDialog.
            this.DialogResult = DialogResult.OK;
        }
    }
}
