/*
 * Fills the panel's labels and check box from its properties, scales its labels and itself by
 * APPSIZE, and keeps Selected in step with the check box. A click on the strip flips cbx_select.
 * The box's CheckedChanged handler then stores the state in Selected and raises
 * CheckedChangedEvent, so ShowData also raises that event whenever it changes the box.
 */
using global::System;
using global::System.Windows.Forms;

namespace w
{
    internal partial class KarteKantenPanel : UserControl
    {
        /// <summary>
        /// Shows the karte's values; amounts as whole yen with thousands separators.
        /// </summary>
        private void ShowData()
        {
            lbl_karte_no.Text = KarteNo;
            lbl_pet_name.Text = FitPetName();
            lbl_consult_date_range.Text = ConsultDateRange;
            // #,0 keeps at least one digit and groups by the current culture, so 1234567 shows as
            // 1,234,567 and zero as 0.
            lbl_result1.Text = Result1.ToString("#,0");
            lbl_result2.Text = Result2.ToString("#,0");
            lbl_result3.Text = Result3.ToString("#,0");
            lbl_result4.Text = Result4.ToString("#,0");
            lbl_inspayment.Text = InsPayment.ToString("#,0");
            lbl_copayment.Text = CoPayment.ToString("#,0");
            lbl_total.Text = Total.ToString("#,0");
            cbx_select.Checked = Selected;
        }

        /// <summary>
        /// Enlarges every label of the panel by APPSIZE.
        /// </summary>
        private void ResizeControls()
        {
            foreach (Control control in pnl_spec_dta.Controls)
            {
                Label label = control as Label;
                if (label != null)
                {
                    // Math.Round rounds halves to even, so Left 10 at APPSIZE 1.25 gives 12.5,
                    // which becomes 12.
                    label.Left = (int)Math.Round((double)(label.Left * EvviZo.MDIParentStart.APPSIZE));
                    ScaleLabel(label);
                }
            }
            // Scales the current size, so a second call enlarges the panel again.
            Width = (int)Math.Round((double)(Width * EvviZo.MDIParentStart.APPSIZE));
            Height = (int)Math.Round((double)(Height * EvviZo.MDIParentStart.APPSIZE));
        }

        // A click anywhere on the selection strip toggles the check box.
        private void pnl_select_Click(object sender, EventArgs e)
        {
            cbx_select.Checked = !cbx_select.Checked;
        }

        private void cbx_select_CheckedChanged(object sender, EventArgs e)
        {
            Selected = cbx_select.Checked;
            // The sender passed on is the panel, not the check box.
            CheckedChangedEvent?.Invoke(this, e);
        }
    }
}
