/*
 * On load, mode chooses which of the copy, paste and error panels and which buttons show, and the
 * labels get the detail count, record fields and diagnoses. The checkbox enables the diagnosis
 * panel, and yes returns DialogResult.Yes and closes.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogSpecDetailCopyPaste
	{
		private void DialogSpecDetailCopyPaste_Load(object sender, EventArgs e)
		{
			pbx_icon1.Image = icon.ToBitmap();
			pbx_icon2.Image = icon.ToBitmap();
			pbx_icon3.Image = icon.ToBitmap();
			pnl_copy.Visible = mode == MODE_COPY;
			pnl_paste.Visible = mode == MODE_PASTE;
			// Any mode other than MODE_COPY or MODE_PASTE shows the error panel.
			pnl_error.Visible = mode != MODE_COPY && mode != MODE_PASTE;
			lbl_detail_count1.Text = detail_count.ToString();
			lbl_detail_count2.Text = detail_count.ToString();
			lbl_karte_no.Text = karte_no;
			lbl_custname.Text = custname;
			lbl_petname.Text = petname;
			// Only the first two diagnoses appear; a null or shorter array leaves those labels as
			// they are.
			if (diagnosises != null && diagnosises.Length > 0)
			{
				lbl_diagnosis1.Text = diagnosises[0];
			}
			if (diagnosises != null && diagnosises.Length > 1)
			{
				lbl_diagnosis2.Text = diagnosises[1];
			}
			lbl_diffmsg.Visible = !is_same_karte_no;
			lbl_msg2.Text = message;
			// Paste mode asks yes/no, while the other modes offer only OK, which returns
			// DialogResult.OK.
			btn_yes.Visible = mode == MODE_PASTE;
			btn_no.Visible = mode == MODE_PASTE;
			btn_ok.Visible = mode != MODE_PASTE;
			pnl_diagnosis.Enabled = cbx_paste_diagnosis.Checked;
		}

		// 「はい」ボタン
		private void btn_yes_Click(object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.Yes;
			this.Close();
		}

		private void cbx_paste_diagnosis_CheckedChanged(object sender, EventArgs e)
		{
			pnl_diagnosis.Enabled = cbx_paste_diagnosis.Checked;
		}
	}
}
