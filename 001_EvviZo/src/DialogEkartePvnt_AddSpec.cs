/*
 * Yes/no dialog that copies eight caller values into fields after InitializeComponent, with a Load
 * handler attached and shared text already read; No answers DialogResult.No, and m_result_flag is
 * internal so the owner can read it after closing.
 */
using System;
using System.Windows.Forms;

namespace EvviZo {
	public partial class DialogEkartePvnt_AddSpec {

		private string m_consult_type;
		private string m_pet_name;
		private bool m_is_target_product;
		private int m_ryokin_no;
		private string m_pc_nickname_another_user;
		private string m_consult_date;
		private string m_vac_type_name;
		private bool m_fila_is_inject;
		/// <summary>
		/// Starts false on every construction; nothing in this partial sets it true.
		/// </summary>
		internal bool m_result_flag;
		private string m_shared_text;

		public DialogEkartePvnt_AddSpec(string consult_type, string pet_name, bool is_target_product, int ryokin_no, string pc_nickname_another_user, string consult_date, string vac_type_name, bool fila_is_inject)
		{
			Load += DialogEkartePvnt_AddSpec_Load;
			m_consult_type = "";
			m_pet_name = "";
			m_is_target_product = false;
			m_ryokin_no = -1;
			// Defaults to null, unlike the other string fields, which default to an empty string.
			m_pc_nickname_another_user = null;
			m_consult_date = "";
			m_vac_type_name = "";
			m_fila_is_inject = false;
			m_result_flag = false;
			// Read from the shared GlobalVariables object and cast to string before
			// InitializeComponent runs.
			m_shared_text = (string)GlobalVariables.Shared.GetText();
			InitializeComponent();
			m_consult_type = consult_type;
			m_pet_name = pet_name;
			m_is_target_product = is_target_product;
			m_ryokin_no = ryokin_no;
			m_pc_nickname_another_user = pc_nickname_another_user;
			m_consult_date = consult_date;
			m_vac_type_name = vac_type_name;
			m_fila_is_inject = fila_is_inject;
		}

		private void btn_no_Click(object sender, EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.No;
		}
	}
}
