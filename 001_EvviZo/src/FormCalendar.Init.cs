/*
 * A borderless date-picker popup. On load it places itself at the given point, or above it when
 * m_ButtomUp is set, and starts the calendar on a date it picks in a fixed order. It shows the age
 * fields only when m_is_age is set. A one-shot timer hands focus to the calendar. Date changes
 * refresh the labels through ShowSelectedDay, and OK or a double-click goes through SelectDay.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class FormCalendar
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.PanelEx1 = new PanelEx();
			this.calendar = new Calender.Peaks_Calendar7();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.lbl_date = new System.Windows.Forms.Label();
			this.lbl_date_ja = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.tbx_age = new System.Windows.Forms.TextBox();
			this.lbl_age = new System.Windows.Forms.Label();
			this.btn_ok = new System.Windows.Forms.Button();
			this.btn_close = new System.Windows.Forms.Button();
			this.Timer1 = new System.Windows.Forms.Timer(this.components);
			this.PanelEx1.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// PanelEx1
			//
			this.PanelEx1.BackColor = System.Drawing.Color.White;
			this.PanelEx1.Controls.Add(this.calendar);
			this.PanelEx1.Controls.Add(this.Panel1);
			this.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.PanelEx1.Name = "PanelEx1";
			this.PanelEx1.TabIndex = 0;
			//
			// calendar
			//
			this.calendar.Location = new System.Drawing.Point(4, 4);
			this.calendar.Name = "calendar";
			this.calendar.Size = new System.Drawing.Size(220, 180);
			this.calendar.TabIndex = 0;
			//
			// Panel1: the picked date, the age (when asked for) and the buttons.
			//
			this.Panel1.Controls.Add(this.lbl_date);
			this.Panel1.Controls.Add(this.lbl_date_ja);
			this.Panel1.Controls.Add(this.Label1);
			this.Panel1.Controls.Add(this.tbx_age);
			this.Panel1.Controls.Add(this.lbl_age);
			this.Panel1.Controls.Add(this.btn_ok);
			this.Panel1.Controls.Add(this.btn_close);
			this.Panel1.Location = new System.Drawing.Point(228, 4);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(104, 180);
			this.Panel1.TabIndex = 1;
			//
			// lbl_date
			//
			this.lbl_date.Location = new System.Drawing.Point(2, 4);
			this.lbl_date.Name = "lbl_date";
			this.lbl_date.Size = new System.Drawing.Size(100, 20);
			this.lbl_date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			// lbl_date_ja
			//
			this.lbl_date_ja.Location = new System.Drawing.Point(2, 26);
			this.lbl_date_ja.Name = "lbl_date_ja";
			this.lbl_date_ja.Size = new System.Drawing.Size(100, 20);
			this.lbl_date_ja.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(2, 52);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 18);
			//
			// tbx_age
			//
			this.tbx_age.Location = new System.Drawing.Point(2, 72);
			this.tbx_age.Name = "tbx_age";
			this.tbx_age.ReadOnly = true;
			this.tbx_age.Size = new System.Drawing.Size(40, 20);
			this.tbx_age.TabStop = false;
			//
			// lbl_age
			//
			this.lbl_age.Location = new System.Drawing.Point(44, 72);
			this.lbl_age.Name = "lbl_age";
			this.lbl_age.Size = new System.Drawing.Size(58, 20);
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(2, 104);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(100, 32);
			this.btn_ok.TabIndex = 1;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_close
			//
			this.btn_close.Location = new System.Drawing.Point(2, 142);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new System.Drawing.Size(100, 32);
			this.btn_close.TabIndex = 2;
			this.btn_close.UseVisualStyleBackColor = true;
			//
			// Timer1
			//
			this.Timer1.Interval = 100;
			//
			// FormCalendar
			//
			this.AcceptButton = this.btn_ok;
			this.CancelButton = this.btn_close;
			this.ClientSize = FormCalendar.GetFromSize;
			this.Controls.Add(this.PanelEx1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
			this.Name = "FormCalendar";
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.PanelEx1.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.Panel1.PerformLayout();
			this.ResumeLayout(false);
		}

		private void FormCalendar_Load(object sender, EventArgs e)
		{
			// Shown at the given point; bottom-up pickers open above it.
			this.Location = m_ButtomUp ? new Point(m_startPos.X, m_startPos.Y - this.Height) : m_startPos;
			// The text box's date, else the given date, else today.
			DateTime day;
			if (tbx != null && DateTime.TryParse(tbx.Text, out day))
			{
				calendar.Day = day;
			}
			else if (filter_date != DateTime.MinValue)
			{
				calendar.Day = filter_date;
			}
			else
			{
				calendar.Day = DateTime.Today;
			}
			Label1.Visible = m_is_age;
			tbx_age.Visible = m_is_age;
			lbl_age.Visible = m_is_age;
			if (tbx != null)
			{
				HideCaret(tbx.Handle);
			}
			ShowSelectedDay();
			Timer1.Enabled = true;
		}

		private void Timer1_Tick(object sender, EventArgs e)
		{
			// Once the picker is on screen the calendar takes the keyboard.
			Timer1.Enabled = false;
			calendar.Focus();
		}

		private void calendar_DateChanged(object sender, EventArgs e)
		{
			ShowSelectedDay();
		}

		private void calendar_DateDoubleClick(object sender, EventArgs e)
		{
			SelectDay();
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			SelectDay();
		}

		// Shows the picked date and, for an age picker, the age in years and months at today.
		private void ShowSelectedDay()
		{
			lbl_date.Text = GetSelectedDay;
			lbl_date_ja.Text = calendar.Day.ToString("D");
			if (m_is_age)
			{
				// Whole months between the picked day and today, less one while today's day of
				// month is still before the picked one. For example, picked month 5 day 15 and
				// today four years later in month 3 day 10 gives 48 + 3 - 5 = 46, minus 1 = 45, so
				// 3 years 9 months. A future day gives a negative count, which is clamped to 0.
				int months = (DateTime.Today.Year - calendar.Day.Year) * 12 + DateTime.Today.Month - calendar.Day.Month;
				if (DateTime.Today.Day < calendar.Day.Day)
				{
					months -= 1;
				}
				m_age_year = Math.Max(months, 0) / 12;
				m_age_month = Math.Max(months, 0) % 12;
				tbx_age.Text = Conversions.ToString(m_age_year);
				lbl_age.Text = Conversions.ToString(m_age_month);
			}
		}

		// Writes the picked date into the text box and closes the picker.
		private void SelectDay()
		{
			if (tbx != null)
			{
				tbx.Text = GetSelectedDay;
			}
			is_select = true;
			// Unhooks the deactivate handler first so it does not also run while the form closes.
			this.Deactivate -= new EventHandler(FormCalendar_Deactivate);
			Close();
		}
	}
}
