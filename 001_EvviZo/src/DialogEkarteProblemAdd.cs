/*
 * Modal dialog that keeps the problem date given by the caller and reports the user's choice
 * through DialogResult, which closes the form when it is shown with ShowDialog.
 */
using System;
using System.Windows.Forms;

namespace EvviZo {
	public partial class DialogEkarteProblemAdd {

		private string m_problem_date;

		public DialogEkarteProblemAdd(string problem_date)
		{
			Load += DialogEkarteProblemAdd_Load;
			m_problem_date = "";
			InitializeComponent();
			// Stored after InitializeComponent, replacing the empty default.
			m_problem_date = problem_date;
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.OK;
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.Cancel;
		}
	}
}
