/*
 * Handles the dialog that changes a consult date. Load shows the original date and prefills the
 * box with it. Leaving the box rewrites any parseable date into one format. OK stores the box text
 * into m_consult_date_dest only when it parses as a date.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace EvviZo
{
	public partial class DialogSpecDetail_DateChange
	{
		private void DSpecDetailDateChange_Load(object sender, EventArgs e)
		{
			lbl_consult_date.Text = m_consult_date_org;
			tbx_consult_date_dest.Text = m_consult_date_org;
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			// On an unparseable entry the dialog stays open, focus returns to the box, and
			// m_consult_date_dest keeps its previous value.
			if (!Information.IsDate(tbx_consult_date_dest.Text))
			{
				tbx_consult_date_dest.Focus();
				return;
			}
			m_consult_date_dest = tbx_consult_date_dest.Text;
			DialogResult = DialogResult.OK;
		}

		// 本日
		private void btn_today_Click(object sender, EventArgs e)
		{
			tbx_consult_date_dest.Text = DateTime.Today.ToString((string)global::g.kk.ydn());
		}

		private void tbx_value_dest_Enter(object sender, EventArgs e)
		{
			tbx_consult_date_dest.SelectAll();
		}

		private void tbx_value_dest_Leave(object sender, EventArgs e)
		{
			if (Information.IsDate(tbx_consult_date_dest.Text))
			{
				// Uses the same format string as the today button, so typed and picked dates share
				// one layout.
				tbx_consult_date_dest.Text = DateAndTime.DateValue(tbx_consult_date_dest.Text).ToString((string)global::g.kk.ydn());
			}
		}

		private void btn_value_dest_calendar_Click(object sender, EventArgs e)
		{
			TextBox tbx = tbx_consult_date_dest;
			// Places the calendar just below the button's bottom-left corner, in screen
			// coordinates.
			FormCalendar frm = new FormCalendar(btn_consult_date_dest_calendar.PointToScreen(new System.Drawing.Point(0, btn_consult_date_dest_calendar.Height)), ref tbx);
			frm.ShowDialog(this);
		}
	}
}
