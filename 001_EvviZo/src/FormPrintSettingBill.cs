/*
 * Backs the designer controls of a small print-options dialog and handles its cancel button by
 * returning Cancel.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class FormPrintSettingBill
    {
        private Panel _pnl_spec;
        private CheckBox _cbx_copies;
        private Button _btn_next;
        private Button _btn_cancel;
        private CheckBox _cbx_feeburden;

        private static readonly string settingKey = "";

        public FormPrintSettingBill()
        {
            Load += FormPrintSettingBill_Load;
            InitializeComponent();
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            // Setting DialogResult closes a form shown with ShowDialog and hands this result to
            // the caller.
            DialogResult = DialogResult.Cancel;
        }
    }
}
