/*
 * Dialog built from a pet id and a DataRow from its caller; it moves the starting focus on Shown,
 * and Cancel closes it through DialogResult.
 */
using System;
using System.Data;
using System.Windows.Forms;

namespace EvviZo {
	public partial class DialogEkartePsCaution {

		private int m_pet_id;
		private DataRow m_row;

		public DialogEkartePsCaution(int pet_id, DataRow row)
		{
			Load += DialogEkartePsCaution_Load;
			Shown += DialogEkartePsCaution_Shown;
			// The -1 and null defaults stand only until the caller's values are copied in after
			// InitializeComponent.
			m_pet_id = -1;
			m_row = null;
			InitializeComponent();
			m_pet_id = pet_id;
			m_row = row;
		}

		private void DialogEkartePsCaution_Shown(object sender, EventArgs e)
		{
			// Shown runs after the form first appears, so focus starts on btn_dummy rather than
			// another control.
			btn_dummy.Focus();
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.Cancel;
		}
	}
}
