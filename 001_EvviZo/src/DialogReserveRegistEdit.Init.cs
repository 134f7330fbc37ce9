/*
 * Creates the reservation dialog's controls at fixed positions and adds them to the form.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogReserveRegistEdit
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.lbl_date = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label11 = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.tbx_karte_no = new System.Windows.Forms.TextBox();
			this.Label2 = new System.Windows.Forms.Label();
			this.tbx_custname_family = new System.Windows.Forms.TextBox();
			this.tbx_custname_first = new System.Windows.Forms.TextBox();
			this.Label3 = new System.Windows.Forms.Label();
			this.tbx_petname = new System.Windows.Forms.TextBox();
			this.Label4 = new System.Windows.Forms.Label();
			this.tbx_reason_detail = new System.Windows.Forms.TextBox();
			this.C1TextBox_time = new C1.Win.C1Input.C1TextBox();
			this.Label7 = new System.Windows.Forms.Label();
			this.ImageList1 = new System.Windows.Forms.ImageList(this.components);
			this.btn_edit = new System.Windows.Forms.Button();
			this.btn_register = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.c1cbbx_lbl_color = new C1.Win.C1Input.C1ComboBox();
			this.btn_register_and_move = new System.Windows.Forms.Button();
			this.cbbx_reason_subject = new System.Windows.Forms.ComboBox();
			this.Label5 = new System.Windows.Forms.Label();
			this.btn_today = new System.Windows.Forms.Button();
			this.tbx_date = new System.Windows.Forms.TextBox();
			this.btn_date_calendar = new System.Windows.Forms.Button();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.btn_dummy = new System.Windows.Forms.Button();
			this.cbbx_time_hour = new System.Windows.Forms.ComboBox();
			this.lbl_warn_time = new System.Windows.Forms.Label();
			this.cbbx_time_minute = new System.Windows.Forms.ComboBox();
			this.Label8 = new System.Windows.Forms.Label();
			this.cbx_reminder = new System.Windows.Forms.CheckBox();
			this.pnl_reserve_time = new System.Windows.Forms.Panel();
			this.lbl_reminder_info = new System.Windows.Forms.Label();
			this.Panel2.SuspendLayout();
			this.pnl_reserve_time.SuspendLayout();
			this.SuspendLayout();
			//
			// lbl_date
			//
			this.lbl_date.Location = new System.Drawing.Point(8, 8);
			this.lbl_date.Name = "lbl_date";
			this.lbl_date.Size = new System.Drawing.Size(120, 20);
			this.lbl_date.Text = "";
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(134, 8);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(120, 20);
			this.Label1.Text = "";
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(260, 8);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(120, 20);
			this.Label11.Text = "";
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(386, 8);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(120, 20);
			this.Label6.Text = "";
			//
			// tbx_karte_no
			//
			this.tbx_karte_no.Location = new System.Drawing.Point(512, 8);
			this.tbx_karte_no.Name = "tbx_karte_no";
			this.tbx_karte_no.Size = new System.Drawing.Size(150, 23);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(668, 8);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(120, 20);
			this.Label2.Text = "";
			//
			// tbx_custname_family
			//
			this.tbx_custname_family.Location = new System.Drawing.Point(794, 8);
			this.tbx_custname_family.Name = "tbx_custname_family";
			this.tbx_custname_family.Size = new System.Drawing.Size(150, 23);
			//
			// tbx_custname_first
			//
			this.tbx_custname_first.Location = new System.Drawing.Point(8, 37);
			this.tbx_custname_first.Name = "tbx_custname_first";
			this.tbx_custname_first.Size = new System.Drawing.Size(150, 23);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(164, 37);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(120, 20);
			this.Label3.Text = "";
			//
			// tbx_petname
			//
			this.tbx_petname.Location = new System.Drawing.Point(290, 37);
			this.tbx_petname.Name = "tbx_petname";
			this.tbx_petname.Size = new System.Drawing.Size(150, 23);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(446, 37);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(120, 20);
			this.Label4.Text = "";
			//
			// tbx_reason_detail
			//
			this.tbx_reason_detail.Location = new System.Drawing.Point(572, 37);
			this.tbx_reason_detail.Name = "tbx_reason_detail";
			this.tbx_reason_detail.Size = new System.Drawing.Size(150, 23);
			//
			// C1TextBox_time
			//
			this.C1TextBox_time.Location = new System.Drawing.Point(728, 37);
			this.C1TextBox_time.Name = "C1TextBox_time";
			this.C1TextBox_time.Size = new System.Drawing.Size(150, 23);
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(8, 66);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(120, 20);
			this.Label7.Text = "";
			//
			// ImageList1
			//
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(134, 66);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(100, 30);
			this.btn_edit.UseVisualStyleBackColor = true;
			this.btn_edit.Text = "編集";
			//
			// btn_register
			//
			this.btn_register.Location = new System.Drawing.Point(240, 66);
			this.btn_register.Name = "btn_register";
			this.btn_register.Size = new System.Drawing.Size(100, 30);
			this.btn_register.UseVisualStyleBackColor = true;
			this.btn_register.Text = "登録";
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(346, 66);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(100, 30);
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.btn_cancel.Text = "キャンセル";
			//
			// c1cbbx_lbl_color
			//
			this.c1cbbx_lbl_color.Location = new System.Drawing.Point(452, 66);
			this.c1cbbx_lbl_color.Name = "c1cbbx_lbl_color";
			this.c1cbbx_lbl_color.Size = new System.Drawing.Size(150, 23);
			//
			// btn_register_and_move
			//
			this.btn_register_and_move.Location = new System.Drawing.Point(608, 66);
			this.btn_register_and_move.Name = "btn_register_and_move";
			this.btn_register_and_move.Size = new System.Drawing.Size(100, 30);
			this.btn_register_and_move.UseVisualStyleBackColor = true;
			this.btn_register_and_move.Text = "登録して移動";
			//
			// cbbx_reason_subject
			//
			this.cbbx_reason_subject.Location = new System.Drawing.Point(714, 66);
			this.cbbx_reason_subject.Name = "cbbx_reason_subject";
			this.cbbx_reason_subject.Size = new System.Drawing.Size(150, 23);
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(8, 102);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(120, 20);
			this.Label5.Text = "";
			//
			// btn_today
			//
			this.btn_today.Location = new System.Drawing.Point(134, 102);
			this.btn_today.Name = "btn_today";
			this.btn_today.Size = new System.Drawing.Size(100, 30);
			this.btn_today.UseVisualStyleBackColor = true;
			this.btn_today.Text = "今日";
			//
			// tbx_date
			//
			this.tbx_date.Location = new System.Drawing.Point(240, 102);
			this.tbx_date.Name = "tbx_date";
			this.tbx_date.Size = new System.Drawing.Size(150, 23);
			//
			// btn_date_calendar
			//
			this.btn_date_calendar.Location = new System.Drawing.Point(396, 102);
			this.btn_date_calendar.Name = "btn_date_calendar";
			this.btn_date_calendar.Size = new System.Drawing.Size(100, 30);
			this.btn_date_calendar.UseVisualStyleBackColor = true;
			this.btn_date_calendar.Text = "カレンダー";
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(8, 138);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(460, 40);
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(474, 138);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(100, 30);
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.btn_dummy.Text = "";
			//
			// cbbx_time_hour
			//
			this.cbbx_time_hour.Location = new System.Drawing.Point(580, 138);
			this.cbbx_time_hour.Name = "cbbx_time_hour";
			this.cbbx_time_hour.Size = new System.Drawing.Size(150, 23);
			//
			// lbl_warn_time
			//
			this.lbl_warn_time.Location = new System.Drawing.Point(736, 138);
			this.lbl_warn_time.Name = "lbl_warn_time";
			this.lbl_warn_time.Size = new System.Drawing.Size(120, 20);
			this.lbl_warn_time.Text = "";
			//
			// cbbx_time_minute
			//
			this.cbbx_time_minute.Location = new System.Drawing.Point(8, 184);
			this.cbbx_time_minute.Name = "cbbx_time_minute";
			this.cbbx_time_minute.Size = new System.Drawing.Size(150, 23);
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(164, 184);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(120, 20);
			this.Label8.Text = "";
			//
			// cbx_reminder
			//
			this.cbx_reminder.Location = new System.Drawing.Point(290, 184);
			this.cbx_reminder.Name = "cbx_reminder";
			this.cbx_reminder.Size = new System.Drawing.Size(140, 22);
			this.cbx_reminder.Text = "リマインダー";
			//
			// pnl_reserve_time
			//
			this.pnl_reserve_time.Location = new System.Drawing.Point(436, 184);
			this.pnl_reserve_time.Name = "pnl_reserve_time";
			this.pnl_reserve_time.Size = new System.Drawing.Size(460, 40);
			//
			// lbl_reminder_info
			//
			this.lbl_reminder_info.Location = new System.Drawing.Point(8, 230);
			this.lbl_reminder_info.Name = "lbl_reminder_info";
			this.lbl_reminder_info.Size = new System.Drawing.Size(120, 20);
			this.lbl_reminder_info.Text = "";
			//
			// DialogReserveRegistEdit
			//
			this.ClientSize = new System.Drawing.Size(960, 258);
			this.Controls.Add(this.lbl_date);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.tbx_karte_no);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.tbx_custname_family);
			this.Controls.Add(this.tbx_custname_first);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.tbx_petname);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.tbx_reason_detail);
			this.Controls.Add(this.C1TextBox_time);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.btn_register);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.c1cbbx_lbl_color);
			this.Controls.Add(this.btn_register_and_move);
			this.Controls.Add(this.cbbx_reason_subject);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.btn_today);
			this.Controls.Add(this.tbx_date);
			this.Controls.Add(this.btn_date_calendar);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.cbbx_time_hour);
			this.Controls.Add(this.lbl_warn_time);
			this.Controls.Add(this.cbbx_time_minute);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.cbx_reminder);
			this.Controls.Add(this.pnl_reserve_time);
			this.Controls.Add(this.lbl_reminder_info);
			this.Name = "DialogReserveRegistEdit";
			this.Text = "";
			this.pnl_reserve_time.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
