/*
 * Lets this PC's nickname be entered and saved. Load copies every stored nickname into _table and
 * puts the current one in the box. Each text change and the OK click check the name against that
 * table, and OK then runs SQL keyed by _mac_addr with the parameters @mac and @nick.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogPcNickNameAddEdit
	{
		// The nicknames already given, for the duplicate check.
		private void DialogPcNickNameAddEdit_Load(object sender, EventArgs e)
		{
			using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.TBL_PCNICKNAME, global::w.ac.ConnectionString1))
			{
				adapter.Fill(_table);
			}
			// _table is filled before the current name goes into the box, so any check the new
			// text triggers already sees the stored names.
			tbx_pc_nickname.Text = _pc_nickname;
		}

		// A name another PC already has, or no name, cannot be given.
		private bool IsNickNameUsable(string nickname)
		{
			// Input made only of spaces counts as no name, so "  " is refused.
			if (nickname.Trim() == "")
			{
				return false;
			}
			string column = "pc_nickname";
			// If the loaded table has no such column, nothing can clash, so any non-blank name is
			// accepted.
			if (!_table.Columns.Contains(column))
			{
				return true;
			}
			foreach (DataRow row in _table.Rows)
			{
				string used = Conversions.ToString(row[column]);
				// A match equal to _pc_nickname is the name being kept, not a clash. With
				// _pc_nickname "A", entering "A" passes, but "B" fails when another row holds "B".
				// The comparison is case-sensitive.
				if (used == nickname && used != _pc_nickname)
				{
					return false;
				}
			}
			return true;
		}

		private void tbx_pc_nickname_TextChanged(object sender, EventArgs e)
		{
			// The warning and the OK button are always opposite: an unusable name shows the
			// warning and disables OK.
			lbl_warn.Visible = !IsNickNameUsable(tbx_pc_nickname.Text);
			btn_ok.Enabled = !lbl_warn.Visible;
		}

		// Stores the nickname of this PC (the main window's statements, MDIParentStart.RegisterPcNickname).
		private void btn_ok_Click(object sender, EventArgs e)
		{
			string nickname = tbx_pc_nickname.Text.Trim();
			// The name is checked again after trimming, because the text event checks the
			// untrimmed text.
			if (!IsNickNameUsable(nickname))
			{
				lbl_warn.Visible = true;
				return;
			}
			using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
			{
				connection.Open();
				// Both parameters stay on the command when CommandText is replaced, so either
				// statement below can use them.
				SqlCommand command = connection.CreateCommand();
				command.Parameters.AddWithValue("@mac", _mac_addr);
				command.Parameters.AddWithValue("@nick", nickname);
				command.CommandText = (string)global::g.kk.yxz() + global::w.ac.TBL_PCNICKNAME + (string)global::g.kk.aboh() + "@mac" + (string)global::g.kk.aapp();
				// The first statement's scalar result picks the next statement: a value above zero
				// uses the first text, otherwise the second.
				if (Conversions.ToInteger(command.ExecuteScalar()) > 0)
				{
					command.CommandText = (string)global::g.kk.yyj() + global::w.ac.TBL_PCNICKNAME + (string)global::g.kk.advu() + "@nick" + (string)global::g.kk.advv() + "@mac" + (string)global::g.kk.aapp();
				}
				else
				{
					command.CommandText = (string)global::g.kk.yyl() + global::w.ac.TBL_PCNICKNAME + (string)global::g.kk.advw() + "@nick" + (string)global::g.kk.aapp()
						+ (string)global::g.kk.zej() + global::w.ac.TBL_PCNICKNAME + (string)global::g.kk.advx() + "@mac" + (string)global::g.kk.abre() + "@nick" + (string)global::g.kk.abrf();
				}
				command.ExecuteNonQuery();
			}
			// The field and DialogResult change only after the statement ran without throwing.
			// Setting DialogResult closes the form when it was shown with ShowDialog.
			_pc_nickname = nickname;
			DialogResult = DialogResult.OK;
		}
	}
}
