/*
 * Creates the date-change dialog's buttons, date box and labels at fixed positions.
 */
using System.Drawing;
using System.Windows.Forms;
using System;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;

namespace EvviZo
{
	partial class DialogSpecDetail_DateChange
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this._Panel1 = new System.Windows.Forms.Panel();
			this.btn_ok = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_today = new System.Windows.Forms.Button();
			this.tbx_consult_date_dest = new System.Windows.Forms.TextBox();
			this.btn_consult_date_dest_calendar = new System.Windows.Forms.Button();
			this._Label21 = new System.Windows.Forms.Label();
			this._lbl_consult_date = new System.Windows.Forms.Label();
			this._Label3 = new System.Windows.Forms.Label();
			this._Label1 = new System.Windows.Forms.Label();
			this._btn_dummy = new System.Windows.Forms.Button();
			this.SuspendLayout();
			//
			// Panel1
			//
			this._Panel1.Location = new Point(12, 12);
			this._Panel1.Name = "Panel1";
			this._Panel1.Size = new Size(200, 60);
			this._Panel1.TabIndex = 0;
			this.Controls.Add(this._Panel1);
			//
			// btn_ok
			//
			this._btn_ok.Location = new Point(220, 12);
			this._btn_ok.Name = "btn_ok";
			this._btn_ok.Size = new Size(90, 28);
			this._btn_ok.TabIndex = 1;
			this._btn_ok.Text = "OK";
			this._btn_ok.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_ok);
			//
			// btn_cancel
			//
			this._btn_cancel.Location = new Point(318, 12);
			this._btn_cancel.Name = "btn_cancel";
			this._btn_cancel.Size = new Size(90, 28);
			this._btn_cancel.TabIndex = 2;
			this._btn_cancel.Text = "キャンセル";
			this._btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_cancel);
			//
			// btn_today
			//
			this._btn_today.Location = new Point(416, 12);
			this._btn_today.Name = "btn_today";
			this._btn_today.Size = new Size(90, 28);
			this._btn_today.TabIndex = 3;
			this._btn_today.Text = "今日";
			this._btn_today.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_today);
			//
			// tbx_consult_date_dest
			//
			this._tbx_consult_date_dest.Location = new Point(514, 12);
			this._tbx_consult_date_dest.Name = "tbx_consult_date_dest";
			this._tbx_consult_date_dest.Size = new Size(120, 22);
			this._tbx_consult_date_dest.TabIndex = 4;
			this.Controls.Add(this._tbx_consult_date_dest);
			//
			// btn_consult_date_dest_calendar
			//
			this._btn_consult_date_dest_calendar.Location = new Point(12, 80);
			this._btn_consult_date_dest_calendar.Name = "btn_consult_date_dest_calendar";
			this._btn_consult_date_dest_calendar.Size = new Size(90, 28);
			this._btn_consult_date_dest_calendar.TabIndex = 5;
			this._btn_consult_date_dest_calendar.Text = "カレンダー";
			this._btn_consult_date_dest_calendar.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_consult_date_dest_calendar);
			//
			// Label21
			//
			this._Label21.Location = new Point(110, 80);
			this._Label21.Name = "Label21";
			this._Label21.Size = new Size(120, 20);
			this._Label21.TabIndex = 6;
			this._Label21.Text = "";
			this._Label21.AutoSize = false;
			this.Controls.Add(this._Label21);
			//
			// lbl_consult_date
			//
			this._lbl_consult_date.Location = new Point(238, 80);
			this._lbl_consult_date.Name = "lbl_consult_date";
			this._lbl_consult_date.Size = new Size(120, 20);
			this._lbl_consult_date.TabIndex = 7;
			this._lbl_consult_date.Text = "";
			this._lbl_consult_date.AutoSize = false;
			this.Controls.Add(this._lbl_consult_date);
			//
			// Label3
			//
			this._Label3.Location = new Point(366, 80);
			this._Label3.Name = "Label3";
			this._Label3.Size = new Size(120, 20);
			this._Label3.TabIndex = 8;
			this._Label3.Text = "";
			this._Label3.AutoSize = false;
			this.Controls.Add(this._Label3);
			//
			// Label1
			//
			this._Label1.Location = new Point(494, 80);
			this._Label1.Name = "Label1";
			this._Label1.Size = new Size(120, 20);
			this._Label1.TabIndex = 9;
			this._Label1.Text = "";
			this._Label1.AutoSize = false;
			this.Controls.Add(this._Label1);
			//
			// btn_dummy
			//
			this._btn_dummy.Location = new Point(12, 116);
			this._btn_dummy.Name = "btn_dummy";
			this._btn_dummy.Size = new Size(90, 28);
			this._btn_dummy.TabIndex = 10;
			this._btn_dummy.Text = "";
			this._btn_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_dummy);
			//
			// DialogSpecDetail_DateChange
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(646, 156);
			this.Name = "DialogSpecDetail_DateChange";
			this.ResumeLayout(false);
		}
	}
}
