/*
 * Yes/no dialog holding a consult type, a today flag and a vaccine type name from the caller, plus
 * shared text read at construction; No returns DialogResult.No.
 */
using System;
using System.Windows.Forms;

namespace EvviZo {
	public partial class DialogEkartePvnt_CeritPrint {

		private string m_consult_type;
		private bool m_is_today;
		private string m_vac_type_name;
		private string m_shared_text;

		public DialogEkartePvnt_CeritPrint(string consult_type, bool is_today, string vac_type_name)
		{
			Load += DialogEkartePvnt_CeritPrint_Load;
			m_consult_type = "";
			m_is_today = false;
			m_vac_type_name = "";
			// Cast to string, so GetText must return a string or null.
			m_shared_text = (string)GlobalVariables.Shared.GetText();
			InitializeComponent();
			m_consult_type = consult_type;
			m_is_today = is_today;
			m_vac_type_name = vac_type_name;
		}

		private void btn_no_Click(object sender, EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.No;
		}
	}
}
