/*
 * Places the reservation dialog's calendar, grids, time, reason and label fields.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogReserveAddFromCust
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.calendar = new Calender.Peaks_Calendar7();
			this.c1fg_reserve = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.lbl_warn_time = new System.Windows.Forms.Label();
			this.c1cbbx_lbl_color = new C1.Win.C1Input.C1ComboBox();
			this.C1TextBox_time = new C1.Win.C1Input.C1TextBox();
			this.Label7 = new System.Windows.Forms.Label();
			this.Label11 = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.lbl_date = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.cbbx_reason_subject = new System.Windows.Forms.ComboBox();
			this.tbx_reason_detail = new System.Windows.Forms.TextBox();
			this.Label4 = new System.Windows.Forms.Label();
			this.lbl_custname_fam = new System.Windows.Forms.Label();
			this.lbl_petname = new System.Windows.Forms.Label();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_close = new System.Windows.Forms.Button();
			this.btn_regist = new System.Windows.Forms.Button();
			this.ImageList1 = new System.Windows.Forms.ImageList(this.components);
			this.pnl_calendar = new System.Windows.Forms.Panel();
			this.lbl_custname_fst = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.Panel3 = new System.Windows.Forms.Panel();
			this.C1DockingTab1 = new C1.Win.C1Command.C1DockingTab();
			this.C1DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			this.c1fg_reserve_by_pet = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.Panel4 = new System.Windows.Forms.Panel();
			this.lbl_p2_title = new System.Windows.Forms.Label();
			this.Label14 = new System.Windows.Forms.Label();
			this.cbx_p2_disp_old_data = new System.Windows.Forms.CheckBox();
			this.cbbx_time_minute = new System.Windows.Forms.ComboBox();
			this.cbbx_time_hour = new System.Windows.Forms.ComboBox();
			this.Label9 = new System.Windows.Forms.Label();
			this.Panel1.SuspendLayout();
			this.pnl_calendar.SuspendLayout();
			this.Panel3.SuspendLayout();
			this.C1DockingTab1.SuspendLayout();
			this.C1DockingTabPage1.SuspendLayout();
			this.C1DockingTabPage2.SuspendLayout();
			this.Panel4.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.c1fg_reserve).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.c1fg_reserve_by_pet).BeginInit();
			this.SuspendLayout();
			//
			// calendar
			//
			this.calendar.Location = new System.Drawing.Point(8, 8);
			this.calendar.Name = "calendar";
			this.calendar.Size = new System.Drawing.Size(240, 190);
			//
			// c1fg_reserve
			//
			this.c1fg_reserve.Location = new System.Drawing.Point(254, 8);
			this.c1fg_reserve.Name = "c1fg_reserve";
			this.c1fg_reserve.Size = new System.Drawing.Size(460, 200);
			//
			// lbl_warn_time
			//
			this.lbl_warn_time.Location = new System.Drawing.Point(720, 8);
			this.lbl_warn_time.Name = "lbl_warn_time";
			this.lbl_warn_time.Size = new System.Drawing.Size(120, 20);
			this.lbl_warn_time.Text = "時間を確認してください";
			//
			// c1cbbx_lbl_color
			//
			this.c1cbbx_lbl_color.Location = new System.Drawing.Point(8, 214);
			this.c1cbbx_lbl_color.Name = "c1cbbx_lbl_color";
			this.c1cbbx_lbl_color.Size = new System.Drawing.Size(150, 23);
			//
			// C1TextBox_time
			//
			this.C1TextBox_time.Location = new System.Drawing.Point(164, 214);
			this.C1TextBox_time.Name = "C1TextBox_time";
			this.C1TextBox_time.Size = new System.Drawing.Size(150, 23);
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(320, 214);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(120, 20);
			this.Label7.Text = "";
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(446, 214);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(120, 20);
			this.Label11.Text = "";
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(572, 214);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(120, 20);
			this.Label1.Text = "";
			//
			// lbl_date
			//
			this.lbl_date.Location = new System.Drawing.Point(698, 214);
			this.lbl_date.Name = "lbl_date";
			this.lbl_date.Size = new System.Drawing.Size(120, 20);
			this.lbl_date.Text = "";
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(824, 214);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(120, 20);
			this.Label3.Text = "";
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(8, 243);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(120, 20);
			this.Label2.Text = "";
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(134, 243);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(120, 20);
			this.Label5.Text = "";
			//
			// cbbx_reason_subject
			//
			this.cbbx_reason_subject.Location = new System.Drawing.Point(260, 243);
			this.cbbx_reason_subject.Name = "cbbx_reason_subject";
			this.cbbx_reason_subject.Size = new System.Drawing.Size(150, 23);
			//
			// tbx_reason_detail
			//
			this.tbx_reason_detail.Location = new System.Drawing.Point(416, 243);
			this.tbx_reason_detail.Name = "tbx_reason_detail";
			this.tbx_reason_detail.Size = new System.Drawing.Size(150, 23);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(572, 243);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(120, 20);
			this.Label4.Text = "";
			//
			// lbl_custname_fam
			//
			this.lbl_custname_fam.Location = new System.Drawing.Point(698, 243);
			this.lbl_custname_fam.Name = "lbl_custname_fam";
			this.lbl_custname_fam.Size = new System.Drawing.Size(120, 20);
			this.lbl_custname_fam.Text = "";
			//
			// lbl_petname
			//
			this.lbl_petname.Location = new System.Drawing.Point(824, 243);
			this.lbl_petname.Name = "lbl_petname";
			this.lbl_petname.Size = new System.Drawing.Size(120, 20);
			this.lbl_petname.Text = "";
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(8, 272);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(460, 40);
			//
			// btn_close
			//
			this.btn_close.Location = new System.Drawing.Point(474, 272);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new System.Drawing.Size(100, 30);
			this.btn_close.UseVisualStyleBackColor = true;
			this.btn_close.Text = "閉じる";
			//
			// btn_regist
			//
			this.btn_regist.Location = new System.Drawing.Point(580, 272);
			this.btn_regist.Name = "btn_regist";
			this.btn_regist.Size = new System.Drawing.Size(100, 30);
			this.btn_regist.UseVisualStyleBackColor = true;
			this.btn_regist.Text = "登録";
			//
			// ImageList1
			//
			//
			// pnl_calendar
			//
			this.pnl_calendar.Location = new System.Drawing.Point(8, 318);
			this.pnl_calendar.Name = "pnl_calendar";
			this.pnl_calendar.Size = new System.Drawing.Size(460, 40);
			//
			// lbl_custname_fst
			//
			this.lbl_custname_fst.Location = new System.Drawing.Point(474, 318);
			this.lbl_custname_fst.Name = "lbl_custname_fst";
			this.lbl_custname_fst.Size = new System.Drawing.Size(120, 20);
			this.lbl_custname_fst.Text = "";
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(600, 318);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(120, 20);
			this.Label6.Text = "";
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(726, 318);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(120, 20);
			this.Label8.Text = "";
			//
			// Panel3
			//
			this.Panel3.Location = new System.Drawing.Point(8, 364);
			this.Panel3.Name = "Panel3";
			this.Panel3.Size = new System.Drawing.Size(460, 40);
			//
			// C1DockingTab1
			//
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage1);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage2);
			this.C1DockingTab1.Location = new System.Drawing.Point(8, 410);
			this.C1DockingTab1.Name = "C1DockingTab1";
			this.C1DockingTab1.Size = new System.Drawing.Size(944, 68);
			//
			// C1DockingTabPage1
			//
			this.C1DockingTabPage1.Location = new System.Drawing.Point(1, 24);
			this.C1DockingTabPage1.Name = "C1DockingTabPage1";
			this.C1DockingTabPage1.Size = new System.Drawing.Size(942, 40);
			this.C1DockingTabPage1.Text = "";
			//
			// C1DockingTabPage2
			//
			this.C1DockingTabPage2.Location = new System.Drawing.Point(1, 24);
			this.C1DockingTabPage2.Name = "C1DockingTabPage2";
			this.C1DockingTabPage2.Size = new System.Drawing.Size(942, 40);
			this.C1DockingTabPage2.Text = "";
			//
			// c1fg_reserve_by_pet
			//
			this.c1fg_reserve_by_pet.Location = new System.Drawing.Point(8, 484);
			this.c1fg_reserve_by_pet.Name = "c1fg_reserve_by_pet";
			this.c1fg_reserve_by_pet.Size = new System.Drawing.Size(460, 200);
			//
			// Panel4
			//
			this.Panel4.Location = new System.Drawing.Point(474, 484);
			this.Panel4.Name = "Panel4";
			this.Panel4.Size = new System.Drawing.Size(460, 40);
			//
			// lbl_p2_title
			//
			this.lbl_p2_title.Location = new System.Drawing.Point(8, 690);
			this.lbl_p2_title.Name = "lbl_p2_title";
			this.lbl_p2_title.Size = new System.Drawing.Size(120, 20);
			this.lbl_p2_title.Text = "";
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(134, 690);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(120, 20);
			this.Label14.Text = "";
			//
			// cbx_p2_disp_old_data
			//
			this.cbx_p2_disp_old_data.Location = new System.Drawing.Point(260, 690);
			this.cbx_p2_disp_old_data.Name = "cbx_p2_disp_old_data";
			this.cbx_p2_disp_old_data.Size = new System.Drawing.Size(140, 22);
			this.cbx_p2_disp_old_data.Text = "過去のデータを表示";
			//
			// cbbx_time_minute
			//
			this.cbbx_time_minute.Location = new System.Drawing.Point(406, 690);
			this.cbbx_time_minute.Name = "cbbx_time_minute";
			this.cbbx_time_minute.Size = new System.Drawing.Size(150, 23);
			//
			// cbbx_time_hour
			//
			this.cbbx_time_hour.Location = new System.Drawing.Point(562, 690);
			this.cbbx_time_hour.Name = "cbbx_time_hour";
			this.cbbx_time_hour.Size = new System.Drawing.Size(150, 23);
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(718, 690);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(120, 20);
			this.Label9.Text = "";
			((System.ComponentModel.ISupportInitialize)this.c1fg_reserve).EndInit();
			((System.ComponentModel.ISupportInitialize)this.c1fg_reserve_by_pet).EndInit();
			//
			// DialogReserveAddFromCust
			//
			this.ClientSize = new System.Drawing.Size(960, 721);
			this.Controls.Add(this.calendar);
			this.Controls.Add(this.c1fg_reserve);
			this.Controls.Add(this.lbl_warn_time);
			this.Controls.Add(this.c1cbbx_lbl_color);
			this.Controls.Add(this.C1TextBox_time);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.lbl_date);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.cbbx_reason_subject);
			this.Controls.Add(this.tbx_reason_detail);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.lbl_custname_fam);
			this.Controls.Add(this.lbl_petname);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.btn_close);
			this.Controls.Add(this.btn_regist);
			this.Controls.Add(this.pnl_calendar);
			this.Controls.Add(this.lbl_custname_fst);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.Panel3);
			this.Controls.Add(this.C1DockingTab1);
			this.Controls.Add(this.c1fg_reserve_by_pet);
			this.Controls.Add(this.Panel4);
			this.Controls.Add(this.lbl_p2_title);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.cbx_p2_disp_old_data);
			this.Controls.Add(this.cbbx_time_minute);
			this.Controls.Add(this.cbbx_time_hour);
			this.Controls.Add(this.Label9);
			this.Name = "DialogReserveAddFromCust";
			this.Text = "";
			this.Panel4.ResumeLayout(false);
			this.C1DockingTabPage2.ResumeLayout(false);
			this.C1DockingTabPage1.ResumeLayout(false);
			this.C1DockingTab1.ResumeLayout(false);
			this.Panel3.ResumeLayout(false);
			this.pnl_calendar.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
