namespace EvviZo
{
	public partial class DialogVisitorActionButton
	{
		/// <summary>
		/// The menu opens where the caller points and offers what the visitor's status allows:
		/// skip only when skip_ok, only OK/cancel-type entries when okcancelonly.
		/// </summary>
		private void DialogVisitorActionButton_Load(object sender, System.EventArgs e)
		{
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Location = startpos;
			bool waiting = visitor_status == FormReceptionEpark.VisitorStatus.Waiting || visitor_status == FormReceptionEpark.VisitorStatus.Skip;
			bool exam = visitor_status == FormReceptionEpark.VisitorStatus.UnderExam;
			bool ended = visitor_status == FormReceptionEpark.VisitorStatus.EndExam;
			this.pnl_consult.Visible = !okcancelonly && (waiting || exam || ended);
			this.pnl_consult_viewonly.Visible = !okcancelonly && ended;
			this.btn_skip.Visible = skip_ok && waiting;
			this.btn_chg_waiting.Visible = !waiting;
			this.pnl_end_exam_and_account.Visible = !okcancelonly && exam;
			this.btn_end_exam.Visible = exam;
			this.pnl_hosp.Visible = !okcancelonly;
			this.pnl_account.Visible = !okcancelonly && (exam || ended);
		}

		private void DialogVisitorActionButton_Shown(object sender, System.EventArgs e)
		{
			// Enter right after opening must not press a menu entry.
			this.btn_dummy.Focus();
		}
	}
}
