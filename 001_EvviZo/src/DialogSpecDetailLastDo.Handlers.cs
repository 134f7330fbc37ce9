/*
 * Fills the previous-visit dialog from its underscore fields on load and keeps the diagnosis
 * panel's enabled state tied to the checkbox; yes returns DialogResult.Yes and closes.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogSpecDetailLastDo
	{
		/// <summary>
		/// 前回の会計が見つかれば (sales_id が -1 でない) その内容を、無ければ「前回なし」の表示を出す
		/// </summary>
		private void DialogSpecDetailLastDo_Load(object sender, EventArgs e)
		{
			this.pbx_icon1.Image = this._icon.ToBitmap();
			this.pbx_icon2.Image = this._icon.ToBitmap();
			bool exists = this._sales_id != -1;
			this.pnl_do_last.Visible = exists;
			this.pnl_not_do_last.Visible = !exists;
			// With no earlier record (_sales_id is -1) the yes button is disabled, so it can't be
			// chosen.
			this.btn_yes.Enabled = exists;
			this.lbl_consultdate.Text = this._consultdate;
			this.lbl_karte_no.Text = this._karte_no;
			this.lbl_petname.Text = this._petname;
			this.lbl_detail_count.Text = this._detail_count.ToString();
			// At most two diagnoses show; a null or shorter array leaves those labels unchanged.
			if (this._diagnosises != null && this._diagnosises.Length > 0)
			{
				this.lbl_diagnosis1.Text = this._diagnosises[0];
			}
			if (this._diagnosises != null && this._diagnosises.Length > 1)
			{
				this.lbl_diagnosis2.Text = this._diagnosises[1];
			}
			this.pnl_diagnosis.Enabled = this.cbx_paste_diagnosis.Checked;
		}

		private void btn_yes_Click(object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.Yes;
			this.Close();
		}

		private void cbx_paste_diagnosis_CheckedChanged(object sender, EventArgs e)
		{
			this.pnl_diagnosis.Enabled = this.cbx_paste_diagnosis.Checked;
		}
	}
}
