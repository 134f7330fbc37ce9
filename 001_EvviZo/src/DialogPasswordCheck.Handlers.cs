using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogPasswordCheck
    {
        private void DialogPasswordCheck_Load(object sender, EventArgs e)
        {
            // The warning panel shows only after a wrong entry.
            pnl_info.Visible = false;
            tbx_password.Text = "";
            tbx_password.Focus();
        }

        private void btn_ok_Click(object sender, EventArgs e)
        {
            if (CheckPassword(tbx_password.Text))
            {
                DialogResult = DialogResult.OK;
                Close();
            }
            else
            {
                pnl_info.Visible = true;
                tbx_password.SelectAll();
                tbx_password.Focus();
            }
        }

        private void tbx_password_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Enter confirms the entry like the OK button.
            if (e.KeyChar == (char)Keys.Enter)
            {
                e.Handled = true;
                btn_ok.PerformClick();
            }
        }

        private void tbx_password_KeyUp(object sender, KeyEventArgs e)
        {
            // Typing again hides the warning of the last wrong entry.
            if (e.KeyCode != Keys.Enter)
            {
                pnl_info.Visible = false;
            }
        }
    }
}
