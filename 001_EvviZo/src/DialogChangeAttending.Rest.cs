/*
 * Fills the attending combo box from a staff query and preselects the current attending by name.
 * The query text is built from g.kk strings around w.ac.MST_STAFF. The yes button hands back the
 * chosen value in attending_no and the change-all check in is_change_all.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogChangeAttending
	{
		// =======================================================
		//   担当者一覧を表示し、今の担当者を選んでおく
		// =======================================================
		private void DialogChangeAttending_Load(object sender, EventArgs e)
		{
			this.lbl_karte_no.Text = this.karte_no;
			DataTable staff = new DataTable();
			try
			{
				// Any failure here is swallowed, which leaves staff with no columns, so the
				// binding below is skipped and the combo stays empty.
				using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.MST_STAFF + (string)global::g.kk.aamy(), global::w.ac.ConnectionString2))
				{
					adapter.Fill(staff);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			this.cbbx_attending.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			// Column 1 of the result is shown and column 0 is returned, so fewer than two columns
			// leaves the list unbound.
			if (staff.Columns.Count >= 2)
			{
				this.cbbx_attending.DisplayMember = staff.Columns[1].ColumnName;
				this.cbbx_attending.ValueMember = staff.Columns[0].ColumnName;
				this.cbbx_attending.DataSource = staff;
				// A null name is searched as "". When no item matches exactly, the selection stays
				// as the binding left it.
				int idx = this.cbbx_attending.FindStringExact(this.attending_name ?? "");
				if (idx >= 0)
				{
					this.cbbx_attending.SelectedIndex = idx;
				}
			}
		}

		// =======================================================
		//   はいクリックされたら選ばれた担当者を返す
		// =======================================================
		private void btn_yes_Click(object sender, EventArgs e)
		{
			// With nothing selected, attending_no keeps whatever value it had before the dialog.
			if (this.cbbx_attending.SelectedValue != null)
			{
				this.attending_no = Conversions.ToInteger(this.cbbx_attending.SelectedValue);
			}
			this.is_change_all = this.cbx_change_all.Checked;
			this.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.Close();
		}
	}
}
