/*
 * Stores a set number and name given to the constructor for use by the dialog; cancel ends it with
 * a Cancel result, and an Enter handler sends other keystrokes in place of Enter.
 */
using System;
using C1.Win.C1FlexGrid;
using System.Windows.Forms;

namespace EvviZo {
    public partial class DialogPsSetName {
        private int m_ps_set_no;
        internal string m_ps_set_name;

        public DialogPsSetName(int ps_set_no, string ps_set_name) {
            Load += DialogPsSetName_Load;
            m_ps_set_no = 1;
            m_ps_set_name = "";
            InitializeComponent();
            m_ps_set_no = ps_set_no;
            m_ps_set_name = ps_set_name;
        }

        private void btn_cancel_Click(object sender, EventArgs e) {
            DialogResult = DialogResult.Cancel;
        }

        private static void tbx_ps_set_name_KeyPress(object pSender, KeyPressEventArgs pEvent) {
            if (pEvent.KeyChar == (char)Keys.Enter) {
                // Marking the key handled keeps Enter itself from reaching the control, so only
                // the StringTable keystrokes arrive.
                pEvent.Handled = true;
                SendKeys.Send((string)StringTable.Instance.EnterReplacementKeys());
            }
        }
    }
}
