using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogCommon
	{
		// The customer, chart number and pet the message is about, the icon, and the buttons asked for
		// (Yes/No, or OK for the other button sets).
		private void DialogCommon_Load(object sender, EventArgs e)
		{
			lbl_custname.Text = m_custname;
			lbl_karte_no.Text = m_karte_no;
			lbl_petname.Text = m_petname;
			pbx_icon.Image = (m_icon == null) ? null : m_icon.ToBitmap();
			bool yesNo = m_buttons == MessageBoxButtons.YesNo || m_buttons == MessageBoxButtons.YesNoCancel;
			btn_yes.Visible = yesNo;
			btn_no.Visible = yesNo;
			btn_ok.Visible = !yesNo;
			if (yesNo)
			{
				AcceptButton = btn_yes;
				CancelButton = btn_no;
			}
			else
			{
				AcceptButton = btn_ok;
				CancelButton = btn_ok;
			}
		}
	}
}
