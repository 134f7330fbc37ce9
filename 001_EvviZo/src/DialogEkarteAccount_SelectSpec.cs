/*
 * Records which action the user picked in returnCode, then closes so the caller can read it. The
 * new and add buttons report EditSpec or AddSpec only while the consult-history form of the MDI
 * start form returns true from sub_check_active_chart_num_in_error_status; otherwise they report
 * Cancel.
 */
namespace EvviZo
{
    using System;
    using System.Windows.Forms;

    public partial class DialogEkarteAccount_SelectSpec : System.Windows.Forms.Form
    {
        /// <summary>
        /// Holds Cancel, the enum's zero default, if the form closes without any button click.
        /// </summary>
        internal ResultCode returnCode;

        private void btn_new_Click(object sender, EventArgs e)
        {
            if (global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormConsultHistory.sub_check_active_chart_num_in_error_status() == true)
            {
                returnCode = ResultCode.EditSpec;
                this.Close();
            }
            else
            {
                returnCode = ResultCode.Cancel;
                this.Close();
            }
        }

        private void btn_add_Click(object sender, EventArgs e)
        {
            if (global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormConsultHistory.sub_check_active_chart_num_in_error_status() == true)
            {
                returnCode = ResultCode.AddSpec;
                this.Close();
            }
            else
            {
                returnCode = ResultCode.Cancel;
                this.Close();
            }
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            returnCode = ResultCode.Cancel;
            this.Close();
        }
    }
}
