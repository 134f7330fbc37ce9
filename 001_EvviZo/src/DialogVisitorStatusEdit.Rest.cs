namespace EvviZo
{
	public partial class DialogVisitorStatusEdit
	{
		/// <summary>
		/// The popup opens where the caller points; the button of the current status is hidden.
		/// </summary>
		private void DialogVisitorStatusEdit_Load(object sender, System.EventArgs e)
		{
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Location = start_pos;
			this.pnl_status.Visible = visitor_status != FormReceptionEpark.VisitorStatus.Waiting;
			this.pnl_hosp.Visible = visitor_status != FormReceptionEpark.VisitorStatus.UnderExam;
			this.pnl_account.Visible = visitor_status != FormReceptionEpark.VisitorStatus.EndExam;
		}
	}
}
