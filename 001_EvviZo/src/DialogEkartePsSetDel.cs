/*
 * Dialog that takes a DataTable from its caller, kept in m_dt_ps_set once InitializeComponent has
 * run; Cancel sets DialogResult.Cancel.
 */
using System;
using System.Data;
using System.Windows.Forms;

namespace EvviZo {
	public partial class DialogEkartePsSetDel {

		private DataTable m_dt_ps_set;

		public DialogEkartePsSetDel(DataTable dt_ps_set)
		{
			Load += DialogEkartePsSetDel_Load;
			m_dt_ps_set = null;
			InitializeComponent();
			m_dt_ps_set = dt_ps_set;
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.Cancel;
		}
	}
}
