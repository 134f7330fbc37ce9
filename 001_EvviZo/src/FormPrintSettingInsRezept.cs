/*
 * A dialog shown before printing. Next saves the copies setting, tells the MDI parent's child form
 * to show its print form, then closes. Cancel closes the dialog with a Cancel result.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data.SqlClient;
using System.Drawing.Printing;
using System.Windows.Forms;
namespace EvviZo
{
    public partial class FormPrintSettingInsRezept : System.Windows.Forms.Form
    {
        static FormPrintSettingInsRezept()
        {
            s_setting_name = (string)g.kk.ahao();
        }

        public FormPrintSettingInsRezept()
        {
            Load += new EventHandler(NP);
            InitializeComponent();
        }

        private void btn_next_Click(object sender, System.EventArgs e)
        {
            // The wait cursor covers the save and the print-form call. The dialog then closes
            // without resetting it.
            Cursor = System.Windows.Forms.Cursors.WaitCursor;
            SaveCopiesSetting();
            global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormInsRezept.ShowPrintForm();
            Close();
        }

        private void btn_cancel_Click(object sender, System.EventArgs e)
        {
            DialogResult = System.Windows.Forms.DialogResult.Cancel;
            Close();
        }
    }
}
