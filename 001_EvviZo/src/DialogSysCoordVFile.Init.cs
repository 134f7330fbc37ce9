/*
 * Lets the user choose a shooting-date filter (one date, a range, or all) and a type (all, CT or
 * MR). Load shows m_DispDate, prefills the single date with it, and selects single date and all
 * types. The radio buttons enable only the inputs of the chosen mode. OK checks the dates, shows
 * red warnings and stays open on bad input; otherwise it stores the single date in m_TargetDate
 * and returns OK. Entering a date box hides its warning.
 */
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
			// Panel1
			//
			this.Panel1.Controls.Add(this.lbl_disp_date);
			this.Panel1.Location = new System.Drawing.Point(12, 8);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(396, 24);
			this.Panel1.TabIndex = 0;
			//
			// lbl_disp_date
			//
			this.lbl_disp_date.Location = new System.Drawing.Point(0, 4);
			this.lbl_disp_date.Name = "lbl_disp_date";
			this.lbl_disp_date.Size = new System.Drawing.Size(396, 20);
			this.lbl_disp_date.TabIndex = 0;
			//
			// GroupBox1
			//
			this.GroupBox1.Controls.Add(this.rbtn_target_date);
			this.GroupBox1.Controls.Add(this.tbx_target_date);
			this.GroupBox1.Controls.Add(this.lbl_warn_target);
			this.GroupBox1.Controls.Add(this.rbtn_range);
			this.GroupBox1.Controls.Add(this.pnl_range);
			this.GroupBox1.Controls.Add(this.lbl_warn_range);
			this.GroupBox1.Controls.Add(this.rbtn_all);
			this.GroupBox1.Location = new System.Drawing.Point(12, 36);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(396, 132);
			this.GroupBox1.TabIndex = 1;
			this.GroupBox1.TabStop = false;
			this.GroupBox1.Text = "撮影日";
			//
			// rbtn_target_date
			//
			this.rbtn_target_date.Location = new System.Drawing.Point(12, 22);
			this.rbtn_target_date.Name = "rbtn_target_date";
			this.rbtn_target_date.Size = new System.Drawing.Size(72, 20);
			this.rbtn_target_date.TabIndex = 0;
			this.rbtn_target_date.Text = "指定日";
			this.rbtn_target_date.UseVisualStyleBackColor = true;
			//
			// tbx_target_date
			//
			this.tbx_target_date.Location = new System.Drawing.Point(90, 20);
			this.tbx_target_date.Name = "tbx_target_date";
			this.tbx_target_date.Size = new System.Drawing.Size(90, 23);
			this.tbx_target_date.TabIndex = 1;
			//
			// lbl_warn_target
			//
			this.lbl_warn_target.ForeColor = System.Drawing.Color.Red;
			this.lbl_warn_target.Location = new System.Drawing.Point(186, 23);
			this.lbl_warn_target.Name = "lbl_warn_target";
			this.lbl_warn_target.Size = new System.Drawing.Size(200, 20);
			this.lbl_warn_target.TabIndex = 2;
			//
			// rbtn_range
			//
			this.rbtn_range.Location = new System.Drawing.Point(12, 54);
			this.rbtn_range.Name = "rbtn_range";
			this.rbtn_range.Size = new System.Drawing.Size(72, 20);
			this.rbtn_range.TabIndex = 3;
			this.rbtn_range.Text = "期間";
			this.rbtn_range.UseVisualStyleBackColor = true;
			//
			// pnl_range
			//
			this.pnl_range.Controls.Add(this.tbx_range_begin);
			this.pnl_range.Controls.Add(this.btn_calendar_begin);
			this.pnl_range.Controls.Add(this.Label1);
			this.pnl_range.Controls.Add(this.tbx_range_end);
			this.pnl_range.Controls.Add(this.btn_calendar_end);
			this.pnl_range.Location = new System.Drawing.Point(90, 50);
			this.pnl_range.Name = "pnl_range";
			this.pnl_range.Size = new System.Drawing.Size(296, 28);
			this.pnl_range.TabIndex = 4;
			//
			// tbx_range_begin
			//
			this.tbx_range_begin.Location = new System.Drawing.Point(0, 2);
			this.tbx_range_begin.Name = "tbx_range_begin";
			this.tbx_range_begin.Size = new System.Drawing.Size(90, 23);
			this.tbx_range_begin.TabIndex = 0;
			//
			// btn_calendar_begin
			//
			this.btn_calendar_begin.Location = new System.Drawing.Point(92, 1);
			this.btn_calendar_begin.Name = "btn_calendar_begin";
			this.btn_calendar_begin.Size = new System.Drawing.Size(28, 25);
			this.btn_calendar_begin.TabIndex = 1;
			this.btn_calendar_begin.Text = "...";
			this.btn_calendar_begin.UseVisualStyleBackColor = true;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(124, 5);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(24, 20);
			this.Label1.TabIndex = 2;
			this.Label1.Text = "～";
			//
			// tbx_range_end
			//
			this.tbx_range_end.Location = new System.Drawing.Point(150, 2);
			this.tbx_range_end.Name = "tbx_range_end";
			this.tbx_range_end.Size = new System.Drawing.Size(90, 23);
			this.tbx_range_end.TabIndex = 3;
			//
			// btn_calendar_end
			//
			this.btn_calendar_end.Location = new System.Drawing.Point(242, 1);
			this.btn_calendar_end.Name = "btn_calendar_end";
			this.btn_calendar_end.Size = new System.Drawing.Size(28, 25);
			this.btn_calendar_end.TabIndex = 4;
			this.btn_calendar_end.Text = "...";
			this.btn_calendar_end.UseVisualStyleBackColor = true;
			//
			// lbl_warn_range
			//
			this.lbl_warn_range.ForeColor = System.Drawing.Color.Red;
			this.lbl_warn_range.Location = new System.Drawing.Point(90, 80);
			this.lbl_warn_range.Name = "lbl_warn_range";
			this.lbl_warn_range.Size = new System.Drawing.Size(296, 20);
			this.lbl_warn_range.TabIndex = 5;
			//
			// rbtn_all
			//
			this.rbtn_all.Location = new System.Drawing.Point(12, 104);
			this.rbtn_all.Name = "rbtn_all";
			this.rbtn_all.Size = new System.Drawing.Size(72, 20);
			this.rbtn_all.TabIndex = 6;
			this.rbtn_all.Text = "すべて";
			this.rbtn_all.UseVisualStyleBackColor = true;
			//
			// GroupBox2
			//
			this.GroupBox2.Controls.Add(this.rbtn_type_all);
			this.GroupBox2.Controls.Add(this.rbtn_type_CT);
			this.GroupBox2.Controls.Add(this.rbtn_type_MR);
			this.GroupBox2.Location = new System.Drawing.Point(12, 174);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Size = new System.Drawing.Size(396, 52);
			this.GroupBox2.TabIndex = 2;
			this.GroupBox2.TabStop = false;
			this.GroupBox2.Text = "種類";
			//
			// rbtn_type_all
			//
			this.rbtn_type_all.Location = new System.Drawing.Point(12, 22);
			this.rbtn_type_all.Name = "rbtn_type_all";
			this.rbtn_type_all.Size = new System.Drawing.Size(72, 20);
			this.rbtn_type_all.TabIndex = 0;
			this.rbtn_type_all.Text = "すべて";
			this.rbtn_type_all.UseVisualStyleBackColor = true;
			//
			// rbtn_type_CT
			//
			this.rbtn_type_CT.Location = new System.Drawing.Point(90, 22);
			this.rbtn_type_CT.Name = "rbtn_type_CT";
			this.rbtn_type_CT.Size = new System.Drawing.Size(72, 20);
			this.rbtn_type_CT.TabIndex = 1;
			this.rbtn_type_CT.Text = "CT";
			this.rbtn_type_CT.UseVisualStyleBackColor = true;
			//
			// rbtn_type_MR
			//
			this.rbtn_type_MR.Location = new System.Drawing.Point(168, 22);
			this.rbtn_type_MR.Name = "rbtn_type_MR";
			this.rbtn_type_MR.Size = new System.Drawing.Size(72, 20);
			this.rbtn_type_MR.TabIndex = 2;
			this.rbtn_type_MR.Text = "MR";
			this.rbtn_type_MR.UseVisualStyleBackColor = true;
			//
			// pnl_btns
			//
			this.pnl_btns.Controls.Add(this.btn_ok);
			this.pnl_btns.Controls.Add(this.btn_cancel);
			this.pnl_btns.Location = new System.Drawing.Point(12, 232);
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.Size = new System.Drawing.Size(396, 34);
			this.pnl_btns.TabIndex = 3;
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(214, 3);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 0;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(308, 3);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 1;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// DialogSysCoordVFile
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.ClientSize = new System.Drawing.Size(420, 276);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.GroupBox2);
			this.Controls.Add(this.pnl_btns);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogSysCoordVFile";
			this.Text = "システム連携 (Vファイル)";
			this.GroupBox1.ResumeLayout(false);
			this.GroupBox2.ResumeLayout(false);
			this.pnl_btns.ResumeLayout(false);
			this.pnl_range.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// OK: 選んだ期間の日付を確かめる（指定日が空、期間の日付が空か前後逆なら警告を出して閉じない）
		private void btn_ok_Click(object sender, EventArgs e)
		{
			lbl_warn_target.Visible = rbtn_target_date.Checked && !Information.IsDate(tbx_target_date.Text);
			// The || short-circuits, so ToDate runs only when both range texts parse; a begin
			// later than the end also warns.
			lbl_warn_range.Visible = rbtn_range.Checked && (!Information.IsDate(tbx_range_begin.Text) || !Information.IsDate(tbx_range_end.Text)
				|| Conversions.ToDate(tbx_range_begin.Text) > Conversions.ToDate(tbx_range_end.Text));
			if (lbl_warn_target.Visible || lbl_warn_range.Visible)
			{
				// Leaving without a DialogResult keeps the dialog open for correction.
				return;
			}
			// Only single-date mode writes m_TargetDate; otherwise it keeps the m_DispDate set in
			// Load.
			if (rbtn_target_date.Checked)
			{
				m_TargetDate = tbx_target_date.Text;
			}
			this.DialogResult = System.Windows.Forms.DialogResult.OK;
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
			// Called directly so the enabled boxes match the initial choice.
			rbtn_CheckedChanged();
		}

		// カレンダーで期間の日付を選ぶ
		private void btn_calendar_begin_Click(object sender, EventArgs e)
		{
			ShowCalendar(btn_calendar_begin, tbx_range_begin);
		}

		private void ShowCalendar(Button button, TextBox box)
		{
			// The calendar opens at the button's lower-left corner, in screen coordinates.
			new FormCalendar(button.PointToScreen(new System.Drawing.Point(0, button.Height)), ref box).ShowDialog(this);
		}

		private void tbx_date_Leave(object sender, EventArgs e)
		{
			tbx_target_date_Leave(sender, e);
		}

		// 直しに入った日付の警告を消す
		private void tbx_ControlMask_Enter(object sender, EventArgs e)
		{
			// Both range boxes share one warning, so any box other than the single date clears
			// lbl_warn_range.
			if (sender == tbx_target_date)
			{
				lbl_warn_target.Visible = false;
			}
			else
			{
				lbl_warn_range.Visible = false;
			}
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
			ShowCalendar(btn_calendar_end, tbx_range_end);
		}

		// Only the date boxes of the chosen period take input.
		private void rbtn_CheckedChanged()
		{
			// With "all" chosen, every date input is disabled.
			tbx_target_date.Enabled = rbtn_target_date.Checked;
			tbx_range_begin.Enabled = rbtn_range.Checked;
			tbx_range_end.Enabled = rbtn_range.Checked;
			btn_calendar_begin.Enabled = rbtn_range.Checked;
			btn_calendar_end.Enabled = rbtn_range.Checked;
		}
	}
}
