/*
 * Modal picker built from a list of sheet names. It closes with OK or Cancel as its DialogResult,
 * through the two button Click handlers that the designer part wires up.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogSelectExcelSheet : Form
	{
		
		private List<string> m_sheetnames;
		
		public DialogSelectExcelSheet(List<string> sheetnames)
		{
			this.Load += DialogSelectExcelSheet_Load;
			
			this.InitializeComponent();
			
			// The caller's list is kept by reference, not copied.
			m_sheetnames = sheetnames;
		}
		
		
		private void btn_ok_Click(object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.OK;
			
			this.Close();
		}
		
		
		private void btn_cancel_Click(object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.Cancel;
			
			this.Close();
		}
	}
}
