/*
 * Lets the user pick a day in a calendar dialog: Load pushes the scheduled and selected days into
 * pkscal, date changes copy a valid pick back to selected_day, and OK or a double-click sets is_ok
 * and closes.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using System;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormSelectConsultDay
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.btn_ok = new Button();
			this.btn_cancel = new Button();
			this.pkscal = new Calender.Peaks_Calendar7();
			this.PanelEx1 = new PanelEx();
			this.PanelEx1.SuspendLayout();
			this.SuspendLayout();
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(12, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 0;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(106, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 1;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// pkscal
			//
			this.pkscal.Location = new System.Drawing.Point(200, 12);
			this.pkscal.Name = "pkscal";
			this.pkscal.Size = new System.Drawing.Size(230, 180);
			this.pkscal.TabIndex = 2;
			//
			// PanelEx1
			//
			this.PanelEx1.Location = new System.Drawing.Point(436, 12);
			this.PanelEx1.Name = "PanelEx1";
			this.PanelEx1.Size = new System.Drawing.Size(200, 120);
			//
			// FormSelectConsultDay
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 204);
			this.Controls.Add(this.PanelEx1);
			this.Controls.Add(this.pkscal);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_ok);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "FormSelectConsultDay";
			this.PanelEx1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void pkscal_DateDoubleClick(object sender, EventArgs e)
		{
			// A double-click on a date has the same effect as pressing OK.
			btn_ok_Click(sender, e);
		}

		private void pkscal_DateChanged(object sender, EventArgs e)
		{
			// Only a value that reads as a date replaces selected_day, so an invalid pick keeps
			// the earlier day.
			if (Information.IsDate(pkscal.SelectedDay))
			{
				selected_day = Conversions.ToDate(pkscal.SelectedDay).ToString(PubFunctions.g_DatetimeFormatShort_strcYMD());
			}
		}

		private void FormSelectConsultDay_Load(object sender, EventArgs e)
		{
			if (scheduledday != null)
			{
				pkscal.ScheduledDay = scheduledday;
			}
			pkscal.SelectedDay = selected_day;
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			// is_ok is set before Close so the caller can read it once the dialog has closed.
			is_ok = true;
			Close();
		}
	}
}
