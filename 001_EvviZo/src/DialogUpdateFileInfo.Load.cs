using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogUpdateFileInfo
	{
		// The installed and the offered version, and up to four lines of the change list.
		private void DialogUpdateFileInfo_Load(object sender, EventArgs e)
		{
			lbl_ver.Text = _cur_version + " → " + _new_version;
			Label[] lines = new Label[] { lbl_line1, lbl_line2, lbl_line3, lbl_line4 };
			for (int i = 0; i < lines.Length; i++)
			{
				lines[i].Text = (_update_chg_ls != null && i < _update_chg_ls.Count) ? _update_chg_ls[i] : "";
			}
		}

		private void DialogUpdateFileInfo_Shown(object sender, EventArgs e)
		{
			btn_ok.Focus();
		}
	}
}
