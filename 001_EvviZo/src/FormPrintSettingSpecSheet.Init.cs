/*
 * Creates and positions every control of the spec sheet print setting dialog: buttons, option
 * checkboxes, next-visit fields, printer display labels, a timer and a time input.
 */
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing.Printing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using C1.Win.C1Input;

namespace EvviZo
{
	partial class FormPrintSettingSpecSheet
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pnl_spec = new Panel();
			this.btn_print = new Button();
			this.btn_cancel = new Button();
			this.gbx_comment = new GroupBox();
			this.cbbx_comment_title = new ComboBox();
			this.cbx_print_comment = new CheckBox();
			this.tbx_comment = new TextBox();
			this.cbx_print_dupe = new CheckBox();
			this.cbx_print_diagnosis = new CheckBox();
			this.cbbx_sheettype = new ComboBox();
			this.gbx_visit = new GroupBox();
			this.tbx_nextdate = new TextBox();
			this.cbx_print_nextdate = new CheckBox();
			this.Label4 = new Label();
			this.cbbx_nextdate_reason = new ComboBox();
			this.btn_nextvisit_calendar = new Button();
			this.rbtn_nextdate_input = new RadioButton();
			this.rbtn_nextdate_near = new RadioButton();
			this.pnl_nextdate_near = new Panel();
			this.lbl_nextdate_reason = new Label();
			this.Label1 = new Label();
			this.pnl_nextdate_input = new Panel();
			this.Label6 = new Label();
			this.pnl_nextdate = new Panel();
			this.cbx_add_rsrv = new CheckBox();
			this.lbl_nextdate = new Label();
			this.lbl_reprint_info = new Label();
			this.btn_prt_setting = new Button();
			this.gbx_prt_setting = new GroupBox();
			this.Label5 = new Label();
			this.Label3 = new Label();
			this.Label2 = new Label();
			this.lbl_land = new Label();
			this.lbl_paper_name = new Label();
			this.lbl_prt_name = new Label();
			this.gbx_msg = new GroupBox();
			this.lbl_msg = new Label();
			this.btn_preview = new Button();
			this.Panel1 = new Panel();
			this.btn_dummy = new Button();
			this.lbl_msg_prtset_load = new Label();
			this.Timer1 = new Timer(this.components);
			this.c1tbx_time = new C1TextBox();
			this.Label7 = new Label();
			this.lbl_next_time = new Label();
			this.gbx_multi = new GroupBox();
			this.rbtn_multi_print_separate = new RadioButton();
			this.rbtn_multi_print_merge = new RadioButton();
			this.Label8 = new Label();
			this.btn_save = new Button();
			this.cbbx_sheettype_disp = new ComboBox();
			this.btn_cashier_default = new Button();
			this.Label9 = new Label();
			this.cbx_print_attending = new CheckBox();
			this.SuspendLayout();
			//
			// pnl_spec
			//
			this.pnl_spec.Location = new Point(12, 12);
			this.pnl_spec.Name = "pnl_spec";
			this.pnl_spec.Size = new Size(200, 60);
			this.pnl_spec.TabIndex = 0;
			this.Controls.Add(this.pnl_spec);
			//
			// btn_print
			//
			this.btn_print.Location = new Point(220, 12);
			this.btn_print.Name = "btn_print";
			this.btn_print.Size = new Size(90, 28);
			this.btn_print.TabIndex = 1;
			this.btn_print.Text = "印刷";
			this.btn_print.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_print);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(318, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(90, 28);
			this.btn_cancel.TabIndex = 2;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cancel);
			//
			// gbx_comment
			//
			this.gbx_comment.Location = new Point(416, 12);
			this.gbx_comment.Name = "gbx_comment";
			this.gbx_comment.Size = new Size(200, 70);
			this.gbx_comment.TabIndex = 3;
			this.gbx_comment.Text = "コメント";
			this.Controls.Add(this.gbx_comment);
			//
			// cbbx_comment_title
			//
			this.cbbx_comment_title.Location = new Point(12, 90);
			this.cbbx_comment_title.Name = "cbbx_comment_title";
			this.cbbx_comment_title.Size = new Size(140, 22);
			this.cbbx_comment_title.TabIndex = 4;
			this.Controls.Add(this.cbbx_comment_title);
			//
			// cbx_print_comment
			//
			this.cbx_print_comment.Location = new Point(160, 90);
			this.cbx_print_comment.Name = "cbx_print_comment";
			this.cbx_print_comment.Size = new Size(150, 22);
			this.cbx_print_comment.TabIndex = 5;
			this.cbx_print_comment.Text = "コメントを印刷";
			this.cbx_print_comment.AutoSize = false;
			this.Controls.Add(this.cbx_print_comment);
			//
			// tbx_comment
			//
			this.tbx_comment.Location = new Point(318, 90);
			this.tbx_comment.Name = "tbx_comment";
			this.tbx_comment.Size = new Size(120, 22);
			this.tbx_comment.TabIndex = 6;
			this.Controls.Add(this.tbx_comment);
			//
			// cbx_print_dupe
			//
			this.cbx_print_dupe.Location = new Point(446, 90);
			this.cbx_print_dupe.Name = "cbx_print_dupe";
			this.cbx_print_dupe.Size = new Size(150, 22);
			this.cbx_print_dupe.TabIndex = 7;
			this.cbx_print_dupe.Text = "控えを印刷";
			this.cbx_print_dupe.AutoSize = false;
			this.Controls.Add(this.cbx_print_dupe);
			//
			// cbx_print_diagnosis
			//
			this.cbx_print_diagnosis.Location = new Point(12, 120);
			this.cbx_print_diagnosis.Name = "cbx_print_diagnosis";
			this.cbx_print_diagnosis.Size = new Size(150, 22);
			this.cbx_print_diagnosis.TabIndex = 8;
			this.cbx_print_diagnosis.Text = "診断名を印刷";
			this.cbx_print_diagnosis.AutoSize = false;
			this.Controls.Add(this.cbx_print_diagnosis);
			//
			// cbbx_sheettype
			//
			this.cbbx_sheettype.Location = new Point(170, 120);
			this.cbbx_sheettype.Name = "cbbx_sheettype";
			this.cbbx_sheettype.Size = new Size(140, 22);
			this.cbbx_sheettype.TabIndex = 9;
			this.Controls.Add(this.cbbx_sheettype);
			//
			// gbx_visit
			//
			this.gbx_visit.Location = new Point(318, 120);
			this.gbx_visit.Name = "gbx_visit";
			this.gbx_visit.Size = new Size(200, 70);
			this.gbx_visit.TabIndex = 10;
			this.gbx_visit.Text = "来院";
			this.Controls.Add(this.gbx_visit);
			//
			// tbx_nextdate
			//
			this.tbx_nextdate.Location = new Point(526, 120);
			this.tbx_nextdate.Name = "tbx_nextdate";
			this.tbx_nextdate.Size = new Size(120, 22);
			this.tbx_nextdate.TabIndex = 11;
			this.Controls.Add(this.tbx_nextdate);
			//
			// cbx_print_nextdate
			//
			this.cbx_print_nextdate.Location = new Point(12, 198);
			this.cbx_print_nextdate.Name = "cbx_print_nextdate";
			this.cbx_print_nextdate.Size = new Size(150, 22);
			this.cbx_print_nextdate.TabIndex = 12;
			this.cbx_print_nextdate.Text = "次回来院日を印刷";
			this.cbx_print_nextdate.AutoSize = false;
			this.Controls.Add(this.cbx_print_nextdate);
			//
			// Label4
			//
			this.Label4.Location = new Point(170, 198);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(120, 20);
			this.Label4.TabIndex = 13;
			this.Label4.Text = "";
			this.Label4.AutoSize = false;
			this.Controls.Add(this.Label4);
			//
			// cbbx_nextdate_reason
			//
			this.cbbx_nextdate_reason.Location = new Point(298, 198);
			this.cbbx_nextdate_reason.Name = "cbbx_nextdate_reason";
			this.cbbx_nextdate_reason.Size = new Size(140, 22);
			this.cbbx_nextdate_reason.TabIndex = 14;
			this.Controls.Add(this.cbbx_nextdate_reason);
			//
			// btn_nextvisit_calendar
			//
			this.btn_nextvisit_calendar.Location = new Point(446, 198);
			this.btn_nextvisit_calendar.Name = "btn_nextvisit_calendar";
			this.btn_nextvisit_calendar.Size = new Size(90, 28);
			this.btn_nextvisit_calendar.TabIndex = 15;
			this.btn_nextvisit_calendar.Text = "カレンダー";
			this.btn_nextvisit_calendar.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_nextvisit_calendar);
			//
			// rbtn_nextdate_input
			//
			this.rbtn_nextdate_input.Location = new Point(12, 234);
			this.rbtn_nextdate_input.Name = "rbtn_nextdate_input";
			this.rbtn_nextdate_input.Size = new Size(150, 22);
			this.rbtn_nextdate_input.TabIndex = 16;
			this.rbtn_nextdate_input.Text = "入力";
			this.rbtn_nextdate_input.AutoSize = false;
			this.Controls.Add(this.rbtn_nextdate_input);
			//
			// rbtn_nextdate_near
			//
			this.rbtn_nextdate_near.Location = new Point(170, 234);
			this.rbtn_nextdate_near.Name = "rbtn_nextdate_near";
			this.rbtn_nextdate_near.Size = new Size(150, 22);
			this.rbtn_nextdate_near.TabIndex = 17;
			this.rbtn_nextdate_near.Text = "直近";
			this.rbtn_nextdate_near.AutoSize = false;
			this.Controls.Add(this.rbtn_nextdate_near);
			//
			// pnl_nextdate_near
			//
			this.pnl_nextdate_near.Location = new Point(328, 234);
			this.pnl_nextdate_near.Name = "pnl_nextdate_near";
			this.pnl_nextdate_near.Size = new Size(200, 60);
			this.pnl_nextdate_near.TabIndex = 18;
			this.Controls.Add(this.pnl_nextdate_near);
			//
			// lbl_nextdate_reason
			//
			this.lbl_nextdate_reason.Location = new Point(536, 234);
			this.lbl_nextdate_reason.Name = "lbl_nextdate_reason";
			this.lbl_nextdate_reason.Size = new Size(120, 20);
			this.lbl_nextdate_reason.TabIndex = 19;
			this.lbl_nextdate_reason.Text = "次回来院理由";
			this.lbl_nextdate_reason.AutoSize = false;
			this.Controls.Add(this.lbl_nextdate_reason);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 302);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 20;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// pnl_nextdate_input
			//
			this.pnl_nextdate_input.Location = new Point(140, 302);
			this.pnl_nextdate_input.Name = "pnl_nextdate_input";
			this.pnl_nextdate_input.Size = new Size(200, 60);
			this.pnl_nextdate_input.TabIndex = 21;
			this.Controls.Add(this.pnl_nextdate_input);
			//
			// Label6
			//
			this.Label6.Location = new Point(348, 302);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(120, 20);
			this.Label6.TabIndex = 22;
			this.Label6.Text = "";
			this.Label6.AutoSize = false;
			this.Controls.Add(this.Label6);
			//
			// pnl_nextdate
			//
			this.pnl_nextdate.Location = new Point(12, 370);
			this.pnl_nextdate.Name = "pnl_nextdate";
			this.pnl_nextdate.Size = new Size(200, 60);
			this.pnl_nextdate.TabIndex = 23;
			this.Controls.Add(this.pnl_nextdate);
			//
			// cbx_add_rsrv
			//
			this.cbx_add_rsrv.Location = new Point(220, 370);
			this.cbx_add_rsrv.Name = "cbx_add_rsrv";
			this.cbx_add_rsrv.Size = new Size(150, 22);
			this.cbx_add_rsrv.TabIndex = 24;
			this.cbx_add_rsrv.Text = "予約追加";
			this.cbx_add_rsrv.AutoSize = false;
			this.Controls.Add(this.cbx_add_rsrv);
			//
			// lbl_nextdate
			//
			this.lbl_nextdate.Location = new Point(378, 370);
			this.lbl_nextdate.Name = "lbl_nextdate";
			this.lbl_nextdate.Size = new Size(120, 20);
			this.lbl_nextdate.TabIndex = 25;
			this.lbl_nextdate.Text = "次回来院日";
			this.lbl_nextdate.AutoSize = false;
			this.Controls.Add(this.lbl_nextdate);
			//
			// lbl_reprint_info
			//
			this.lbl_reprint_info.Location = new Point(506, 370);
			this.lbl_reprint_info.Name = "lbl_reprint_info";
			this.lbl_reprint_info.Size = new Size(120, 20);
			this.lbl_reprint_info.TabIndex = 26;
			this.lbl_reprint_info.Text = "再印刷";
			this.lbl_reprint_info.AutoSize = false;
			this.Controls.Add(this.lbl_reprint_info);
			//
			// btn_prt_setting
			//
			this.btn_prt_setting.Location = new Point(12, 438);
			this.btn_prt_setting.Name = "btn_prt_setting";
			this.btn_prt_setting.Size = new Size(90, 28);
			this.btn_prt_setting.TabIndex = 27;
			this.btn_prt_setting.Text = "プリンタの設定";
			this.btn_prt_setting.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_prt_setting);
			//
			// gbx_prt_setting
			//
			this.gbx_prt_setting.Location = new Point(110, 438);
			this.gbx_prt_setting.Name = "gbx_prt_setting";
			this.gbx_prt_setting.Size = new Size(200, 70);
			this.gbx_prt_setting.TabIndex = 28;
			this.gbx_prt_setting.Text = "プリンタの設定";
			this.Controls.Add(this.gbx_prt_setting);
			//
			// Label5
			//
			this.Label5.Location = new Point(318, 438);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(120, 20);
			this.Label5.TabIndex = 29;
			this.Label5.Text = "";
			this.Label5.AutoSize = false;
			this.Controls.Add(this.Label5);
			//
			// Label3
			//
			this.Label3.Location = new Point(446, 438);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 30;
			this.Label3.Text = "";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 516);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 31;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// lbl_land
			//
			this.lbl_land.Location = new Point(140, 516);
			this.lbl_land.Name = "lbl_land";
			this.lbl_land.Size = new Size(120, 20);
			this.lbl_land.TabIndex = 32;
			this.lbl_land.Text = "";
			this.lbl_land.AutoSize = false;
			this.Controls.Add(this.lbl_land);
			//
			// lbl_paper_name
			//
			this.lbl_paper_name.Location = new Point(268, 516);
			this.lbl_paper_name.Name = "lbl_paper_name";
			this.lbl_paper_name.Size = new Size(120, 20);
			this.lbl_paper_name.TabIndex = 33;
			this.lbl_paper_name.Text = "";
			this.lbl_paper_name.AutoSize = false;
			this.Controls.Add(this.lbl_paper_name);
			//
			// lbl_prt_name
			//
			this.lbl_prt_name.Location = new Point(396, 516);
			this.lbl_prt_name.Name = "lbl_prt_name";
			this.lbl_prt_name.Size = new Size(120, 20);
			this.lbl_prt_name.TabIndex = 34;
			this.lbl_prt_name.Text = "";
			this.lbl_prt_name.AutoSize = false;
			this.Controls.Add(this.lbl_prt_name);
			//
			// gbx_msg
			//
			this.gbx_msg.Location = new Point(12, 544);
			this.gbx_msg.Name = "gbx_msg";
			this.gbx_msg.Size = new Size(200, 70);
			this.gbx_msg.TabIndex = 35;
			this.gbx_msg.Text = "";
			this.Controls.Add(this.gbx_msg);
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new Point(220, 544);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new Size(120, 20);
			this.lbl_msg.TabIndex = 36;
			this.lbl_msg.Text = "";
			this.lbl_msg.AutoSize = false;
			this.Controls.Add(this.lbl_msg);
			//
			// btn_preview
			//
			this.btn_preview.Location = new Point(348, 544);
			this.btn_preview.Name = "btn_preview";
			this.btn_preview.Size = new Size(90, 28);
			this.btn_preview.TabIndex = 37;
			this.btn_preview.Text = "プレビュー";
			this.btn_preview.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_preview);
			//
			// Panel1
			//
			this.Panel1.Location = new Point(446, 544);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(200, 60);
			this.Panel1.TabIndex = 38;
			this.Controls.Add(this.Panel1);
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new Point(12, 622);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new Size(90, 28);
			this.btn_dummy.TabIndex = 39;
			this.btn_dummy.Text = "";
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_dummy);
			//
			// lbl_msg_prtset_load
			//
			this.lbl_msg_prtset_load.Location = new Point(110, 622);
			this.lbl_msg_prtset_load.Name = "lbl_msg_prtset_load";
			this.lbl_msg_prtset_load.Size = new Size(120, 20);
			this.lbl_msg_prtset_load.TabIndex = 40;
			this.lbl_msg_prtset_load.Text = "印刷設定を読み込んでいます";
			this.lbl_msg_prtset_load.AutoSize = false;
			this.Controls.Add(this.lbl_msg_prtset_load);
			//
			// c1tbx_time
			//
			this.c1tbx_time.Location = new Point(238, 622);
			this.c1tbx_time.Name = "c1tbx_time";
			this.c1tbx_time.Size = new Size(120, 22);
			this.c1tbx_time.TabIndex = 41;
			this.Controls.Add(this.c1tbx_time);
			//
			// Label7
			//
			this.Label7.Location = new Point(366, 622);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(120, 20);
			this.Label7.TabIndex = 42;
			this.Label7.Text = "";
			this.Label7.AutoSize = false;
			this.Controls.Add(this.Label7);
			//
			// lbl_next_time
			//
			this.lbl_next_time.Location = new Point(494, 622);
			this.lbl_next_time.Name = "lbl_next_time";
			this.lbl_next_time.Size = new Size(120, 20);
			this.lbl_next_time.TabIndex = 43;
			this.lbl_next_time.Text = "次回";
			this.lbl_next_time.AutoSize = false;
			this.Controls.Add(this.lbl_next_time);
			//
			// gbx_multi
			//
			this.gbx_multi.Location = new Point(12, 658);
			this.gbx_multi.Name = "gbx_multi";
			this.gbx_multi.Size = new Size(200, 70);
			this.gbx_multi.TabIndex = 44;
			this.gbx_multi.Text = "複数";
			this.Controls.Add(this.gbx_multi);
			//
			// rbtn_multi_print_separate
			//
			this.rbtn_multi_print_separate.Location = new Point(220, 658);
			this.rbtn_multi_print_separate.Name = "rbtn_multi_print_separate";
			this.rbtn_multi_print_separate.Size = new Size(150, 22);
			this.rbtn_multi_print_separate.TabIndex = 45;
			this.rbtn_multi_print_separate.Text = "別々に印刷";
			this.rbtn_multi_print_separate.AutoSize = false;
			this.Controls.Add(this.rbtn_multi_print_separate);
			//
			// rbtn_multi_print_merge
			//
			this.rbtn_multi_print_merge.Location = new Point(378, 658);
			this.rbtn_multi_print_merge.Name = "rbtn_multi_print_merge";
			this.rbtn_multi_print_merge.Size = new Size(150, 22);
			this.rbtn_multi_print_merge.TabIndex = 46;
			this.rbtn_multi_print_merge.Text = "まとめて印刷";
			this.rbtn_multi_print_merge.AutoSize = false;
			this.Controls.Add(this.rbtn_multi_print_merge);
			//
			// Label8
			//
			this.Label8.Location = new Point(536, 658);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(120, 20);
			this.Label8.TabIndex = 47;
			this.Label8.Text = "";
			this.Label8.AutoSize = false;
			this.Controls.Add(this.Label8);
			//
			// btn_save
			//
			this.btn_save.Location = new Point(12, 736);
			this.btn_save.Name = "btn_save";
			this.btn_save.Size = new Size(90, 28);
			this.btn_save.TabIndex = 48;
			this.btn_save.Text = "保存";
			this.btn_save.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_save);
			//
			// cbbx_sheettype_disp
			//
			this.cbbx_sheettype_disp.Location = new Point(110, 736);
			this.cbbx_sheettype_disp.Name = "cbbx_sheettype_disp";
			this.cbbx_sheettype_disp.Size = new Size(140, 22);
			this.cbbx_sheettype_disp.TabIndex = 49;
			this.Controls.Add(this.cbbx_sheettype_disp);
			//
			// btn_cashier_default
			//
			this.btn_cashier_default.Location = new Point(258, 736);
			this.btn_cashier_default.Name = "btn_cashier_default";
			this.btn_cashier_default.Size = new Size(90, 28);
			this.btn_cashier_default.TabIndex = 50;
			this.btn_cashier_default.Text = "既定のレジ";
			this.btn_cashier_default.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cashier_default);
			//
			// Label9
			//
			this.Label9.Location = new Point(356, 736);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(120, 20);
			this.Label9.TabIndex = 51;
			this.Label9.Text = "";
			this.Label9.AutoSize = false;
			this.Controls.Add(this.Label9);
			//
			// cbx_print_attending
			//
			this.cbx_print_attending.Location = new Point(484, 736);
			this.cbx_print_attending.Name = "cbx_print_attending";
			this.cbx_print_attending.Size = new Size(150, 22);
			this.cbx_print_attending.TabIndex = 52;
			this.cbx_print_attending.Text = "担当医を印刷";
			this.cbx_print_attending.AutoSize = false;
			this.Controls.Add(this.cbx_print_attending);
			//
			// FormPrintSettingSpecSheet
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(668, 776);
			this.Name = "FormPrintSettingSpecSheet";
			this.ResumeLayout(false);
		}
	}
}
