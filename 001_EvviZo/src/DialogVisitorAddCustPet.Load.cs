/*
 * Sets up the dialog in one of two modes chosen by GuardarHanndle: when true, the new-number and
 * name panels show; otherwise the existing-number panel shows. Load picks the panels, and Shown
 * then focuses the text box on the visible one.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogVisitorAddCustPet
    {
        /// <summary>
        /// 新規登録なら番号と飼主名の入力欄を、既存の飼主なら飼主番号の入力欄を出す。ペットは1〜5匹。
        /// </summary>
        private void DialogVisitorAddCustPet_Load(object sender, EventArgs e)
        {
            pnl_cust_no_new.Visible = GuardarHanndle;
            pnl_cust_no_input.Visible = !GuardarHanndle;
            pnl_custpet_name.Visible = GuardarHanndle;
            updown_pet_count.Minimum = 1;
            updown_pet_count.Maximum = 5;
            updown_pet_count.Value = 1;
            lbl_next_cust_no.Visible = false;
        }

        private void DialogVisitorAddCustPet_Shown(object sender, EventArgs e)
        {
            // Focus is set here rather than in Load because a control can take focus only once the
            // form is visible.
            if (GuardarHanndle)
            {
                tbx_customer_no.Focus();
            }
            else
            {
                tbx_cust_no_input.Focus();
            }
        }
    }
}
