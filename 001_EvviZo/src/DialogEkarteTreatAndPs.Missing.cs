using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogEkarteTreatAndPs
	{
		// Members the other pieces of the class call; each names its callers. Those that throw
		// NotSupportedException refuse the call.

		// ReloadSpecDetail: a spec chosen in the spec lists: the chosen spec's details (m_dt4SpecData, by the spec's
		// id) in the simple detail list.
		private void ShowSpecDetail()
		{
			string key = (string)global::g.kk.yhl();
			int index = cbbx_specselect.SelectedIndex;
			DataRow[] rows = index < 0 || index >= m_dt4Data.Rows.Count ? new DataRow[0] : Array.FindAll(m_dt4SpecData.Select(), dr => Equals(dr[key], m_dt4Data.Rows[index][key]));
			UserCtrlEkarteAccount.ShowRows(c1fg_spec_detail_simple, rows, m_dt4SpecData);
		}

		// AddSpec, after a fee item or a set went to the account: the account pane's masters and lists read again,
		// as its LoadData says a caller may run it.
		private void RefreshAccount()
		{
			m_EkarteAccount.LoadData();
		}

		// AddSpecByCode, once the item was added: the consult's specs and their details read again (LoadSpecData),
		// listed by their sheet number (the column the account screen numbers its sheets by); the last is shown.
		private void RefreshSpecList()
		{
			m_dt4Data.Clear();
			m_dt4SpecData.Clear();
			LoadSpecData();
			cbbx_specselect.Items.Clear();
			foreach (DataRow dr in m_dt4Data.Rows)
			{
				cbbx_specselect.Items.Add(Conversions.ToString(dr[(string)global::g.kk.yhs()]));
			}
			cbbx_specselect.SelectedIndex = cbbx_specselect.Items.Count - 1;
			ShowSpecDetail();
		}
	}
}
