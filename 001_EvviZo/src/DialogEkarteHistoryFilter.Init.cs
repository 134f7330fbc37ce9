using System.Collections.Generic;
using System.Data;
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogEkarteHistoryFilter
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.btn_cancel = new Button();
			this.btn_ok = new Button();
			this.Label1 = new Label();
			this.cbx_all = new CheckBox();
			this.cbx_pvnt = new CheckBox();
			this.cbx_exam = new CheckBox();
			this.cbx_prescription = new CheckBox();
			this.cbx_treat = new CheckBox();
			this.cbx_memo = new CheckBox();
			this.cbx_med_rec = new CheckBox();
			this.cbx_soap = new CheckBox();
			this.btn_dummy = new Button();
			this.lbl_warn = new Label();
			this.anim_timer = new Timer(this.components);
			this.SuspendLayout();
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(12, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 0;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(106, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 1;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(200, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// cbx_all
			//
			this.cbx_all.Location = new System.Drawing.Point(306, 12);
			this.cbx_all.Name = "cbx_all";
			this.cbx_all.Size = new System.Drawing.Size(120, 20);
			this.cbx_all.TabIndex = 3;
			this.cbx_all.UseVisualStyleBackColor = true;
			//
			// cbx_pvnt
			//
			this.cbx_pvnt.Location = new System.Drawing.Point(432, 12);
			this.cbx_pvnt.Name = "cbx_pvnt";
			this.cbx_pvnt.Size = new System.Drawing.Size(120, 20);
			this.cbx_pvnt.TabIndex = 4;
			this.cbx_pvnt.UseVisualStyleBackColor = true;
			//
			// cbx_exam
			//
			this.cbx_exam.Location = new System.Drawing.Point(558, 12);
			this.cbx_exam.Name = "cbx_exam";
			this.cbx_exam.Size = new System.Drawing.Size(120, 20);
			this.cbx_exam.TabIndex = 5;
			this.cbx_exam.UseVisualStyleBackColor = true;
			//
			// cbx_prescription
			//
			this.cbx_prescription.Location = new System.Drawing.Point(12, 46);
			this.cbx_prescription.Name = "cbx_prescription";
			this.cbx_prescription.Size = new System.Drawing.Size(120, 20);
			this.cbx_prescription.TabIndex = 6;
			this.cbx_prescription.UseVisualStyleBackColor = true;
			//
			// cbx_treat
			//
			this.cbx_treat.Location = new System.Drawing.Point(138, 46);
			this.cbx_treat.Name = "cbx_treat";
			this.cbx_treat.Size = new System.Drawing.Size(120, 20);
			this.cbx_treat.TabIndex = 7;
			this.cbx_treat.UseVisualStyleBackColor = true;
			//
			// cbx_memo
			//
			this.cbx_memo.Location = new System.Drawing.Point(264, 46);
			this.cbx_memo.Name = "cbx_memo";
			this.cbx_memo.Size = new System.Drawing.Size(120, 20);
			this.cbx_memo.TabIndex = 8;
			this.cbx_memo.UseVisualStyleBackColor = true;
			//
			// cbx_med_rec
			//
			this.cbx_med_rec.Location = new System.Drawing.Point(390, 46);
			this.cbx_med_rec.Name = "cbx_med_rec";
			this.cbx_med_rec.Size = new System.Drawing.Size(120, 20);
			this.cbx_med_rec.TabIndex = 9;
			this.cbx_med_rec.UseVisualStyleBackColor = true;
			//
			// cbx_soap
			//
			this.cbx_soap.Location = new System.Drawing.Point(516, 46);
			this.cbx_soap.Name = "cbx_soap";
			this.cbx_soap.Size = new System.Drawing.Size(120, 20);
			this.cbx_soap.TabIndex = 10;
			this.cbx_soap.UseVisualStyleBackColor = true;
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(642, 46);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(88, 28);
			this.btn_dummy.TabIndex = 11;
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			// lbl_warn
			//
			this.lbl_warn.Location = new System.Drawing.Point(12, 80);
			this.lbl_warn.Name = "lbl_warn";
			this.lbl_warn.Size = new System.Drawing.Size(100, 20);
			//
			// DialogEkarteHistoryFilter
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 120);
			this.Controls.Add(this.lbl_warn);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.cbx_soap);
			this.Controls.Add(this.cbx_med_rec);
			this.Controls.Add(this.cbx_memo);
			this.Controls.Add(this.cbx_treat);
			this.Controls.Add(this.cbx_prescription);
			this.Controls.Add(this.cbx_exam);
			this.Controls.Add(this.cbx_pvnt);
			this.Controls.Add(this.cbx_all);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.btn_cancel);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteHistoryFilter";
			this.ResumeLayout(false);
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			CheckBox[] boxes = FilterBoxes();
			for (int i = 0; i < boxes.Length && disp_ary != null && i < disp_ary.Length; i++)
			{
				disp_ary[i] = boxes[i].Checked;
			}
			is_disp_all = cbx_all.Checked;
			DialogResult = DialogResult.OK;
			CloseDialog();
		}

		// The kinds of history entries, in the order of the caller's disp_ary.
		private CheckBox[] FilterBoxes()
		{
			return new CheckBox[] { cbx_soap, cbx_med_rec, cbx_memo, cbx_treat, cbx_prescription, cbx_exam, cbx_pvnt };
		}

		/// <summary>
		/// Opens at the caller's position with the current choice, then unfolds downwards.
		/// </summary>
		private void InitDisplay()
		{
			StartPosition = FormStartPosition.Manual;
			Location = start_pos;
			cbx_all.Checked = is_disp_all;
			CheckBox[] boxes = FilterBoxes();
			for (int i = 0; i < boxes.Length && disp_ary != null && i < disp_ary.Length; i++)
			{
				boxes[i].Checked = disp_ary[i];
			}
			anim_target_height = Height;
			anim_step = Math.Max(1, anim_target_height / 6);
			Height = anim_step;
			anim_timer.Interval = 15;
			anim_timer.Start();
		}
	}
}
