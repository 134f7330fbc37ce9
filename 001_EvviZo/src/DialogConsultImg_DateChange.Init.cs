/*
 * Lets the user choose a new day for a consult. Load puts the row's consult day into both the
 * label and the editable box. The Enter handler saves the text that Leave restores when an entry
 * is not a date. The calendar and today buttons fill the box. OK hands back the text and whether
 * it differs from the label.
 */
using System;
using System.Windows.Forms;
using System.Drawing;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogConsultImg_DateChange
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_ok = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.lbl_consult_date = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label21 = new System.Windows.Forms.Label();
			this.tbx_consult_date_dest = new System.Windows.Forms.TextBox();
			this.btn_consult_date_dest_calendar = new System.Windows.Forms.Button();
			this.btn_dummy = new System.Windows.Forms.Button();
			this.btn_today = new System.Windows.Forms.Button();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(218, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 1;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(312, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 2;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// lbl_consult_date
			//
			this.lbl_consult_date.Location = new System.Drawing.Point(406, 12);
			this.lbl_consult_date.Name = "lbl_consult_date";
			this.lbl_consult_date.Size = new System.Drawing.Size(100, 20);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(512, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(618, 12);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// Label21
			//
			this.Label21.Location = new System.Drawing.Point(12, 138);
			this.Label21.Name = "Label21";
			this.Label21.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_consult_date_dest
			//
			this.tbx_consult_date_dest.Location = new System.Drawing.Point(118, 138);
			this.tbx_consult_date_dest.Name = "tbx_consult_date_dest";
			this.tbx_consult_date_dest.Size = new System.Drawing.Size(160, 23);
			this.tbx_consult_date_dest.TabIndex = 7;
			//
			// btn_consult_date_dest_calendar
			//
			this.btn_consult_date_dest_calendar.Location = new System.Drawing.Point(284, 138);
			this.btn_consult_date_dest_calendar.Name = "btn_consult_date_dest_calendar";
			this.btn_consult_date_dest_calendar.Size = new System.Drawing.Size(88, 28);
			this.btn_consult_date_dest_calendar.TabIndex = 8;
			this.btn_consult_date_dest_calendar.UseVisualStyleBackColor = true;
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(378, 138);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(88, 28);
			this.btn_dummy.TabIndex = 9;
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			// btn_today
			//
			this.btn_today.Location = new System.Drawing.Point(472, 138);
			this.btn_today.Name = "btn_today";
			this.btn_today.Size = new System.Drawing.Size(88, 28);
			this.btn_today.TabIndex = 10;
			this.btn_today.Text = "今日";
			this.btn_today.UseVisualStyleBackColor = true;
			//
			// DialogConsultImg_DateChange
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 178);
			this.Controls.Add(this.btn_today);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.btn_consult_date_dest_calendar);
			this.Controls.Add(this.tbx_consult_date_dest);
			this.Controls.Add(this.Label21);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.lbl_consult_date);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogConsultImg_DateChange";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void tbx_consult_date_dest_Leave(object sender, EventArgs e)
		{
			// A date is written in the karte's form; what is not a date gives back the text held on entering.
			TextBox box = (TextBox)sender;
			// An emptied box is left empty rather than restored, so OK can hand back "".
			if (Operators.CompareString(box.Text, "", false) == 0)
			{
				return;
			}
			box.Text = Information.IsDate(box.Text) ? Conversions.ToDate(box.Text).ToString(Program.DATE_FORMATx) : _enter_text;
		}

		private void tbx_consult_date_dest_Enter(object sender, EventArgs e)
		{
			// The text is saved so that Leave can put it back after an invalid entry.
			_enter_text = ((TextBox)sender).Text;
			((TextBox)sender).SelectAll();
		}

		private void btn_consult_date_dest_calendar_Click(object sender, EventArgs e)
		{
			TextBox tbx = tbx_consult_date_dest;
			// The calendar opens just below the button's lower-left corner and is given the date
			// box by ref.
			new FormCalendar(btn_consult_date_dest_calendar.PointToScreen(new Point(0, btn_consult_date_dest_calendar.Height)), ref tbx).ShowDialog(this);
		}

		private void btn_today_Click(object sender, EventArgs e)
		{
			tbx_consult_date_dest.Text = DateAndTime.Today.ToString(Program.DATE_FORMATx);
		}

		// The new day is handed back in new_consult_date; is_changed tells that it differs from the
		// consult's own day.
		private void btn_ok_Click(object sender, EventArgs e)
		{
			new_consult_date = tbx_consult_date_dest.Text;
			// Both texts are in DATE_FORMATx when they come from Load, Leave or today, so an
			// unchanged day compares equal under this binary comparison.
			is_changed = Operators.CompareString(new_consult_date, lbl_consult_date.Text, false) != 0;
			// Setting DialogResult on a modal dialog closes it, so no Close call is needed.
			DialogResult = DialogResult.OK;
		}

		// The consult's day, and the same day to be changed.
		private void DialogConsultImg_DateChange_Load(object sender, EventArgs e)
		{
			string day = ConsultDay();
			lbl_consult_date.Text = day;
			tbx_consult_date_dest.Text = day;
		}

		private void DialogConsultImg_DateChange_Shown(object sender, EventArgs e)
		{
			tbx_consult_date_dest.Focus();
			tbx_consult_date_dest.SelectAll();
		}

		// The consult day of the row, in the karte's date form (the karte's rows name it as the
		// karte screen reads it).
		private string ConsultDay()
		{
			// A missing row or a missing column gives "", which leaves both the label and the box
			// blank.
			if (_row == null || !_row.Table.Columns.Contains((string)global::g.kk.ahbi()))
			{
				return "";
			}
			object day = _row[(string)global::g.kk.ahbi()];
			// A value that is not a date is shown as its raw string.
			return Information.IsDate(day) ? Conversions.ToDate(day).ToString(Program.DATE_FORMATx) : Conversions.ToString(day);
		}
	}
}
