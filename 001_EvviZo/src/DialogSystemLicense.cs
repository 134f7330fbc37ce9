/*
 * Shows the licence state from CheckLicense(2) as text and the end date from
 * MDIParentStart.TerminateDate, read on each load; the close button or Esc closes it.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	// System licence (Home btn_syslic): shows the state the licence check answers and the licence end date.
	public partial class DialogSystemLicense : Form
	{
		private Label lbl_status;
		private Label lbl_terminate_date;
		private Button btn_close;

		public DialogSystemLicense()
		{
			Load += DialogSystemLicense_Load;
			InitializeComponent();
		}

		private void InitializeComponent()
		{
			lbl_status = new Label();
			lbl_terminate_date = new Label();
			btn_close = new Button();
			SuspendLayout();
			//
			// lbl_status
			//
			lbl_status.Location = new Point(16, 20);
			lbl_status.Name = "lbl_status";
			lbl_status.Size = new Size(360, 24);
			lbl_status.TabIndex = 0;
			//
			// lbl_terminate_date
			//
			lbl_terminate_date.Location = new Point(16, 52);
			lbl_terminate_date.Name = "lbl_terminate_date";
			lbl_terminate_date.Size = new Size(360, 24);
			lbl_terminate_date.TabIndex = 1;
			//
			// btn_close
			//
			btn_close.DialogResult = DialogResult.Cancel;
			btn_close.Location = new Point(276, 92);
			btn_close.Name = "btn_close";
			btn_close.Size = new Size(100, 30);
			btn_close.TabIndex = 2;
			btn_close.Text = "閉じる";
			btn_close.Click += btn_close_Click;
			//
			// DialogSystemLicense
			//
			AutoScaleDimensions = new SizeF(6f, 12f);
			AutoScaleMode = AutoScaleMode.Font;
			CancelButton = btn_close;
			ClientSize = new Size(392, 136);
			Controls.Add(lbl_status);
			Controls.Add(lbl_terminate_date);
			Controls.Add(btn_close);
			FormBorderStyle = FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			MinimizeBox = false;
			Name = "DialogSystemLicense";
			StartPosition = FormStartPosition.CenterParent;
			Text = "システムライセンス";
			ResumeLayout(false);
		}

		private void DialogSystemLicense_Load(object sender, EventArgs e)
		{
			switch (Peaks.Common64.License.CheckLicense(2))
			{
				case Peaks.Common64.License.ResultCode.OK_LICENSED:
					lbl_status.Text = "ライセンス登録済み";
					break;
				case Peaks.Common64.License.ResultCode.WARNING_GRACE_PERIOD:
					lbl_status.Text = "ライセンス猶予期間中";
					break;
				// Any result other than licensed or grace period shows the unregistered message.
				default:
					lbl_status.Text = "ライセンスが登録されていません";
					break;
			}
			lbl_terminate_date.Text = My.MyProject.Forms.MDIParentStart.TerminateDate;
		}

		private void btn_close_Click(object sender, EventArgs e)
		{
			Close();
		}
	}
}
