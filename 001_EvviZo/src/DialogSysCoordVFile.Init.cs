using System.Collections.Generic;
using System.Data;
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Diagnostics;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogSysCoordVFile
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.GroupBox1 = new GroupBox();
			this.GroupBox2 = new GroupBox();
			this.pnl_btns = new Panel();
			this.btn_ok = new Button();
			this.btn_cancel = new Button();
			this.btn_calendar_begin = new Button();
			this.Label1 = new Label();
			this.tbx_range_end = new TextBox();
			this.tbx_range_begin = new TextBox();
			this.rbtn_range = new RadioButton();
			this.rbtn_target_date = new RadioButton();
			this.rbtn_all = new RadioButton();
			this.rbtn_type_MR = new RadioButton();
			this.rbtn_type_CT = new RadioButton();
			this.rbtn_type_all = new RadioButton();
			this.btn_calendar_end = new Button();
			this.tbx_target_date = new TextBox();
			this.pnl_range = new Panel();
			this.lbl_warn_range = new Label();
			this.lbl_warn_target = new Label();
			this.Panel1 = new Panel();
			this.lbl_disp_date = new Label();
			this.GroupBox1.SuspendLayout();
			this.GroupBox2.SuspendLayout();
			this.pnl_btns.SuspendLayout();
			this.pnl_range.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(12, 12);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(200, 120);
			this.GroupBox1.TabStop = false;
			//
			// GroupBox2
			//
			this.GroupBox2.Location = new System.Drawing.Point(218, 12);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Size = new System.Drawing.Size(200, 120);
			this.GroupBox2.TabStop = false;
			//
			// pnl_btns
			//
			this.pnl_btns.Location = new System.Drawing.Point(424, 12);
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.Size = new System.Drawing.Size(200, 120);
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(630, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 3;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(12, 138);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 4;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_calendar_begin
			//
			this.btn_calendar_begin.Location = new System.Drawing.Point(106, 138);
			this.btn_calendar_begin.Name = "btn_calendar_begin";
			this.btn_calendar_begin.Size = new System.Drawing.Size(88, 28);
			this.btn_calendar_begin.TabIndex = 5;
			this.btn_calendar_begin.UseVisualStyleBackColor = true;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(200, 138);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_range_end
			//
			this.tbx_range_end.Location = new System.Drawing.Point(6, 18);
			this.tbx_range_end.Name = "tbx_range_end";
			this.tbx_range_end.Size = new System.Drawing.Size(160, 23);
			this.tbx_range_end.TabIndex = 7;
			//
			// tbx_range_begin
			//
			this.tbx_range_begin.Location = new System.Drawing.Point(170, 18);
			this.tbx_range_begin.Name = "tbx_range_begin";
			this.tbx_range_begin.Size = new System.Drawing.Size(160, 23);
			this.tbx_range_begin.TabIndex = 8;
			//
			// rbtn_range
			//
			this.rbtn_range.Location = new System.Drawing.Point(6, 45);
			this.rbtn_range.Name = "rbtn_range";
			this.rbtn_range.Size = new System.Drawing.Size(120, 20);
			this.rbtn_range.TabIndex = 9;
			this.rbtn_range.UseVisualStyleBackColor = true;
			//
			// rbtn_target_date
			//
			this.rbtn_target_date.Location = new System.Drawing.Point(306, 138);
			this.rbtn_target_date.Name = "rbtn_target_date";
			this.rbtn_target_date.Size = new System.Drawing.Size(120, 20);
			this.rbtn_target_date.TabIndex = 10;
			this.rbtn_target_date.UseVisualStyleBackColor = true;
			//
			// rbtn_all
			//
			this.rbtn_all.Location = new System.Drawing.Point(432, 138);
			this.rbtn_all.Name = "rbtn_all";
			this.rbtn_all.Size = new System.Drawing.Size(120, 20);
			this.rbtn_all.TabIndex = 11;
			this.rbtn_all.UseVisualStyleBackColor = true;
			//
			// rbtn_type_MR
			//
			this.rbtn_type_MR.Location = new System.Drawing.Point(558, 138);
			this.rbtn_type_MR.Name = "rbtn_type_MR";
			this.rbtn_type_MR.Size = new System.Drawing.Size(120, 20);
			this.rbtn_type_MR.TabIndex = 12;
			this.rbtn_type_MR.UseVisualStyleBackColor = true;
			//
			// rbtn_type_CT
			//
			this.rbtn_type_CT.Location = new System.Drawing.Point(12, 172);
			this.rbtn_type_CT.Name = "rbtn_type_CT";
			this.rbtn_type_CT.Size = new System.Drawing.Size(120, 20);
			this.rbtn_type_CT.TabIndex = 13;
			this.rbtn_type_CT.UseVisualStyleBackColor = true;
			//
			// rbtn_type_all
			//
			this.rbtn_type_all.Location = new System.Drawing.Point(138, 172);
			this.rbtn_type_all.Name = "rbtn_type_all";
			this.rbtn_type_all.Size = new System.Drawing.Size(120, 20);
			this.rbtn_type_all.TabIndex = 14;
			this.rbtn_type_all.UseVisualStyleBackColor = true;
			//
			// btn_calendar_end
			//
			this.btn_calendar_end.Location = new System.Drawing.Point(264, 172);
			this.btn_calendar_end.Name = "btn_calendar_end";
			this.btn_calendar_end.Size = new System.Drawing.Size(88, 28);
			this.btn_calendar_end.TabIndex = 15;
			this.btn_calendar_end.UseVisualStyleBackColor = true;
			//
			// tbx_target_date
			//
			this.tbx_target_date.Location = new System.Drawing.Point(358, 172);
			this.tbx_target_date.Name = "tbx_target_date";
			this.tbx_target_date.Size = new System.Drawing.Size(160, 23);
			this.tbx_target_date.TabIndex = 16;
			//
			// pnl_range
			//
			this.pnl_range.Location = new System.Drawing.Point(12, 206);
			this.pnl_range.Name = "pnl_range";
			this.pnl_range.Size = new System.Drawing.Size(372, 71);
			//
			// lbl_warn_range
			//
			this.lbl_warn_range.Location = new System.Drawing.Point(390, 206);
			this.lbl_warn_range.Name = "lbl_warn_range";
			this.lbl_warn_range.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_warn_target
			//
			this.lbl_warn_target.Location = new System.Drawing.Point(496, 206);
			this.lbl_warn_target.Name = "lbl_warn_target";
			this.lbl_warn_target.Size = new System.Drawing.Size(100, 20);
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 283);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_disp_date
			//
			this.lbl_disp_date.Location = new System.Drawing.Point(218, 283);
			this.lbl_disp_date.Name = "lbl_disp_date";
			this.lbl_disp_date.Size = new System.Drawing.Size(100, 20);
			this.pnl_range.Controls.Add(this.tbx_range_end);
			this.pnl_range.Controls.Add(this.tbx_range_begin);
			this.pnl_range.Controls.Add(this.rbtn_range);
			//
			// DialogSysCoordVFile
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 415);
			this.Controls.Add(this.lbl_disp_date);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.lbl_warn_target);
			this.Controls.Add(this.lbl_warn_range);
			this.Controls.Add(this.pnl_range);
			this.Controls.Add(this.tbx_target_date);
			this.Controls.Add(this.btn_calendar_end);
			this.Controls.Add(this.rbtn_type_all);
			this.Controls.Add(this.rbtn_type_CT);
			this.Controls.Add(this.rbtn_type_MR);
			this.Controls.Add(this.rbtn_all);
			this.Controls.Add(this.rbtn_target_date);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.btn_calendar_begin);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.pnl_btns);
			this.Controls.Add(this.GroupBox2);
			this.Controls.Add(this.GroupBox1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogSysCoordVFile";
			this.GroupBox1.ResumeLayout(false);
			this.GroupBox2.ResumeLayout(false);
			this.pnl_btns.ResumeLayout(false);
			this.pnl_range.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
		}

		private void Form_Load(object sender, EventArgs e)
		{
			lbl_disp_date.Text = m_DispDate;
			Common_Control(tbx_target_date);
			Common_Control(tbx_range_begin);
			Common_Control(tbx_range_end);
			tbx_target_date.Text = m_DispDate;
			m_TargetDate = m_DispDate;
			rbtn_target_date.Checked = true;
			rbtn_type_all.Checked = true;
			lbl_warn_range.Visible = false;
			lbl_warn_target.Visible = false;
			rbtn_CheckedChanged();
		}

		private void btn_calendar_begin_Click(object sender, EventArgs e)
		{
		}

		private void tbx_date_Leave(object sender, EventArgs e)
		{
			tbx_target_date_Leave(sender, e);
		}

		private void tbx_ControlMask_Enter(object sender, EventArgs e)
		{
		}

		private void rbtn_range_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_CheckedChanged();
		}

		private void rbtn_target_date_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_CheckedChanged();
		}

		private void rbtn_all_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_CheckedChanged();
		}

		private void btn_calendar_end_Click(object sender, EventArgs e)
		{
		}

		// Only the date boxes of the chosen period take input.
		private void rbtn_CheckedChanged()
		{
			tbx_target_date.Enabled = rbtn_target_date.Checked;
			tbx_range_begin.Enabled = rbtn_range.Checked;
			tbx_range_end.Enabled = rbtn_range.Checked;
			btn_calendar_begin.Enabled = rbtn_range.Checked;
			btn_calendar_end.Enabled = rbtn_range.Checked;
		}
	}
}
