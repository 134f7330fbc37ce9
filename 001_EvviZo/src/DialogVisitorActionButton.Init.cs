/*
 * Stacks the visitor action button panels inside one flow layout panel.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogVisitorActionButton
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.btn_under_exam = new System.Windows.Forms.Button();
			this.btn_under_exam_viewonly = new System.Windows.Forms.Button();
			this.btn_skip = new System.Windows.Forms.Button();
			this.btn_hosp = new System.Windows.Forms.Button();
			this.btn_account = new System.Windows.Forms.Button();
			this.btn_edit_visitor_type = new System.Windows.Forms.Button();
			this.btn_chg_waiting = new System.Windows.Forms.Button();
			this.btn_end_exam = new System.Windows.Forms.Button();
			this.btn_out = new System.Windows.Forms.Button();
			this.btn_dummy = new System.Windows.Forms.Button();
			this.FlowLayoutPanel1 = new System.Windows.Forms.FlowLayoutPanel();
			this.pnl_consult = new System.Windows.Forms.Panel();
			this.pnl_status = new System.Windows.Forms.Panel();
			this.pnl_account = new System.Windows.Forms.Panel();
			this.pnl_edit = new System.Windows.Forms.Panel();
			this.pnl_consult_viewonly = new System.Windows.Forms.Panel();
			this.pnl_hosp = new System.Windows.Forms.Panel();
			this.pnl_out = new System.Windows.Forms.Panel();
			this.pnl_blank1 = new System.Windows.Forms.Panel();
			this.pnl_blank2 = new System.Windows.Forms.Panel();
			this.btn_edit_status = new System.Windows.Forms.Button();
			this.btn_edit_contents = new System.Windows.Forms.Button();
			this.pnl_end_exam_and_account = new System.Windows.Forms.Panel();
			this.btn_end_exam_and_account = new System.Windows.Forms.Button();
			this.sender_btn = new System.Windows.Forms.Button();
			this.FlowLayoutPanel1.SuspendLayout();
			this.pnl_consult.SuspendLayout();
			this.pnl_status.SuspendLayout();
			this.pnl_account.SuspendLayout();
			this.pnl_edit.SuspendLayout();
			this.pnl_consult_viewonly.SuspendLayout();
			this.pnl_hosp.SuspendLayout();
			this.pnl_out.SuspendLayout();
			this.pnl_blank1.SuspendLayout();
			this.pnl_blank2.SuspendLayout();
			this.pnl_end_exam_and_account.SuspendLayout();
			this.SuspendLayout();
			//
			// btn_under_exam
			//
			this.btn_under_exam.Location = new System.Drawing.Point(8, 8);
			this.btn_under_exam.Name = "btn_under_exam";
			this.btn_under_exam.Size = new System.Drawing.Size(100, 30);
			this.btn_under_exam.UseVisualStyleBackColor = true;
			this.btn_under_exam.Text = "診察開始";
			//
			// btn_under_exam_viewonly
			//
			this.btn_under_exam_viewonly.Location = new System.Drawing.Point(8, 8);
			this.btn_under_exam_viewonly.Name = "btn_under_exam_viewonly";
			this.btn_under_exam_viewonly.Size = new System.Drawing.Size(100, 30);
			this.btn_under_exam_viewonly.UseVisualStyleBackColor = true;
			this.btn_under_exam_viewonly.Text = "閲覧";
			//
			// btn_skip
			//
			this.btn_skip.Location = new System.Drawing.Point(8, 8);
			this.btn_skip.Name = "btn_skip";
			this.btn_skip.Size = new System.Drawing.Size(100, 30);
			this.btn_skip.UseVisualStyleBackColor = true;
			this.btn_skip.Text = "スキップ";
			//
			// btn_hosp
			//
			this.btn_hosp.Location = new System.Drawing.Point(8, 8);
			this.btn_hosp.Name = "btn_hosp";
			this.btn_hosp.Size = new System.Drawing.Size(100, 30);
			this.btn_hosp.UseVisualStyleBackColor = true;
			this.btn_hosp.Text = "入院";
			//
			// btn_account
			//
			this.btn_account.Location = new System.Drawing.Point(8, 8);
			this.btn_account.Name = "btn_account";
			this.btn_account.Size = new System.Drawing.Size(100, 30);
			this.btn_account.UseVisualStyleBackColor = true;
			this.btn_account.Text = "会計";
			//
			// btn_edit_visitor_type
			//
			this.btn_edit_visitor_type.Location = new System.Drawing.Point(8, 8);
			this.btn_edit_visitor_type.Name = "btn_edit_visitor_type";
			this.btn_edit_visitor_type.Size = new System.Drawing.Size(100, 30);
			this.btn_edit_visitor_type.UseVisualStyleBackColor = true;
			this.btn_edit_visitor_type.Text = "来院種別変更";
			//
			// btn_chg_waiting
			//
			this.btn_chg_waiting.Location = new System.Drawing.Point(114, 8);
			this.btn_chg_waiting.Name = "btn_chg_waiting";
			this.btn_chg_waiting.Size = new System.Drawing.Size(100, 30);
			this.btn_chg_waiting.UseVisualStyleBackColor = true;
			this.btn_chg_waiting.Text = "待ちに戻す";
			//
			// btn_end_exam
			//
			this.btn_end_exam.Location = new System.Drawing.Point(220, 8);
			this.btn_end_exam.Name = "btn_end_exam";
			this.btn_end_exam.Size = new System.Drawing.Size(100, 30);
			this.btn_end_exam.UseVisualStyleBackColor = true;
			this.btn_end_exam.Text = "診察終了";
			//
			// btn_out
			//
			this.btn_out.Location = new System.Drawing.Point(8, 8);
			this.btn_out.Name = "btn_out";
			this.btn_out.Size = new System.Drawing.Size(100, 30);
			this.btn_out.UseVisualStyleBackColor = true;
			this.btn_out.Text = "外出";
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(8, 8);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(100, 30);
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.btn_dummy.Text = "";
			//
			// FlowLayoutPanel1
			//
			this.FlowLayoutPanel1.Controls.Add(this.pnl_consult);
			this.FlowLayoutPanel1.Controls.Add(this.pnl_status);
			this.FlowLayoutPanel1.Controls.Add(this.pnl_account);
			this.FlowLayoutPanel1.Controls.Add(this.pnl_edit);
			this.FlowLayoutPanel1.Controls.Add(this.pnl_consult_viewonly);
			this.FlowLayoutPanel1.Controls.Add(this.pnl_hosp);
			this.FlowLayoutPanel1.Controls.Add(this.pnl_out);
			this.FlowLayoutPanel1.Controls.Add(this.pnl_blank1);
			this.FlowLayoutPanel1.Controls.Add(this.pnl_blank2);
			this.FlowLayoutPanel1.Controls.Add(this.pnl_end_exam_and_account);
			this.FlowLayoutPanel1.Location = new System.Drawing.Point(114, 8);
			this.FlowLayoutPanel1.Name = "FlowLayoutPanel1";
			this.FlowLayoutPanel1.Size = new System.Drawing.Size(460, 518);
			//
			// pnl_consult
			//
			this.pnl_consult.Controls.Add(this.btn_under_exam);
			this.pnl_consult.Location = new System.Drawing.Point(8, 8);
			this.pnl_consult.Name = "pnl_consult";
			this.pnl_consult.Size = new System.Drawing.Size(444, 46);
			//
			// pnl_status
			//
			this.pnl_status.Controls.Add(this.btn_skip);
			this.pnl_status.Controls.Add(this.btn_chg_waiting);
			this.pnl_status.Controls.Add(this.btn_end_exam);
			this.pnl_status.Controls.Add(this.btn_edit_status);
			this.pnl_status.Location = new System.Drawing.Point(8, 60);
			this.pnl_status.Name = "pnl_status";
			this.pnl_status.Size = new System.Drawing.Size(444, 46);
			//
			// pnl_account
			//
			this.pnl_account.Controls.Add(this.btn_account);
			this.pnl_account.Location = new System.Drawing.Point(8, 112);
			this.pnl_account.Name = "pnl_account";
			this.pnl_account.Size = new System.Drawing.Size(444, 46);
			//
			// pnl_edit
			//
			this.pnl_edit.Controls.Add(this.btn_edit_visitor_type);
			this.pnl_edit.Controls.Add(this.btn_edit_contents);
			this.pnl_edit.Location = new System.Drawing.Point(8, 164);
			this.pnl_edit.Name = "pnl_edit";
			this.pnl_edit.Size = new System.Drawing.Size(444, 46);
			//
			// pnl_consult_viewonly
			//
			this.pnl_consult_viewonly.Controls.Add(this.btn_under_exam_viewonly);
			this.pnl_consult_viewonly.Location = new System.Drawing.Point(8, 216);
			this.pnl_consult_viewonly.Name = "pnl_consult_viewonly";
			this.pnl_consult_viewonly.Size = new System.Drawing.Size(444, 46);
			//
			// pnl_hosp
			//
			this.pnl_hosp.Controls.Add(this.btn_hosp);
			this.pnl_hosp.Location = new System.Drawing.Point(8, 268);
			this.pnl_hosp.Name = "pnl_hosp";
			this.pnl_hosp.Size = new System.Drawing.Size(444, 46);
			//
			// pnl_out
			//
			this.pnl_out.Controls.Add(this.btn_out);
			this.pnl_out.Location = new System.Drawing.Point(8, 320);
			this.pnl_out.Name = "pnl_out";
			this.pnl_out.Size = new System.Drawing.Size(444, 46);
			//
			// pnl_blank1
			//
			this.pnl_blank1.Location = new System.Drawing.Point(8, 372);
			this.pnl_blank1.Name = "pnl_blank1";
			this.pnl_blank1.Size = new System.Drawing.Size(444, 40);
			//
			// pnl_blank2
			//
			this.pnl_blank2.Location = new System.Drawing.Point(8, 418);
			this.pnl_blank2.Name = "pnl_blank2";
			this.pnl_blank2.Size = new System.Drawing.Size(444, 40);
			//
			// btn_edit_status
			//
			this.btn_edit_status.Location = new System.Drawing.Point(326, 8);
			this.btn_edit_status.Name = "btn_edit_status";
			this.btn_edit_status.Size = new System.Drawing.Size(100, 30);
			this.btn_edit_status.UseVisualStyleBackColor = true;
			this.btn_edit_status.Text = "状態変更";
			//
			// btn_edit_contents
			//
			this.btn_edit_contents.Location = new System.Drawing.Point(114, 8);
			this.btn_edit_contents.Name = "btn_edit_contents";
			this.btn_edit_contents.Size = new System.Drawing.Size(100, 30);
			this.btn_edit_contents.UseVisualStyleBackColor = true;
			this.btn_edit_contents.Text = "内容変更";
			//
			// pnl_end_exam_and_account
			//
			this.pnl_end_exam_and_account.Controls.Add(this.btn_end_exam_and_account);
			this.pnl_end_exam_and_account.Location = new System.Drawing.Point(8, 464);
			this.pnl_end_exam_and_account.Name = "pnl_end_exam_and_account";
			this.pnl_end_exam_and_account.Size = new System.Drawing.Size(444, 46);
			//
			// btn_end_exam_and_account
			//
			this.btn_end_exam_and_account.Location = new System.Drawing.Point(8, 8);
			this.btn_end_exam_and_account.Name = "btn_end_exam_and_account";
			this.btn_end_exam_and_account.Size = new System.Drawing.Size(100, 30);
			this.btn_end_exam_and_account.UseVisualStyleBackColor = true;
			this.btn_end_exam_and_account.Text = "診察終了・会計";
			//
			// sender_btn
			//
			this.sender_btn.Location = new System.Drawing.Point(580, 8);
			this.sender_btn.Name = "sender_btn";
			this.sender_btn.Size = new System.Drawing.Size(100, 30);
			this.sender_btn.UseVisualStyleBackColor = true;
			this.sender_btn.Text = "";
			//
			// DialogVisitorActionButton
			//
			this.ClientSize = new System.Drawing.Size(960, 534);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.FlowLayoutPanel1);
			this.Controls.Add(this.sender_btn);
			this.Name = "DialogVisitorActionButton";
			this.Text = "";
			this.pnl_end_exam_and_account.ResumeLayout(false);
			this.pnl_blank2.ResumeLayout(false);
			this.pnl_blank1.ResumeLayout(false);
			this.pnl_out.ResumeLayout(false);
			this.pnl_hosp.ResumeLayout(false);
			this.pnl_consult_viewonly.ResumeLayout(false);
			this.pnl_edit.ResumeLayout(false);
			this.pnl_account.ResumeLayout(false);
			this.pnl_status.ResumeLayout(false);
			this.pnl_consult.ResumeLayout(false);
			this.FlowLayoutPanel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
