/*
 * Builds the popup, each status button alone in a panel within a flow layout.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogVisitorStatusEdit
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.FlowLayoutPanel1 = new System.Windows.Forms.FlowLayoutPanel();
			this.pnl_status = new System.Windows.Forms.Panel();
			this.btn_wait = new System.Windows.Forms.Button();
			this.pnl_hosp = new System.Windows.Forms.Panel();
			this.btn_under_exam = new System.Windows.Forms.Button();
			this.pnl_account = new System.Windows.Forms.Panel();
			this.btn_end = new System.Windows.Forms.Button();
			this.btn_dummy = new System.Windows.Forms.Button();
			this.sender_btn = new System.Windows.Forms.Button();
			this.FlowLayoutPanel1.SuspendLayout();
			this.pnl_status.SuspendLayout();
			this.pnl_hosp.SuspendLayout();
			this.pnl_account.SuspendLayout();
			this.SuspendLayout();
			//
			// FlowLayoutPanel1
			//
			this.FlowLayoutPanel1.Controls.Add(this.pnl_status);
			this.FlowLayoutPanel1.Controls.Add(this.pnl_hosp);
			this.FlowLayoutPanel1.Controls.Add(this.pnl_account);
			this.FlowLayoutPanel1.Location = new System.Drawing.Point(8, 8);
			this.FlowLayoutPanel1.Name = "FlowLayoutPanel1";
			this.FlowLayoutPanel1.Size = new System.Drawing.Size(460, 166);
			//
			// pnl_status
			//
			this.pnl_status.Controls.Add(this.btn_wait);
			this.pnl_status.Location = new System.Drawing.Point(8, 8);
			this.pnl_status.Name = "pnl_status";
			this.pnl_status.Size = new System.Drawing.Size(444, 46);
			//
			// btn_wait
			//
			this.btn_wait.Location = new System.Drawing.Point(8, 8);
			this.btn_wait.Name = "btn_wait";
			this.btn_wait.Size = new System.Drawing.Size(100, 30);
			this.btn_wait.UseVisualStyleBackColor = true;
			this.btn_wait.Text = "待ち";
			//
			// pnl_hosp
			//
			this.pnl_hosp.Controls.Add(this.btn_under_exam);
			this.pnl_hosp.Location = new System.Drawing.Point(8, 60);
			this.pnl_hosp.Name = "pnl_hosp";
			this.pnl_hosp.Size = new System.Drawing.Size(444, 46);
			//
			// btn_under_exam
			//
			this.btn_under_exam.Location = new System.Drawing.Point(8, 8);
			this.btn_under_exam.Name = "btn_under_exam";
			this.btn_under_exam.Size = new System.Drawing.Size(100, 30);
			this.btn_under_exam.UseVisualStyleBackColor = true;
			this.btn_under_exam.Text = "診察中";
			//
			// pnl_account
			//
			this.pnl_account.Controls.Add(this.btn_end);
			this.pnl_account.Location = new System.Drawing.Point(8, 112);
			this.pnl_account.Name = "pnl_account";
			this.pnl_account.Size = new System.Drawing.Size(444, 46);
			//
			// btn_end
			//
			this.btn_end.Location = new System.Drawing.Point(8, 8);
			this.btn_end.Name = "btn_end";
			this.btn_end.Size = new System.Drawing.Size(100, 30);
			this.btn_end.UseVisualStyleBackColor = true;
			this.btn_end.Text = "診察終了";
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(474, 8);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(100, 30);
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.btn_dummy.Text = "";
			//
			// sender_btn
			//
			this.sender_btn.Location = new System.Drawing.Point(580, 8);
			this.sender_btn.Name = "sender_btn";
			this.sender_btn.Size = new System.Drawing.Size(100, 30);
			this.sender_btn.UseVisualStyleBackColor = true;
			this.sender_btn.Text = "";
			//
			// DialogVisitorStatusEdit
			//
			this.ClientSize = new System.Drawing.Size(960, 182);
			this.Controls.Add(this.FlowLayoutPanel1);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.sender_btn);
			this.Name = "DialogVisitorStatusEdit";
			this.Text = "";
			this.pnl_account.ResumeLayout(false);
			this.pnl_hosp.ResumeLayout(false);
			this.pnl_status.ResumeLayout(false);
			this.FlowLayoutPanel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
