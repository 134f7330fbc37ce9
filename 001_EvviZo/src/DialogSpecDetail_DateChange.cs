/*
 * Dialog that holds an original date and lets the user type a new one. Focus starts in the
 * destination text box when the form is shown. Pressing Enter there moves to the next control, and
 * the today button draws its own date text.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogSpecDetail_DateChange : Form
	{

		private string m_consult_date_org;
		internal string m_consult_no;
		string m_consult_date_dest;

		internal DialogSpecDetail_DateChange(string consult_date_org)
		{
			m_consult_date_org = consult_date_org;
			
			// Both start empty rather than null.
			m_consult_date_dest = "";
			m_consult_no = "";
			
			// This call is required by the designer.
			this.InitializeComponent();
			
			Shown += DSpecDetailDateChange_Shown;
			Load += DSpecDetailDateChange_Load;
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
		}

		private void tbx_value_dest_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Marking Enter as handled keeps the carriage return out of the box, and the sent Tab
			// moves focus on.
			if (e.KeyChar == '\r') {
				e.Handled = true;
				System.Windows.Forms.SendKeys.Send(Constants.vbTab);
			}
		}

		private void DSpecDetailDateChange_Shown(object sender, EventArgs e)
		{
			// 値 Tbx にフォーカス移動
			tbx_consult_date_dest.Focus();
		}

		private void btn_today_Paint(object sender, PaintEventArgs e)
		{
			// Drawn in black at offset 2,1 over the button's normal painting, using the current
			// time formatted by Functions.GetShortDateWeekString.
			e.Graphics.DrawString(Functions.GetShortDateWeekString(System.DateTime.Now), ((Button)sender).Font, System.Drawing.Brushes.Black, 2f, 1f);
		}
	}
}
