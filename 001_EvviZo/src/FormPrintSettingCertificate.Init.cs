/*
 * Lays out and runs the print settings dialog for five kinds of certificate, one per tab. Load
 * selects the tab given by prefAprinttype and sets the default radio buttons. It reads the printer
 * settings through GetRegistrySetting and fills the two comment boxes from SQL queries. Picking a
 * comment name copies a column from the DataTable row at the same index into the matching text
 * box. The print dialog button updates the printer fields and ShowPrinter refreshes their labels.
 * Next calls SavePrintSettings and prints, making two copies when the current tab's copy box is
 * checked, then closes with OK; the read-only properties expose the chosen settings afterwards.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class FormPrintSettingCertificate
	{
		/// <summary>
		/// Builds every control and nests it in its panel or group box, with layout suspended on
		/// each container until all are added. It also wires Timer1's tick to ShowProgress and the
		/// tab control's Selecting event to CancelTabSelecting. Radio buttons exclude each other
		/// only within their shared container, so each gbx_rep_*, gbx_pet_*, gbx_interval and
		/// gbx_ky_number is its own choice.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.btn_next = new Button();
			this.btn_cancel = new Button();
			this.TabControl1 = new TabControl();
			this.TabPage1 = new TabPage();
			this.TabPage2 = new TabPage();
			this.pnl_va = new Panel();
			this.TabPage3 = new TabPage();
			this.TabPage4 = new TabPage();
			this.TabPage5 = new TabPage();
			this.pnl_nk = new Panel();
			this.Panel2 = new Panel();
			this.pnl_fk = new Panel();
			this.cbbx_repname_va = new ComboBox();
			this.gbx_rep_va = new GroupBox();
			this.rbtn_attending_va = new RadioButton();
			this.rbtn_director_va = new RadioButton();
			this.cbx_license_no_ky = new CheckBox();
			this.cbx_injection_no_ky = new CheckBox();
			this.cbx_comment_fk = new CheckBox();
			this.cbx_comment_nk = new CheckBox();
			this.pnl_fi = new Panel();
			this.gbx_rep_fi = new GroupBox();
			this.rbtn_attending_fi = new RadioButton();
			this.rbtn_director_fi = new RadioButton();
			this.cbbx_repname_fi = new ComboBox();
			this.pnl_ky = new Panel();
			this.gbx_rep_ky = new GroupBox();
			this.rbtn_attending_ky = new RadioButton();
			this.rbtn_director_ky = new RadioButton();
			this.cbbx_repname_ky = new ComboBox();
			this.gbx_rep_nk = new GroupBox();
			this.rbtn_attending_nk = new RadioButton();
			this.rbtn_director_nk = new RadioButton();
			this.cbbx_repname_nk = new ComboBox();
			this.gbx_rep_fk = new GroupBox();
			this.rbtn_attending_fk = new RadioButton();
			this.rbtn_director_fk = new RadioButton();
			this.cbbx_repname_fk = new ComboBox();
			this.gbx_interval = new GroupBox();
			this.rbtn_1month = new RadioButton();
			this.rbtn_12month = new RadioButton();
			this.rbtn_6month = new RadioButton();
			this.pnl_comment_nk = new Panel();
			this.lbl_comment_nk = new Label();
			this.cbbx_comment_nk = new ComboBox();
			this.cbx_job_title_va = new CheckBox();
			this.cbx_job_title_fi = new CheckBox();
			this.cbx_job_title_ky = new CheckBox();
			this.cbx_job_title_fk = new CheckBox();
			this.cbx_job_title_nk = new CheckBox();
			this.pnl_ky_number = new Panel();
			this.tbx_ky_number = new TextBox();
			this.lbl_ky_number_cap = new Label();
			this.lbl_ky_number_msg = new Label();
			this.Label3 = new Label();
			this.cbbx_co_hc = new ComboBox();
			this.Label4 = new Label();
			this.gbx_pet_va = new GroupBox();
			this.rbtn_pet_age_va = new RadioButton();
			this.lbl_pet_va = new Label();
			this.cbx_pet_chan_va = new CheckBox();
			this.rbtn_pet_birth_va = new RadioButton();
			this.gbx_pet_fi = new GroupBox();
			this.rbtn_pet_age_fi = new RadioButton();
			this.lbl_pet_fi = new Label();
			this.cbx_pet_chan_fi = new CheckBox();
			this.rbtn_pet_birth_fi = new RadioButton();
			this.gbx_pet_fk = new GroupBox();
			this.rbtn_pet_age_fk = new RadioButton();
			this.lbl_pet_fk = new Label();
			this.cbx_pet_chan_fk = new CheckBox();
			this.rbtn_pet_birth_fk = new RadioButton();
			this.gbx_pet_nk = new GroupBox();
			this.rbtn_pet_age_nk = new RadioButton();
			this.lbl_pet_nk = new Label();
			this.cbx_pet_chan_nk = new CheckBox();
			this.rbtn_pet_birth_nk = new RadioButton();
			this.cbx_print_dupe_va = new CheckBox();
			this.cbx_print_dupe_fi = new CheckBox();
			this.cbx_print_dupe_fk = new CheckBox();
			this.cbx_print_dupe_nk = new CheckBox();
			this.pnl_comment_fk = new Panel();
			this.lbl_comment_fk = new Label();
			this.cbbx_comment_fk = new ComboBox();
			this.cbx_disp_owner = new CheckBox();
			this.gbx_owner = new GroupBox();
			this.Label12 = new Label();
			this.Label11 = new Label();
			this.Label10 = new Label();
			this.Label9 = new Label();
			this.Label8 = new Label();
			this.Label7 = new Label();
			this.Label6 = new Label();
			this.lbl_owner_tel = new Label();
			this.lbl_owner_addr = new Label();
			this.lbl_owner_name_kana = new Label();
			this.lbl_owner_name = new Label();
			this.Label5 = new Label();
			this.gbx_prt_setting = new GroupBox();
			this.lbl_land = new Label();
			this.btn_prt_setting = new Button();
			this.lbl_paper_name = new Label();
			this.lbl_prt_name = new Label();
			this.Label13 = new Label();
			this.Label14 = new Label();
			this.Label15 = new Label();
			this.lbl_msg_prtset_load = new Label();
			this.gbx_msg = new GroupBox();
			this.lbl_msg = new Label();
			this.pnl_print = new Panel();
			this.btn_preview = new Button();
			this.Timer1 = new Timer(this.components);
			this.Timer1.Tick += new System.EventHandler(this.ShowProgress);
			this.cbx_print_ky_clinic = new CheckBox();
			this.cbx_print_ky_deputy = new CheckBox();
			this.cbx_print_ky_cust = new CheckBox();
			this.pnl_ky_co_hc = new Panel();
			this.gbx_ky_number = new GroupBox();
			this.rbtn_ky_number_none = new RadioButton();
			this.rbtn_ky_number_inject = new RadioButton();
			this.rbtn_ky_number_serial = new RadioButton();
			this.btn_ky_print_deputy_setting = new Button();
			this.cbbx_ky_print_deputy_setting = new ComboBox();
			this.pnl_print_ky_deputy = new Panel();
			this.tbx_comment_va_abt = new TextBox();
			this.cbx_comment_va_abt = new CheckBox();
			this.pnl_comment_va_abt = new Panel();
			this.cbbx_comment_va_abt = new ComboBox();
			this.tbx_comment_nk = new TextBox();
			this.tbx_comment_fk = new TextBox();
			this.cbx_ky_print_another_format = new CheckBox();
			this.lbl_ky_print_another_format_msg = new Label();
			this.btn_ky_print_another_format = new Button();
			this.TabControl1.SuspendLayout();
			this.TabPage1.SuspendLayout();
			this.TabPage2.SuspendLayout();
			this.pnl_va.SuspendLayout();
			this.TabPage3.SuspendLayout();
			this.TabPage4.SuspendLayout();
			this.TabPage5.SuspendLayout();
			this.pnl_nk.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.pnl_fk.SuspendLayout();
			this.gbx_rep_va.SuspendLayout();
			this.pnl_fi.SuspendLayout();
			this.gbx_rep_fi.SuspendLayout();
			this.pnl_ky.SuspendLayout();
			this.gbx_rep_ky.SuspendLayout();
			this.gbx_rep_nk.SuspendLayout();
			this.gbx_rep_fk.SuspendLayout();
			this.gbx_interval.SuspendLayout();
			this.pnl_comment_nk.SuspendLayout();
			this.pnl_ky_number.SuspendLayout();
			this.gbx_pet_va.SuspendLayout();
			this.gbx_pet_fi.SuspendLayout();
			this.gbx_pet_fk.SuspendLayout();
			this.gbx_pet_nk.SuspendLayout();
			this.pnl_comment_fk.SuspendLayout();
			this.gbx_owner.SuspendLayout();
			this.gbx_prt_setting.SuspendLayout();
			this.gbx_msg.SuspendLayout();
			this.pnl_print.SuspendLayout();
			this.pnl_ky_co_hc.SuspendLayout();
			this.gbx_ky_number.SuspendLayout();
			this.pnl_print_ky_deputy.SuspendLayout();
			this.pnl_comment_va_abt.SuspendLayout();
			this.SuspendLayout();
			//
			// btn_next
			//
			this.btn_next.Location = new System.Drawing.Point(12, 12);
			this.btn_next.Name = "btn_next";
			this.btn_next.Size = new System.Drawing.Size(88, 28);
			this.btn_next.TabIndex = 0;
			this.btn_next.Text = "次へ";
			this.btn_next.UseVisualStyleBackColor = true;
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
			// TabControl1
			//
			this.TabControl1.Location = new System.Drawing.Point(12, 46);
			this.TabControl1.Name = "TabControl1";
			this.TabControl1.Selecting += new System.Windows.Forms.TabControlCancelEventHandler(this.CancelTabSelecting);
			this.TabControl1.Size = new System.Drawing.Size(780, 300);
			this.TabControl1.TabIndex = 2;
			//
			// TabPage1
			//
			this.TabPage1.Name = "TabPage1";
			this.TabPage1.Text = "ワクチン";
			//
			// TabPage2
			//
			this.TabPage2.Name = "TabPage2";
			this.TabPage2.Text = "フィラリア";
			//
			// pnl_va
			//
			this.pnl_va.Location = new System.Drawing.Point(12, 352);
			this.pnl_va.Name = "pnl_va";
			this.pnl_va.Size = new System.Drawing.Size(200, 120);
			//
			// TabPage3
			//
			this.TabPage3.Name = "TabPage3";
			this.TabPage3.Text = "狂犬病";
			//
			// TabPage4
			//
			this.TabPage4.Name = "TabPage4";
			this.TabPage4.Text = "フィラリア検査";
			//
			// TabPage5
			//
			this.TabPage5.Name = "TabPage5";
			this.TabPage5.Text = "猫の検査";
			//
			// pnl_nk
			//
			this.pnl_nk.Location = new System.Drawing.Point(218, 352);
			this.pnl_nk.Name = "pnl_nk";
			this.pnl_nk.Size = new System.Drawing.Size(200, 120);
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(424, 352);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_fk
			//
			this.pnl_fk.Location = new System.Drawing.Point(12, 478);
			this.pnl_fk.Name = "pnl_fk";
			this.pnl_fk.Size = new System.Drawing.Size(200, 120);
			//
			// cbbx_repname_va
			//
			this.cbbx_repname_va.Location = new System.Drawing.Point(218, 478);
			this.cbbx_repname_va.Name = "cbbx_repname_va";
			this.cbbx_repname_va.Size = new System.Drawing.Size(160, 23);
			this.cbbx_repname_va.TabIndex = 12;
			//
			// gbx_rep_va
			//
			this.gbx_rep_va.Location = new System.Drawing.Point(384, 478);
			this.gbx_rep_va.Name = "gbx_rep_va";
			this.gbx_rep_va.Size = new System.Drawing.Size(200, 120);
			this.gbx_rep_va.TabStop = false;
			//
			// rbtn_attending_va
			//
			this.rbtn_attending_va.Location = new System.Drawing.Point(6, 42);
			this.rbtn_attending_va.Name = "rbtn_attending_va";
			this.rbtn_attending_va.Text = "担当医";
			this.rbtn_attending_va.Size = new System.Drawing.Size(120, 20);
			this.rbtn_attending_va.TabIndex = 14;
			this.rbtn_attending_va.UseVisualStyleBackColor = true;
			//
			// rbtn_director_va
			//
			this.rbtn_director_va.Location = new System.Drawing.Point(6, 18);
			this.rbtn_director_va.Name = "rbtn_director_va";
			this.rbtn_director_va.Text = "院長";
			this.rbtn_director_va.Size = new System.Drawing.Size(120, 20);
			this.rbtn_director_va.TabIndex = 15;
			this.rbtn_director_va.UseVisualStyleBackColor = true;
			//
			// cbx_license_no_ky
			//
			this.cbx_license_no_ky.Location = new System.Drawing.Point(138, 604);
			this.cbx_license_no_ky.Name = "cbx_license_no_ky";
			this.cbx_license_no_ky.Size = new System.Drawing.Size(120, 20);
			this.cbx_license_no_ky.TabIndex = 16;
			this.cbx_license_no_ky.UseVisualStyleBackColor = true;
			//
			// cbx_injection_no_ky
			//
			this.cbx_injection_no_ky.Location = new System.Drawing.Point(264, 604);
			this.cbx_injection_no_ky.Name = "cbx_injection_no_ky";
			this.cbx_injection_no_ky.Size = new System.Drawing.Size(120, 20);
			this.cbx_injection_no_ky.TabIndex = 17;
			this.cbx_injection_no_ky.UseVisualStyleBackColor = true;
			//
			// cbx_comment_fk
			//
			this.cbx_comment_fk.Location = new System.Drawing.Point(6, 18);
			this.cbx_comment_fk.Name = "cbx_comment_fk";
			this.cbx_comment_fk.Text = "コメント";
			this.cbx_comment_fk.Size = new System.Drawing.Size(120, 20);
			this.cbx_comment_fk.TabIndex = 18;
			this.cbx_comment_fk.UseVisualStyleBackColor = true;
			//
			// cbx_comment_nk
			//
			this.cbx_comment_nk.Location = new System.Drawing.Point(6, 18);
			this.cbx_comment_nk.Name = "cbx_comment_nk";
			this.cbx_comment_nk.Text = "コメント";
			this.cbx_comment_nk.Size = new System.Drawing.Size(120, 20);
			this.cbx_comment_nk.TabIndex = 19;
			this.cbx_comment_nk.UseVisualStyleBackColor = true;
			//
			// pnl_fi
			//
			this.pnl_fi.Location = new System.Drawing.Point(390, 604);
			this.pnl_fi.Name = "pnl_fi";
			this.pnl_fi.Size = new System.Drawing.Size(200, 120);
			//
			// gbx_rep_fi
			//
			this.gbx_rep_fi.Location = new System.Drawing.Point(596, 604);
			this.gbx_rep_fi.Name = "gbx_rep_fi";
			this.gbx_rep_fi.Size = new System.Drawing.Size(200, 120);
			this.gbx_rep_fi.TabStop = false;
			//
			// rbtn_attending_fi
			//
			this.rbtn_attending_fi.Location = new System.Drawing.Point(6, 42);
			this.rbtn_attending_fi.Name = "rbtn_attending_fi";
			this.rbtn_attending_fi.Text = "担当医";
			this.rbtn_attending_fi.Size = new System.Drawing.Size(120, 20);
			this.rbtn_attending_fi.TabIndex = 22;
			this.rbtn_attending_fi.UseVisualStyleBackColor = true;
			//
			// rbtn_director_fi
			//
			this.rbtn_director_fi.Location = new System.Drawing.Point(6, 18);
			this.rbtn_director_fi.Name = "rbtn_director_fi";
			this.rbtn_director_fi.Text = "院長";
			this.rbtn_director_fi.Size = new System.Drawing.Size(120, 20);
			this.rbtn_director_fi.TabIndex = 23;
			this.rbtn_director_fi.UseVisualStyleBackColor = true;
			//
			// cbbx_repname_fi
			//
			this.cbbx_repname_fi.Location = new System.Drawing.Point(264, 730);
			this.cbbx_repname_fi.Name = "cbbx_repname_fi";
			this.cbbx_repname_fi.Size = new System.Drawing.Size(160, 23);
			this.cbbx_repname_fi.TabIndex = 24;
			//
			// pnl_ky
			//
			this.pnl_ky.Location = new System.Drawing.Point(12, 759);
			this.pnl_ky.Name = "pnl_ky";
			this.pnl_ky.Size = new System.Drawing.Size(372, 111);
			//
			// gbx_rep_ky
			//
			this.gbx_rep_ky.Location = new System.Drawing.Point(390, 759);
			this.gbx_rep_ky.Name = "gbx_rep_ky";
			this.gbx_rep_ky.Size = new System.Drawing.Size(200, 120);
			this.gbx_rep_ky.TabStop = false;
			//
			// rbtn_attending_ky
			//
			this.rbtn_attending_ky.Location = new System.Drawing.Point(6, 42);
			this.rbtn_attending_ky.Name = "rbtn_attending_ky";
			this.rbtn_attending_ky.Text = "担当医";
			this.rbtn_attending_ky.Size = new System.Drawing.Size(120, 20);
			this.rbtn_attending_ky.TabIndex = 27;
			this.rbtn_attending_ky.UseVisualStyleBackColor = true;
			//
			// rbtn_director_ky
			//
			this.rbtn_director_ky.Location = new System.Drawing.Point(6, 18);
			this.rbtn_director_ky.Name = "rbtn_director_ky";
			this.rbtn_director_ky.Text = "院長";
			this.rbtn_director_ky.Size = new System.Drawing.Size(120, 20);
			this.rbtn_director_ky.TabIndex = 28;
			this.rbtn_director_ky.UseVisualStyleBackColor = true;
			//
			// cbbx_repname_ky
			//
			this.cbbx_repname_ky.Location = new System.Drawing.Point(138, 885);
			this.cbbx_repname_ky.Name = "cbbx_repname_ky";
			this.cbbx_repname_ky.Size = new System.Drawing.Size(160, 23);
			this.cbbx_repname_ky.TabIndex = 29;
			//
			// gbx_rep_nk
			//
			this.gbx_rep_nk.Location = new System.Drawing.Point(304, 885);
			this.gbx_rep_nk.Name = "gbx_rep_nk";
			this.gbx_rep_nk.Size = new System.Drawing.Size(200, 120);
			this.gbx_rep_nk.TabStop = false;
			//
			// rbtn_attending_nk
			//
			this.rbtn_attending_nk.Location = new System.Drawing.Point(6, 42);
			this.rbtn_attending_nk.Name = "rbtn_attending_nk";
			this.rbtn_attending_nk.Text = "担当医";
			this.rbtn_attending_nk.Size = new System.Drawing.Size(120, 20);
			this.rbtn_attending_nk.TabIndex = 31;
			this.rbtn_attending_nk.UseVisualStyleBackColor = true;
			//
			// rbtn_director_nk
			//
			this.rbtn_director_nk.Location = new System.Drawing.Point(6, 18);
			this.rbtn_director_nk.Name = "rbtn_director_nk";
			this.rbtn_director_nk.Text = "院長";
			this.rbtn_director_nk.Size = new System.Drawing.Size(120, 20);
			this.rbtn_director_nk.TabIndex = 32;
			this.rbtn_director_nk.UseVisualStyleBackColor = true;
			//
			// cbbx_repname_nk
			//
			this.cbbx_repname_nk.Location = new System.Drawing.Point(12, 1011);
			this.cbbx_repname_nk.Name = "cbbx_repname_nk";
			this.cbbx_repname_nk.Size = new System.Drawing.Size(160, 23);
			this.cbbx_repname_nk.TabIndex = 33;
			//
			// gbx_rep_fk
			//
			this.gbx_rep_fk.Location = new System.Drawing.Point(178, 1011);
			this.gbx_rep_fk.Name = "gbx_rep_fk";
			this.gbx_rep_fk.Size = new System.Drawing.Size(200, 120);
			this.gbx_rep_fk.TabStop = false;
			//
			// rbtn_attending_fk
			//
			this.rbtn_attending_fk.Location = new System.Drawing.Point(6, 42);
			this.rbtn_attending_fk.Name = "rbtn_attending_fk";
			this.rbtn_attending_fk.Text = "担当医";
			this.rbtn_attending_fk.Size = new System.Drawing.Size(120, 20);
			this.rbtn_attending_fk.TabIndex = 35;
			this.rbtn_attending_fk.UseVisualStyleBackColor = true;
			//
			// rbtn_director_fk
			//
			this.rbtn_director_fk.Location = new System.Drawing.Point(6, 18);
			this.rbtn_director_fk.Name = "rbtn_director_fk";
			this.rbtn_director_fk.Text = "院長";
			this.rbtn_director_fk.Size = new System.Drawing.Size(120, 20);
			this.rbtn_director_fk.TabIndex = 36;
			this.rbtn_director_fk.UseVisualStyleBackColor = true;
			//
			// cbbx_repname_fk
			//
			this.cbbx_repname_fk.Location = new System.Drawing.Point(636, 1011);
			this.cbbx_repname_fk.Name = "cbbx_repname_fk";
			this.cbbx_repname_fk.Size = new System.Drawing.Size(160, 23);
			this.cbbx_repname_fk.TabIndex = 37;
			//
			// gbx_interval
			//
			this.gbx_interval.Location = new System.Drawing.Point(12, 1137);
			this.gbx_interval.Name = "gbx_interval";
			this.gbx_interval.Size = new System.Drawing.Size(200, 120);
			this.gbx_interval.TabStop = false;
			//
			// rbtn_1month
			//
			this.rbtn_1month.Location = new System.Drawing.Point(6, 18);
			this.rbtn_1month.Name = "rbtn_1month";
			this.rbtn_1month.Size = new System.Drawing.Size(120, 20);
			this.rbtn_1month.TabIndex = 39;
			this.rbtn_1month.UseVisualStyleBackColor = true;
			//
			// rbtn_12month
			//
			this.rbtn_12month.Location = new System.Drawing.Point(6, 66);
			this.rbtn_12month.Name = "rbtn_12month";
			this.rbtn_12month.Size = new System.Drawing.Size(120, 20);
			this.rbtn_12month.TabIndex = 40;
			this.rbtn_12month.UseVisualStyleBackColor = true;
			//
			// rbtn_6month
			//
			this.rbtn_6month.Location = new System.Drawing.Point(6, 42);
			this.rbtn_6month.Name = "rbtn_6month";
			this.rbtn_6month.Size = new System.Drawing.Size(120, 20);
			this.rbtn_6month.TabIndex = 41;
			this.rbtn_6month.UseVisualStyleBackColor = true;
			//
			// pnl_comment_nk
			//
			this.pnl_comment_nk.Location = new System.Drawing.Point(12, 1263);
			this.pnl_comment_nk.Name = "pnl_comment_nk";
			this.pnl_comment_nk.Size = new System.Drawing.Size(372, 71);
			//
			// lbl_comment_nk
			//
			this.lbl_comment_nk.Location = new System.Drawing.Point(130, 18);
			this.lbl_comment_nk.Name = "lbl_comment_nk";
			this.lbl_comment_nk.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_comment_nk
			//
			this.cbbx_comment_nk.Location = new System.Drawing.Point(6, 42);
			this.cbbx_comment_nk.Name = "cbbx_comment_nk";
			this.cbbx_comment_nk.Size = new System.Drawing.Size(160, 23);
			this.cbbx_comment_nk.TabIndex = 44;
			//
			// cbx_job_title_va
			//
			this.cbx_job_title_va.Location = new System.Drawing.Point(390, 1263);
			this.cbx_job_title_va.Name = "cbx_job_title_va";
			this.cbx_job_title_va.Size = new System.Drawing.Size(120, 20);
			this.cbx_job_title_va.TabIndex = 45;
			this.cbx_job_title_va.UseVisualStyleBackColor = true;
			//
			// cbx_job_title_fi
			//
			this.cbx_job_title_fi.Location = new System.Drawing.Point(516, 1263);
			this.cbx_job_title_fi.Name = "cbx_job_title_fi";
			this.cbx_job_title_fi.Size = new System.Drawing.Size(120, 20);
			this.cbx_job_title_fi.TabIndex = 46;
			this.cbx_job_title_fi.UseVisualStyleBackColor = true;
			//
			// cbx_job_title_ky
			//
			this.cbx_job_title_ky.Location = new System.Drawing.Point(642, 1263);
			this.cbx_job_title_ky.Name = "cbx_job_title_ky";
			this.cbx_job_title_ky.Size = new System.Drawing.Size(120, 20);
			this.cbx_job_title_ky.TabIndex = 47;
			this.cbx_job_title_ky.UseVisualStyleBackColor = true;
			//
			// cbx_job_title_fk
			//
			this.cbx_job_title_fk.Location = new System.Drawing.Point(12, 1340);
			this.cbx_job_title_fk.Name = "cbx_job_title_fk";
			this.cbx_job_title_fk.Size = new System.Drawing.Size(120, 20);
			this.cbx_job_title_fk.TabIndex = 48;
			this.cbx_job_title_fk.UseVisualStyleBackColor = true;
			//
			// cbx_job_title_nk
			//
			this.cbx_job_title_nk.Location = new System.Drawing.Point(138, 1340);
			this.cbx_job_title_nk.Name = "cbx_job_title_nk";
			this.cbx_job_title_nk.Size = new System.Drawing.Size(120, 20);
			this.cbx_job_title_nk.TabIndex = 49;
			this.cbx_job_title_nk.UseVisualStyleBackColor = true;
			//
			// pnl_ky_number
			//
			this.pnl_ky_number.Location = new System.Drawing.Point(6, 42);
			this.pnl_ky_number.Name = "pnl_ky_number";
			this.pnl_ky_number.Size = new System.Drawing.Size(372, 100);
			//
			// tbx_ky_number
			//
			this.tbx_ky_number.Location = new System.Drawing.Point(6, 18);
			this.tbx_ky_number.Name = "tbx_ky_number";
			this.tbx_ky_number.Size = new System.Drawing.Size(160, 23);
			this.tbx_ky_number.TabIndex = 51;
			//
			// lbl_ky_number_cap
			//
			this.lbl_ky_number_cap.Location = new System.Drawing.Point(170, 18);
			this.lbl_ky_number_cap.Name = "lbl_ky_number_cap";
			this.lbl_ky_number_cap.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_ky_number_msg
			//
			this.lbl_ky_number_msg.Location = new System.Drawing.Point(6, 45);
			this.lbl_ky_number_msg.Name = "lbl_ky_number_msg";
			this.lbl_ky_number_msg.Size = new System.Drawing.Size(100, 20);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(264, 1340);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_co_hc
			//
			this.cbbx_co_hc.Location = new System.Drawing.Point(370, 1340);
			this.cbbx_co_hc.Name = "cbbx_co_hc";
			this.cbbx_co_hc.Size = new System.Drawing.Size(160, 23);
			this.cbbx_co_hc.TabIndex = 55;
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(536, 1340);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// gbx_pet_va
			//
			this.gbx_pet_va.Location = new System.Drawing.Point(12, 1369);
			this.gbx_pet_va.Name = "gbx_pet_va";
			this.gbx_pet_va.Size = new System.Drawing.Size(372, 44);
			this.gbx_pet_va.TabStop = false;
			//
			// rbtn_pet_age_va
			//
			this.rbtn_pet_age_va.Location = new System.Drawing.Point(110, 18);
			this.rbtn_pet_age_va.Name = "rbtn_pet_age_va";
			this.rbtn_pet_age_va.Text = "年齢";
			this.rbtn_pet_age_va.Size = new System.Drawing.Size(120, 20);
			this.rbtn_pet_age_va.TabIndex = 58;
			this.rbtn_pet_age_va.UseVisualStyleBackColor = true;
			//
			// lbl_pet_va
			//
			this.lbl_pet_va.Location = new System.Drawing.Point(6, 18);
			this.lbl_pet_va.Name = "lbl_pet_va";
			this.lbl_pet_va.Size = new System.Drawing.Size(100, 20);
			//
			// cbx_pet_chan_va
			//
			this.cbx_pet_chan_va.Location = new System.Drawing.Point(516, 1369);
			this.cbx_pet_chan_va.Name = "cbx_pet_chan_va";
			this.cbx_pet_chan_va.Size = new System.Drawing.Size(120, 20);
			this.cbx_pet_chan_va.TabIndex = 60;
			this.cbx_pet_chan_va.UseVisualStyleBackColor = true;
			//
			// rbtn_pet_birth_va
			//
			this.rbtn_pet_birth_va.Location = new System.Drawing.Point(236, 18);
			this.rbtn_pet_birth_va.Name = "rbtn_pet_birth_va";
			this.rbtn_pet_birth_va.Text = "生年月日";
			this.rbtn_pet_birth_va.Size = new System.Drawing.Size(120, 20);
			this.rbtn_pet_birth_va.TabIndex = 61;
			this.rbtn_pet_birth_va.UseVisualStyleBackColor = true;
			//
			// gbx_pet_fi
			//
			this.gbx_pet_fi.Location = new System.Drawing.Point(12, 1419);
			this.gbx_pet_fi.Name = "gbx_pet_fi";
			this.gbx_pet_fi.Size = new System.Drawing.Size(372, 44);
			this.gbx_pet_fi.TabStop = false;
			//
			// rbtn_pet_age_fi
			//
			this.rbtn_pet_age_fi.Location = new System.Drawing.Point(110, 18);
			this.rbtn_pet_age_fi.Name = "rbtn_pet_age_fi";
			this.rbtn_pet_age_fi.Text = "年齢";
			this.rbtn_pet_age_fi.Size = new System.Drawing.Size(120, 20);
			this.rbtn_pet_age_fi.TabIndex = 63;
			this.rbtn_pet_age_fi.UseVisualStyleBackColor = true;
			//
			// lbl_pet_fi
			//
			this.lbl_pet_fi.Location = new System.Drawing.Point(6, 18);
			this.lbl_pet_fi.Name = "lbl_pet_fi";
			this.lbl_pet_fi.Size = new System.Drawing.Size(100, 20);
			//
			// cbx_pet_chan_fi
			//
			this.cbx_pet_chan_fi.Location = new System.Drawing.Point(516, 1419);
			this.cbx_pet_chan_fi.Name = "cbx_pet_chan_fi";
			this.cbx_pet_chan_fi.Size = new System.Drawing.Size(120, 20);
			this.cbx_pet_chan_fi.TabIndex = 65;
			this.cbx_pet_chan_fi.UseVisualStyleBackColor = true;
			//
			// rbtn_pet_birth_fi
			//
			this.rbtn_pet_birth_fi.Location = new System.Drawing.Point(236, 18);
			this.rbtn_pet_birth_fi.Name = "rbtn_pet_birth_fi";
			this.rbtn_pet_birth_fi.Text = "生年月日";
			this.rbtn_pet_birth_fi.Size = new System.Drawing.Size(120, 20);
			this.rbtn_pet_birth_fi.TabIndex = 66;
			this.rbtn_pet_birth_fi.UseVisualStyleBackColor = true;
			//
			// gbx_pet_fk
			//
			this.gbx_pet_fk.Location = new System.Drawing.Point(12, 1469);
			this.gbx_pet_fk.Name = "gbx_pet_fk";
			this.gbx_pet_fk.Size = new System.Drawing.Size(372, 44);
			this.gbx_pet_fk.TabStop = false;
			//
			// rbtn_pet_age_fk
			//
			this.rbtn_pet_age_fk.Location = new System.Drawing.Point(110, 18);
			this.rbtn_pet_age_fk.Name = "rbtn_pet_age_fk";
			this.rbtn_pet_age_fk.Text = "年齢";
			this.rbtn_pet_age_fk.Size = new System.Drawing.Size(120, 20);
			this.rbtn_pet_age_fk.TabIndex = 68;
			this.rbtn_pet_age_fk.UseVisualStyleBackColor = true;
			//
			// lbl_pet_fk
			//
			this.lbl_pet_fk.Location = new System.Drawing.Point(6, 18);
			this.lbl_pet_fk.Name = "lbl_pet_fk";
			this.lbl_pet_fk.Size = new System.Drawing.Size(100, 20);
			//
			// cbx_pet_chan_fk
			//
			this.cbx_pet_chan_fk.Location = new System.Drawing.Point(516, 1469);
			this.cbx_pet_chan_fk.Name = "cbx_pet_chan_fk";
			this.cbx_pet_chan_fk.Size = new System.Drawing.Size(120, 20);
			this.cbx_pet_chan_fk.TabIndex = 70;
			this.cbx_pet_chan_fk.UseVisualStyleBackColor = true;
			//
			// rbtn_pet_birth_fk
			//
			this.rbtn_pet_birth_fk.Location = new System.Drawing.Point(236, 18);
			this.rbtn_pet_birth_fk.Name = "rbtn_pet_birth_fk";
			this.rbtn_pet_birth_fk.Text = "生年月日";
			this.rbtn_pet_birth_fk.Size = new System.Drawing.Size(120, 20);
			this.rbtn_pet_birth_fk.TabIndex = 71;
			this.rbtn_pet_birth_fk.UseVisualStyleBackColor = true;
			//
			// gbx_pet_nk
			//
			this.gbx_pet_nk.Location = new System.Drawing.Point(12, 1519);
			this.gbx_pet_nk.Name = "gbx_pet_nk";
			this.gbx_pet_nk.Size = new System.Drawing.Size(372, 44);
			this.gbx_pet_nk.TabStop = false;
			//
			// rbtn_pet_age_nk
			//
			this.rbtn_pet_age_nk.Location = new System.Drawing.Point(110, 18);
			this.rbtn_pet_age_nk.Name = "rbtn_pet_age_nk";
			this.rbtn_pet_age_nk.Text = "年齢";
			this.rbtn_pet_age_nk.Size = new System.Drawing.Size(120, 20);
			this.rbtn_pet_age_nk.TabIndex = 73;
			this.rbtn_pet_age_nk.UseVisualStyleBackColor = true;
			//
			// lbl_pet_nk
			//
			this.lbl_pet_nk.Location = new System.Drawing.Point(6, 18);
			this.lbl_pet_nk.Name = "lbl_pet_nk";
			this.lbl_pet_nk.Size = new System.Drawing.Size(100, 20);
			//
			// cbx_pet_chan_nk
			//
			this.cbx_pet_chan_nk.Location = new System.Drawing.Point(516, 1519);
			this.cbx_pet_chan_nk.Name = "cbx_pet_chan_nk";
			this.cbx_pet_chan_nk.Size = new System.Drawing.Size(120, 20);
			this.cbx_pet_chan_nk.TabIndex = 75;
			this.cbx_pet_chan_nk.UseVisualStyleBackColor = true;
			//
			// rbtn_pet_birth_nk
			//
			this.rbtn_pet_birth_nk.Location = new System.Drawing.Point(236, 18);
			this.rbtn_pet_birth_nk.Name = "rbtn_pet_birth_nk";
			this.rbtn_pet_birth_nk.Text = "生年月日";
			this.rbtn_pet_birth_nk.Size = new System.Drawing.Size(120, 20);
			this.rbtn_pet_birth_nk.TabIndex = 76;
			this.rbtn_pet_birth_nk.UseVisualStyleBackColor = true;
			//
			// cbx_print_dupe_va
			//
			this.cbx_print_dupe_va.Location = new System.Drawing.Point(6, 18);
			this.cbx_print_dupe_va.Name = "cbx_print_dupe_va";
			this.cbx_print_dupe_va.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_dupe_va.TabIndex = 77;
			this.cbx_print_dupe_va.UseVisualStyleBackColor = true;
			//
			// cbx_print_dupe_fi
			//
			this.cbx_print_dupe_fi.Location = new System.Drawing.Point(130, 18);
			this.cbx_print_dupe_fi.Name = "cbx_print_dupe_fi";
			this.cbx_print_dupe_fi.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_dupe_fi.TabIndex = 78;
			this.cbx_print_dupe_fi.UseVisualStyleBackColor = true;
			//
			// cbx_print_dupe_fk
			//
			this.cbx_print_dupe_fk.Location = new System.Drawing.Point(6, 42);
			this.cbx_print_dupe_fk.Name = "cbx_print_dupe_fk";
			this.cbx_print_dupe_fk.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_dupe_fk.TabIndex = 79;
			this.cbx_print_dupe_fk.UseVisualStyleBackColor = true;
			//
			// cbx_print_dupe_nk
			//
			this.cbx_print_dupe_nk.Location = new System.Drawing.Point(130, 42);
			this.cbx_print_dupe_nk.Name = "cbx_print_dupe_nk";
			this.cbx_print_dupe_nk.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_dupe_nk.TabIndex = 80;
			this.cbx_print_dupe_nk.UseVisualStyleBackColor = true;
			//
			// pnl_comment_fk
			//
			this.pnl_comment_fk.Location = new System.Drawing.Point(12, 1569);
			this.pnl_comment_fk.Name = "pnl_comment_fk";
			this.pnl_comment_fk.Size = new System.Drawing.Size(372, 71);
			//
			// lbl_comment_fk
			//
			this.lbl_comment_fk.Location = new System.Drawing.Point(130, 18);
			this.lbl_comment_fk.Name = "lbl_comment_fk";
			this.lbl_comment_fk.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_comment_fk
			//
			this.cbbx_comment_fk.Location = new System.Drawing.Point(6, 42);
			this.cbbx_comment_fk.Name = "cbbx_comment_fk";
			this.cbbx_comment_fk.Size = new System.Drawing.Size(160, 23);
			this.cbbx_comment_fk.TabIndex = 83;
			//
			// cbx_disp_owner
			//
			this.cbx_disp_owner.Location = new System.Drawing.Point(390, 1569);
			this.cbx_disp_owner.Name = "cbx_disp_owner";
			this.cbx_disp_owner.Text = "飼い主を表示";
			this.cbx_disp_owner.Size = new System.Drawing.Size(120, 20);
			this.cbx_disp_owner.TabIndex = 84;
			this.cbx_disp_owner.UseVisualStyleBackColor = true;
			//
			// gbx_owner
			//
			this.gbx_owner.Location = new System.Drawing.Point(12, 1646);
			this.gbx_owner.Name = "gbx_owner";
			this.gbx_owner.Size = new System.Drawing.Size(372, 68);
			this.gbx_owner.TabStop = false;
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(390, 1646);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(100, 20);
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(496, 1646);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(100, 20);
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(602, 1646);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(12, 1720);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(118, 1720);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(224, 1720);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(330, 1720);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_owner_tel
			//
			this.lbl_owner_tel.Location = new System.Drawing.Point(6, 18);
			this.lbl_owner_tel.Name = "lbl_owner_tel";
			this.lbl_owner_tel.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_owner_addr
			//
			this.lbl_owner_addr.Location = new System.Drawing.Point(110, 18);
			this.lbl_owner_addr.Name = "lbl_owner_addr";
			this.lbl_owner_addr.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_owner_name_kana
			//
			this.lbl_owner_name_kana.Location = new System.Drawing.Point(214, 18);
			this.lbl_owner_name_kana.Name = "lbl_owner_name_kana";
			this.lbl_owner_name_kana.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_owner_name
			//
			this.lbl_owner_name.Location = new System.Drawing.Point(6, 42);
			this.lbl_owner_name.Name = "lbl_owner_name";
			this.lbl_owner_name.Size = new System.Drawing.Size(100, 20);
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(436, 1720);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// gbx_prt_setting
			//
			this.gbx_prt_setting.Location = new System.Drawing.Point(12, 1746);
			this.gbx_prt_setting.Name = "gbx_prt_setting";
			this.gbx_prt_setting.Size = new System.Drawing.Size(372, 52);
			this.gbx_prt_setting.TabStop = false;
			//
			// lbl_land
			//
			this.lbl_land.Location = new System.Drawing.Point(390, 1746);
			this.lbl_land.Name = "lbl_land";
			this.lbl_land.Size = new System.Drawing.Size(100, 20);
			//
			// btn_prt_setting
			//
			this.btn_prt_setting.Location = new System.Drawing.Point(6, 18);
			this.btn_prt_setting.Name = "btn_prt_setting";
			this.btn_prt_setting.Text = "設定";
			this.btn_prt_setting.Size = new System.Drawing.Size(88, 28);
			this.btn_prt_setting.TabIndex = 100;
			this.btn_prt_setting.UseVisualStyleBackColor = true;
			//
			// lbl_paper_name
			//
			this.lbl_paper_name.Location = new System.Drawing.Point(496, 1746);
			this.lbl_paper_name.Name = "lbl_paper_name";
			this.lbl_paper_name.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_prt_name
			//
			this.lbl_prt_name.Location = new System.Drawing.Point(602, 1746);
			this.lbl_prt_name.Name = "lbl_prt_name";
			this.lbl_prt_name.Size = new System.Drawing.Size(100, 20);
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(12, 1804);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(118, 1804);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(224, 1804);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_msg_prtset_load
			//
			this.lbl_msg_prtset_load.Location = new System.Drawing.Point(6, 18);
			this.lbl_msg_prtset_load.Name = "lbl_msg_prtset_load";
			this.lbl_msg_prtset_load.Size = new System.Drawing.Size(100, 20);
			//
			// gbx_msg
			//
			this.gbx_msg.Location = new System.Drawing.Point(330, 1804);
			this.gbx_msg.Name = "gbx_msg";
			this.gbx_msg.Size = new System.Drawing.Size(372, 44);
			this.gbx_msg.TabStop = false;
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new System.Drawing.Point(110, 18);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_print
			//
			this.pnl_print.Location = new System.Drawing.Point(12, 1854);
			this.pnl_print.Name = "pnl_print";
			this.pnl_print.Size = new System.Drawing.Size(372, 119);
			//
			// btn_preview
			//
			this.btn_preview.Location = new System.Drawing.Point(390, 1854);
			this.btn_preview.Name = "btn_preview";
			this.btn_preview.Size = new System.Drawing.Size(88, 28);
			this.btn_preview.TabIndex = 110;
			this.btn_preview.Text = "プレビュー";
			this.btn_preview.UseVisualStyleBackColor = true;
			//
			// cbx_print_ky_clinic
			//
			this.cbx_print_ky_clinic.Location = new System.Drawing.Point(6, 66);
			this.cbx_print_ky_clinic.Name = "cbx_print_ky_clinic";
			this.cbx_print_ky_clinic.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_ky_clinic.TabIndex = 111;
			this.cbx_print_ky_clinic.UseVisualStyleBackColor = true;
			//
			// cbx_print_ky_deputy
			//
			this.cbx_print_ky_deputy.Location = new System.Drawing.Point(6, 18);
			this.cbx_print_ky_deputy.Name = "cbx_print_ky_deputy";
			this.cbx_print_ky_deputy.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_ky_deputy.TabIndex = 112;
			this.cbx_print_ky_deputy.UseVisualStyleBackColor = true;
			//
			// cbx_print_ky_cust
			//
			this.cbx_print_ky_cust.Location = new System.Drawing.Point(130, 66);
			this.cbx_print_ky_cust.Name = "cbx_print_ky_cust";
			this.cbx_print_ky_cust.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_ky_cust.TabIndex = 113;
			this.cbx_print_ky_cust.UseVisualStyleBackColor = true;
			//
			// pnl_ky_co_hc
			//
			this.pnl_ky_co_hc.Location = new System.Drawing.Point(6, 18);
			this.pnl_ky_co_hc.Name = "pnl_ky_co_hc";
			this.pnl_ky_co_hc.Size = new System.Drawing.Size(200, 120);
			//
			// gbx_ky_number
			//
			this.gbx_ky_number.Location = new System.Drawing.Point(390, 1369);
			this.gbx_ky_number.Name = "gbx_ky_number";
			this.gbx_ky_number.Size = new System.Drawing.Size(384, 150);
			this.gbx_ky_number.TabStop = false;
			//
			// rbtn_ky_number_none
			//
			this.rbtn_ky_number_none.Location = new System.Drawing.Point(6, 18);
			this.rbtn_ky_number_none.Name = "rbtn_ky_number_none";
			this.rbtn_ky_number_none.Text = "印字しない";
			this.rbtn_ky_number_none.Size = new System.Drawing.Size(120, 20);
			this.rbtn_ky_number_none.TabIndex = 116;
			this.rbtn_ky_number_none.UseVisualStyleBackColor = true;
			//
			// rbtn_ky_number_inject
			//
			this.rbtn_ky_number_inject.Location = new System.Drawing.Point(130, 18);
			this.rbtn_ky_number_inject.Name = "rbtn_ky_number_inject";
			this.rbtn_ky_number_inject.Text = "注射番号";
			this.rbtn_ky_number_inject.Size = new System.Drawing.Size(120, 20);
			this.rbtn_ky_number_inject.TabIndex = 117;
			this.rbtn_ky_number_inject.UseVisualStyleBackColor = true;
			//
			// rbtn_ky_number_serial
			//
			this.rbtn_ky_number_serial.Location = new System.Drawing.Point(254, 18);
			this.rbtn_ky_number_serial.Name = "rbtn_ky_number_serial";
			this.rbtn_ky_number_serial.Text = "連番";
			this.rbtn_ky_number_serial.Size = new System.Drawing.Size(120, 20);
			this.rbtn_ky_number_serial.TabIndex = 118;
			this.rbtn_ky_number_serial.UseVisualStyleBackColor = true;
			//
			// btn_ky_print_deputy_setting
			//
			this.btn_ky_print_deputy_setting.Location = new System.Drawing.Point(170, 18);
			this.btn_ky_print_deputy_setting.Name = "btn_ky_print_deputy_setting";
			this.btn_ky_print_deputy_setting.Size = new System.Drawing.Size(88, 28);
			this.btn_ky_print_deputy_setting.TabIndex = 119;
			this.btn_ky_print_deputy_setting.UseVisualStyleBackColor = true;
			//
			// cbbx_ky_print_deputy_setting
			//
			this.cbbx_ky_print_deputy_setting.Location = new System.Drawing.Point(6, 50);
			this.cbbx_ky_print_deputy_setting.Name = "cbbx_ky_print_deputy_setting";
			this.cbbx_ky_print_deputy_setting.Size = new System.Drawing.Size(160, 23);
			this.cbbx_ky_print_deputy_setting.TabIndex = 120;
			//
			// pnl_print_ky_deputy
			//
			this.pnl_print_ky_deputy.Location = new System.Drawing.Point(6, 90);
			this.pnl_print_ky_deputy.Name = "pnl_print_ky_deputy";
			this.pnl_print_ky_deputy.Size = new System.Drawing.Size(372, 44);
			//
			// tbx_comment_va_abt
			//
			this.tbx_comment_va_abt.Location = new System.Drawing.Point(6, 18);
			this.tbx_comment_va_abt.Name = "tbx_comment_va_abt";
			this.tbx_comment_va_abt.Size = new System.Drawing.Size(160, 23);
			this.tbx_comment_va_abt.TabIndex = 122;
			//
			// cbx_comment_va_abt
			//
			this.cbx_comment_va_abt.Location = new System.Drawing.Point(170, 18);
			this.cbx_comment_va_abt.Name = "cbx_comment_va_abt";
			this.cbx_comment_va_abt.Text = "コメント";
			this.cbx_comment_va_abt.Size = new System.Drawing.Size(120, 20);
			this.cbx_comment_va_abt.TabIndex = 123;
			this.cbx_comment_va_abt.UseVisualStyleBackColor = true;
			//
			// pnl_comment_va_abt
			//
			this.pnl_comment_va_abt.Location = new System.Drawing.Point(12, 1979);
			this.pnl_comment_va_abt.Name = "pnl_comment_va_abt";
			this.pnl_comment_va_abt.Size = new System.Drawing.Size(372, 74);
			//
			// cbbx_comment_va_abt
			//
			this.cbbx_comment_va_abt.Location = new System.Drawing.Point(6, 45);
			this.cbbx_comment_va_abt.Name = "cbbx_comment_va_abt";
			this.cbbx_comment_va_abt.Size = new System.Drawing.Size(160, 23);
			this.cbbx_comment_va_abt.TabIndex = 125;
			//
			// tbx_comment_nk
			//
			this.tbx_comment_nk.Location = new System.Drawing.Point(170, 42);
			this.tbx_comment_nk.Name = "tbx_comment_nk";
			this.tbx_comment_nk.Size = new System.Drawing.Size(160, 23);
			this.tbx_comment_nk.TabIndex = 126;
			//
			// tbx_comment_fk
			//
			this.tbx_comment_fk.Location = new System.Drawing.Point(170, 42);
			this.tbx_comment_fk.Name = "tbx_comment_fk";
			this.tbx_comment_fk.Size = new System.Drawing.Size(160, 23);
			this.tbx_comment_fk.TabIndex = 127;
			//
			// cbx_ky_print_another_format
			//
			this.cbx_ky_print_another_format.Location = new System.Drawing.Point(170, 50);
			this.cbx_ky_print_another_format.Name = "cbx_ky_print_another_format";
			this.cbx_ky_print_another_format.Size = new System.Drawing.Size(120, 20);
			this.cbx_ky_print_another_format.TabIndex = 128;
			this.cbx_ky_print_another_format.UseVisualStyleBackColor = true;
			//
			// lbl_ky_print_another_format_msg
			//
			this.lbl_ky_print_another_format_msg.Location = new System.Drawing.Point(6, 77);
			this.lbl_ky_print_another_format_msg.Name = "lbl_ky_print_another_format_msg";
			this.lbl_ky_print_another_format_msg.Size = new System.Drawing.Size(100, 20);
			//
			// btn_ky_print_another_format
			//
			this.btn_ky_print_another_format.Location = new System.Drawing.Point(110, 77);
			this.btn_ky_print_another_format.Name = "btn_ky_print_another_format";
			this.btn_ky_print_another_format.Size = new System.Drawing.Size(88, 28);
			this.btn_ky_print_another_format.TabIndex = 130;
			this.btn_ky_print_another_format.UseVisualStyleBackColor = true;
			this.TabControl1.Controls.Add(this.TabPage1);
			this.TabControl1.Controls.Add(this.TabPage2);
			this.TabControl1.Controls.Add(this.TabPage3);
			this.TabControl1.Controls.Add(this.TabPage4);
			this.TabControl1.Controls.Add(this.TabPage5);
			this.pnl_comment_fk.Controls.Add(this.cbx_comment_fk);
			this.pnl_comment_nk.Controls.Add(this.cbx_comment_nk);
			this.pnl_comment_nk.Controls.Add(this.lbl_comment_nk);
			this.pnl_comment_nk.Controls.Add(this.cbbx_comment_nk);
			this.gbx_ky_number.Controls.Add(this.pnl_ky_number);
			this.pnl_ky_number.Controls.Add(this.tbx_ky_number);
			this.pnl_ky_number.Controls.Add(this.lbl_ky_number_cap);
			this.pnl_ky_number.Controls.Add(this.lbl_ky_number_msg);
			this.gbx_pet_va.Controls.Add(this.lbl_pet_va);
			this.gbx_pet_fi.Controls.Add(this.lbl_pet_fi);
			this.gbx_pet_fk.Controls.Add(this.lbl_pet_fk);
			this.gbx_pet_nk.Controls.Add(this.lbl_pet_nk);
			this.pnl_print.Controls.Add(this.cbx_print_dupe_va);
			this.pnl_print.Controls.Add(this.cbx_print_dupe_fi);
			this.pnl_print.Controls.Add(this.cbx_print_dupe_fk);
			this.pnl_print.Controls.Add(this.cbx_print_dupe_nk);
			this.pnl_comment_fk.Controls.Add(this.lbl_comment_fk);
			this.pnl_comment_fk.Controls.Add(this.cbbx_comment_fk);
			this.gbx_owner.Controls.Add(this.lbl_owner_tel);
			this.gbx_owner.Controls.Add(this.lbl_owner_addr);
			this.gbx_owner.Controls.Add(this.lbl_owner_name_kana);
			this.gbx_owner.Controls.Add(this.lbl_owner_name);
			this.gbx_prt_setting.Controls.Add(this.btn_prt_setting);
			this.gbx_msg.Controls.Add(this.lbl_msg_prtset_load);
			this.gbx_msg.Controls.Add(this.lbl_msg);
			this.pnl_print.Controls.Add(this.cbx_print_ky_clinic);
			this.pnl_print_ky_deputy.Controls.Add(this.cbx_print_ky_deputy);
			this.pnl_print.Controls.Add(this.cbx_print_ky_cust);
			this.pnl_ky.Controls.Add(this.pnl_ky_co_hc);
			this.Controls.Add(this.gbx_ky_number);
			this.gbx_ky_number.Controls.Add(this.rbtn_ky_number_none);
			this.gbx_ky_number.Controls.Add(this.rbtn_ky_number_inject);
			this.gbx_ky_number.Controls.Add(this.rbtn_ky_number_serial);
			this.pnl_ky.Controls.Add(this.btn_ky_print_deputy_setting);
			this.pnl_ky.Controls.Add(this.cbbx_ky_print_deputy_setting);
			this.pnl_print.Controls.Add(this.pnl_print_ky_deputy);
			this.pnl_comment_va_abt.Controls.Add(this.tbx_comment_va_abt);
			this.pnl_comment_va_abt.Controls.Add(this.cbx_comment_va_abt);
			this.pnl_comment_va_abt.Controls.Add(this.cbbx_comment_va_abt);
			this.pnl_comment_nk.Controls.Add(this.tbx_comment_nk);
			this.pnl_comment_fk.Controls.Add(this.tbx_comment_fk);
			this.pnl_ky.Controls.Add(this.cbx_ky_print_another_format);
			this.pnl_ky.Controls.Add(this.lbl_ky_print_another_format_msg);
			this.pnl_ky.Controls.Add(this.btn_ky_print_another_format);
			//
			// FormPrintSettingCertificate
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 2065);
			this.Controls.Add(this.pnl_comment_va_abt);
			this.Controls.Add(this.btn_preview);
			this.Controls.Add(this.pnl_print);
			this.Controls.Add(this.gbx_msg);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.lbl_prt_name);
			this.Controls.Add(this.lbl_paper_name);
			this.Controls.Add(this.lbl_land);
			this.Controls.Add(this.gbx_prt_setting);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.gbx_owner);
			this.Controls.Add(this.cbx_disp_owner);
			this.Controls.Add(this.pnl_comment_fk);
			this.gbx_pet_nk.Controls.Add(this.rbtn_pet_birth_nk);
			this.Controls.Add(this.cbx_pet_chan_nk);
			this.gbx_pet_nk.Controls.Add(this.rbtn_pet_age_nk);
			this.Controls.Add(this.gbx_pet_nk);
			this.gbx_pet_fk.Controls.Add(this.rbtn_pet_birth_fk);
			this.Controls.Add(this.cbx_pet_chan_fk);
			this.gbx_pet_fk.Controls.Add(this.rbtn_pet_age_fk);
			this.Controls.Add(this.gbx_pet_fk);
			this.gbx_pet_fi.Controls.Add(this.rbtn_pet_birth_fi);
			this.Controls.Add(this.cbx_pet_chan_fi);
			this.gbx_pet_fi.Controls.Add(this.rbtn_pet_age_fi);
			this.Controls.Add(this.gbx_pet_fi);
			this.gbx_pet_va.Controls.Add(this.rbtn_pet_birth_va);
			this.Controls.Add(this.cbx_pet_chan_va);
			this.gbx_pet_va.Controls.Add(this.rbtn_pet_age_va);
			this.Controls.Add(this.gbx_pet_va);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.cbbx_co_hc);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.cbx_job_title_nk);
			this.Controls.Add(this.cbx_job_title_fk);
			this.Controls.Add(this.cbx_job_title_ky);
			this.Controls.Add(this.cbx_job_title_fi);
			this.Controls.Add(this.cbx_job_title_va);
			this.Controls.Add(this.pnl_comment_nk);
			this.gbx_interval.Controls.Add(this.rbtn_6month);
			this.gbx_interval.Controls.Add(this.rbtn_12month);
			this.gbx_interval.Controls.Add(this.rbtn_1month);
			this.Controls.Add(this.gbx_interval);
			this.Controls.Add(this.cbbx_repname_fk);
			this.gbx_rep_fk.Controls.Add(this.rbtn_director_fk);
			this.gbx_rep_fk.Controls.Add(this.rbtn_attending_fk);
			this.Controls.Add(this.gbx_rep_fk);
			this.Controls.Add(this.cbbx_repname_nk);
			this.gbx_rep_nk.Controls.Add(this.rbtn_director_nk);
			this.gbx_rep_nk.Controls.Add(this.rbtn_attending_nk);
			this.Controls.Add(this.gbx_rep_nk);
			this.Controls.Add(this.cbbx_repname_ky);
			this.gbx_rep_ky.Controls.Add(this.rbtn_director_ky);
			this.gbx_rep_ky.Controls.Add(this.rbtn_attending_ky);
			this.Controls.Add(this.gbx_rep_ky);
			this.Controls.Add(this.pnl_ky);
			this.Controls.Add(this.cbbx_repname_fi);
			this.gbx_rep_fi.Controls.Add(this.rbtn_director_fi);
			this.gbx_rep_fi.Controls.Add(this.rbtn_attending_fi);
			this.Controls.Add(this.gbx_rep_fi);
			this.Controls.Add(this.pnl_fi);
			this.Controls.Add(this.cbx_injection_no_ky);
			this.Controls.Add(this.cbx_license_no_ky);
			this.gbx_rep_va.Controls.Add(this.rbtn_director_va);
			this.gbx_rep_va.Controls.Add(this.rbtn_attending_va);
			this.Controls.Add(this.gbx_rep_va);
			this.Controls.Add(this.cbbx_repname_va);
			this.Controls.Add(this.pnl_fk);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.pnl_nk);
			this.Controls.Add(this.pnl_va);
			this.Controls.Add(this.TabControl1);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_next);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "FormPrintSettingCertificate";
			this.TabControl1.ResumeLayout(false);
			this.TabPage1.ResumeLayout(false);
			this.TabPage2.ResumeLayout(false);
			this.pnl_va.ResumeLayout(false);
			this.TabPage3.ResumeLayout(false);
			this.TabPage4.ResumeLayout(false);
			this.TabPage5.ResumeLayout(false);
			this.pnl_nk.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.pnl_fk.ResumeLayout(false);
			this.gbx_rep_va.ResumeLayout(false);
			this.pnl_fi.ResumeLayout(false);
			this.gbx_rep_fi.ResumeLayout(false);
			this.pnl_ky.ResumeLayout(false);
			this.gbx_rep_ky.ResumeLayout(false);
			this.gbx_rep_nk.ResumeLayout(false);
			this.gbx_rep_fk.ResumeLayout(false);
			this.gbx_interval.ResumeLayout(false);
			this.pnl_comment_nk.ResumeLayout(false);
			this.pnl_ky_number.ResumeLayout(false);
			this.gbx_pet_va.ResumeLayout(false);
			this.gbx_pet_fi.ResumeLayout(false);
			this.gbx_pet_fk.ResumeLayout(false);
			this.gbx_pet_nk.ResumeLayout(false);
			this.pnl_comment_fk.ResumeLayout(false);
			this.gbx_owner.ResumeLayout(false);
			this.gbx_prt_setting.ResumeLayout(false);
			this.gbx_msg.ResumeLayout(false);
			this.pnl_print.ResumeLayout(false);
			this.pnl_ky_co_hc.ResumeLayout(false);
			this.gbx_ky_number.ResumeLayout(false);
			this.pnl_print_ky_deputy.ResumeLayout(false);
			this.pnl_comment_va_abt.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void rbtn_pet_age_va_CheckedChanged(object sender, EventArgs e)
		{
			// CheckedChanged fires both for the button being cleared and for the one being set.
			// Only the newly checked button rewrites the label.
			if (rbtn_pet_age_va.Checked)
			{
				SetAgeText(lbl_pet_va);
			}
		}

		private void rbtn_pet_birth_va_CheckedChanged(object sender, EventArgs e)
		{
			if (rbtn_pet_birth_va.Checked)
			{
				SetBirthText(lbl_pet_va);
			}
		}

		/// <summary>
		/// The same pattern repeats for each tab's pair, each writing into its own lbl_pet_* label.
		/// </summary>
		private void rbtn_pet_age_fi_CheckedChanged(object sender, EventArgs e)
		{
			if (rbtn_pet_age_fi.Checked)
			{
				SetAgeText(lbl_pet_fi);
			}
		}

		private void rbtn_pet_birth_fi_CheckedChanged(object sender, EventArgs e)
		{
			if (rbtn_pet_birth_fi.Checked)
			{
				SetBirthText(lbl_pet_fi);
			}
		}

		private void rbtn_pet_age_fk_CheckedChanged(object sender, EventArgs e)
		{
			if (rbtn_pet_age_fk.Checked)
			{
				SetAgeText(lbl_pet_fk);
			}
		}

		private void rbtn_pet_birth_fk_CheckedChanged(object sender, EventArgs e)
		{
			if (rbtn_pet_birth_fk.Checked)
			{
				SetBirthText(lbl_pet_fk);
			}
		}

		private void rbtn_pet_age_nk_CheckedChanged(object sender, EventArgs e)
		{
			if (rbtn_pet_age_nk.Checked)
			{
				SetAgeText(lbl_pet_nk);
			}
		}

		private void rbtn_pet_birth_nk_CheckedChanged(object sender, EventArgs e)
		{
			if (rbtn_pet_birth_nk.Checked)
			{
				SetBirthText(lbl_pet_nk);
			}
		}

		/// <summary>
		/// Item i of the box is row i of m_comments_fk, because ListComments added one item per row
		/// in order.
		/// </summary>
		private void cbbx_comment_fk_SelectedIndexChanged(object sender, EventArgs e)
		{
			// 検査会社を選ぶと、そのコメントを入れる
			tbx_comment_fk.Text = CommentOf(m_comments_fk, cbbx_comment_fk.SelectedIndex, "kensa_comment");
		}

		private void cbx_disp_owner_CheckedChanged(object sender, EventArgs e)
		{
			// 飼い主の名前・住所・電話を証明書に載せる
			gbx_owner.Visible = cbx_disp_owner.Checked;
			// The labels are filled only while shown and when a customer is set; with DrCustomer
			// null the group shows the text it already had.
			if (cbx_disp_owner.Checked && DrCustomer != null)
			{
				lbl_owner_name.Text = DrCustomer.x + " " + DrCustomer.mh;
				lbl_owner_name_kana.Text = DrCustomer.g + " " + DrCustomer.c;
				lbl_owner_addr.Text = DrCustomer.Q + DrCustomer.mi;
				lbl_owner_tel.Text = DrCustomer.F;
			}
		}

		private void btn_prt_setting_Click(object sender, EventArgs e)
		{
			// プリンター・用紙・向き・色・給紙を選ぶ
			using (PrintDialog dialog = new PrintDialog())
			{
				// An empty printer_name leaves the dialog on its default printer.
				if (printer_name.Length > 0)
				{
					dialog.PrinterSettings.PrinterName = printer_name;
				}
				// Cancelling leaves every stored setting unchanged.
				if (dialog.ShowDialog(this) != DialogResult.OK)
				{
					return;
				}
				System.Drawing.Printing.PageSettings page = dialog.PrinterSettings.DefaultPageSettings;
				printer_name = dialog.PrinterSettings.PrinterName;
				paper_name = page.PaperSize.PaperName;
				print_msource = page.PaperSource.SourceName;
				// Landscape and color are stored as strings: the g.kk.abpn() value when on, "0"
				// when off. ShowPrinter and btn_next_Click compare against the same call.
				print_landscape = page.Landscape ? (string)global::g.kk.abpn() : "0";
				print_color = page.Color ? (string)global::g.kk.abpn() : "0";
				ShowPrinter();
			}
		}

		private void btn_preview_Click(object sender, EventArgs e)
		{
			// 証明書のプレビューを開く
			Cursor = Cursors.WaitCursor;
			// Resets progress_count before starting Timer1, whose ticks call ShowProgress.
			progress_count = 0;
			Timer1.Start();
			m_frmpreview = new FormPrintPreview(new List<C1.C1Report.C1Report> { new C1.C1Report.C1Report() });
			// ShowDialog blocks until the preview closes. m_frmpreview_Shown is then called
			// directly to stop the timer, hide lbl_msg and restore the cursor.
			m_frmpreview.ShowDialog(this);
			m_frmpreview = null;
			m_frmpreview_Shown(this, EventArgs.Empty);
		}

		private void btn_next_Click(object sender, EventArgs e)
		{
			// 設定を保存し、証明書を選んだプリンターで印刷する (控えを付けるときは2部)
			try
			{
				// Saving comes before printing, so a failing print still leaves the settings
				// saved. A failure in either step shows its message and keeps the dialog open.
				SavePrintSettings();
				System.Drawing.Printing.PrintDocument document = new C1.C1Report.C1Report().Document;
				if (printer_name.Length > 0)
				{
					document.PrinterSettings.PrinterName = printer_name;
				}
				// Landscape is used only when print_landscape equals the value
				// btn_prt_setting_Click stores for landscape.
				document.DefaultPageSettings.Landscape = print_landscape == (string)global::g.kk.abpn();
				// Vaccination tab (index 0) with cbx_print_dupe_va checked gives 2 copies; the
				// rabies tab (index 2) always gives 1.
				document.PrinterSettings.Copies = (short)(PrintDupe() ? 2 : 1);
				document.Print();
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
				return;
			}
			// The OK result is reached only after Print returned without throwing.
			DialogResult = DialogResult.OK;
			Close();
		}

		/// <summary>
		/// The three number handlers all call ShowKyNumber, which reads the whole group's state
		/// rather than the sender. It gives the same result whichever button fired.
		/// </summary>
		private void rbtn_ky_number_none_CheckedChanged(object sender, EventArgs e)
		{
			ShowKyNumber();
		}

		private void rbtn_ky_number_inject_CheckedChanged(object sender, EventArgs e)
		{
			ShowKyNumber();
		}

		private void rbtn_ky_number_serial_CheckedChanged(object sender, EventArgs e)
		{
			ShowKyNumber();
		}

		private void btn_ky_print_deputy_setting_Click(object sender, EventArgs e)
		{
			// 代診者の印刷: 一覧を開いて代診者を選ぶ
			cbbx_ky_print_deputy_setting.Focus();
			cbbx_ky_print_deputy_setting.DroppedDown = true;
		}

		private void cbbx_ky_print_deputy_setting_SelectedIndexChanged(object sender, EventArgs e)
		{
			// An empty text clears the deputy checkbox; any name checks it.
			deputy_name = cbbx_ky_print_deputy_setting.Text;
			cbx_print_ky_deputy.Checked = deputy_name.Length > 0;
		}

		private void cbx_comment_va_abt_CheckedChanged(object sender, EventArgs e)
		{
			cbbx_comment_va_abt.Enabled = cbx_comment_va_abt.Checked;
			tbx_comment_va_abt.Enabled = cbx_comment_va_abt.Checked;
		}

		private void cbbx_comment_va_abt_SelectedIndexChanged(object sender, EventArgs e)
		{
			// Copies the chosen text into the text box, where it can still be edited.
			tbx_comment_va_abt.Text = cbbx_comment_va_abt.Text;
		}

		/// <summary>
		/// The checkbox's own Text is the key into ky_another_file_path; a text with no entry shows
		/// an empty message.
		/// </summary>
		private void cbx_ky_print_another_format_TextChanged(object sender, EventArgs e)
		{
			// 選んだ様式のファイルを示す
			lbl_ky_print_another_format_msg.Text = ky_another_file_path.ContainsKey(cbx_ky_print_another_format.Text) ? Conversions.ToString(ky_another_file_path[cbx_ky_print_another_format.Text]) : "";
		}

		private void cbx_ky_print_another_format_CheckedChanged(object sender, EventArgs e)
		{
			btn_ky_print_another_format.Enabled = cbx_ky_print_another_format.Checked;
			lbl_ky_print_another_format_msg.Visible = cbx_ky_print_another_format.Checked;
		}

		private void btn_ky_print_another_format_Click(object sender, EventArgs e)
		{
		}

		private void FormPrintSettingCertificate_Load(object sender, EventArgs e)
		{
			// 証明書の種類のタブを出し、各欄を既定にする。職員の一覧・保存した印刷設定・コメントの一覧は w.ac から読む
			if (prefAprinttype >= 0 && prefAprinttype < TabControl1.TabCount)
			{
				// CancelTabSelecting is detached while the tab is set in code so it cannot veto
				// this selection. It is reattached afterwards so it applies again to later tab
				// changes.
				TabControl1.Selecting -= CancelTabSelecting;
				TabControl1.SelectedIndex = prefAprinttype;
				TabControl1.Selecting += CancelTabSelecting;
				Text = TabControl1.SelectedTab.Text;
			}
			// Running the checkbox handlers once makes the enabled and visible states match the
			// initial check states before the user acts.
			cbx_comment_fk_CheckedChanged(cbx_comment_fk, EventArgs.Empty);
			cbx_comment_nk_CheckedChanged(cbx_comment_nk, EventArgs.Empty);
			cbx_comment_va_abt_CheckedChanged(cbx_comment_va_abt, EventArgs.Empty);
			cbx_disp_owner_CheckedChanged(cbx_disp_owner, EventArgs.Empty);
			cbx_ky_print_another_format_CheckedChanged(cbx_ky_print_another_format, EventArgs.Empty);
			// The default numbering follows CanDelete: injection number when true, none otherwise.
			if (CanDelete)
			{
				rbtn_ky_number_inject.Checked = true;
			}
			else
			{
				rbtn_ky_number_none.Checked = true;
			}
			try
			{
				// These defaults precede the registry and database reads. An exception anywhere in
				// this block shows its message and skips every step after it.
				rbtn_pet_age_va.Checked = true;
				rbtn_pet_age_fi.Checked = true;
				rbtn_pet_age_fk.Checked = true;
				rbtn_pet_age_nk.Checked = true;
				rbtn_director_va.Checked = true;
				rbtn_director_fi.Checked = true;
				rbtn_director_ky.Checked = true;
				rbtn_director_fk.Checked = true;
				rbtn_director_nk.Checked = true;
				SetRepNameItems(cbbx_ky_print_deputy_setting);
				string key = global::w.ac.pm;
				// The third argument is the value to fall back on: the system default printer's
				// name for the printer, and the field's current value for the rest.
				printer_name = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_PRINTERNAME, new System.Drawing.Printing.PrinterSettings().PrinterName);
				paper_name = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_PAPERNAME, paper_name);
				print_landscape = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_LANDSCAPE, print_landscape);
				print_msource = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_SOURCENAME, print_msource);
				print_color = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_COLOR, print_color);
				ShowPrinter();
				// Each query is the g.kk.ypv() text plus a master name and an ORDER BY, so rows,
				// box items and later CommentOf indexes share one order.
				m_comments_fk = ListComments(cbbx_comment_fk, (string)global::g.kk.ypv() + global::w.ac.MST_PVNT_PRT_FILA_KENSA_CO + " ORDER BY disp_no", "kensa_name");
				m_comments_nk = ListComments(cbbx_comment_nk, (string)global::g.kk.ypv() + global::w.ac.MST_PVNT_PRT_NEKO_KENSA_CO + " ORDER BY seq", "general_name");
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
			}
		}

		private void FormPrintSettingCertificate_Shown(object sender, EventArgs e)
		{
			btn_next.Focus();
		}

		private void rbtn_director_CheckedChanged(object sender, EventArgs e)
		{
			// 院長: 院長と獣医師の一覧から、院長を選ぶ
			RadioButton radio = (RadioButton)sender;
			if (!radio.Checked)
			{
				return;
			}
			// RepNameBox maps the sender's name suffix to its tab's name box.
			ComboBox names = RepNameBox(radio);
			SetRepNameItems(names, false);
			// With an empty list nothing is selected.
			if (names.Items.Count > 0)
			{
				names.SelectedIndex = 0;
			}
		}

		private void rbtn_attending_CheckedChanged(object sender, EventArgs e)
		{
			// 担当医: 職員の一覧から、記録の担当者を選ぶ
			RadioButton radio = (RadioButton)sender;
			if (!radio.Checked)
			{
				return;
			}
			ComboBox names = RepNameBox(radio);
			SetRepNameItems(names, true);
			// IndexOf returns -1 when StrRepDirector is not in the list, which leaves the box with
			// no selection.
			names.SelectedIndex = names.Items.IndexOf(StrRepDirector);
		}

		/// <summary>
		/// Also called directly by btn_preview_Click after the preview closes.
		/// </summary>
		private void m_frmpreview_Shown(object sender, EventArgs e)
		{
			Timer1.Stop();
			lbl_msg.Visible = false;
			Cursor = Cursors.Default;
		}

		private void cbx_comment_fk_CheckedChanged(object sender, EventArgs e)
		{
			cbbx_comment_fk.Enabled = cbx_comment_fk.Checked;
			tbx_comment_fk.Enabled = cbx_comment_fk.Checked;
		}

		private void cbx_comment_nk_CheckedChanged(object sender, EventArgs e)
		{
			cbbx_comment_nk.Enabled = cbx_comment_nk.Checked;
			tbx_comment_nk.Enabled = cbx_comment_nk.Checked;
		}

		private void cbbx_comment_nk_SelectedIndexChanged(object sender, EventArgs e)
		{
			// 検査の一般名を選ぶと、その検査項目を入れる
			tbx_comment_nk.Text = CommentOf(m_comments_nk, cbbx_comment_nk.SelectedIndex, "kensa_item_name");
		}

		private void tbx_ky_number_Leave(object sender, EventArgs e)
		{
			// 連番の始めは 1 から 99999 の数
			string text = tbx_ky_number.Text.Trim();
			// An empty box is accepted and left as is.
			if (text.Length == 0)
			{
				return;
			}
			// A value such as "0" or "100000" fails the range check. The message is shown and
			// focus returns to the box.
			if (!Information.IsNumeric(text) || Conversion.Val(text) < 1 || Conversion.Val(text) > 99999)
			{
				MessageBox.Show((string)global::g.kk.atia(), (string)global::g.kk.atib(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
				tbx_ky_number.Focus();
				return;
			}
			// Rewrites the text through an integer, so "007" becomes "7".
			tbx_ky_number.Text = Conversions.ToString(Conversions.ToInteger(text));
		}

		/// <summary>
		/// Opened from the karte with the record's doctor and flag only: the customer and the pet
		/// are the karte's own.
		/// </summary>
		internal FormPrintSettingCertificate(int job_title, string strDir, bool flg_injection_no)
			: this(job_title, strDir, "", flg_injection_no, global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormConsultHistory.CurrentCustomer, global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormConsultHistory.CurrentKarte)
		{
		}

		// The names the karte's print step reads for the chosen printer and page settings.
		internal Label PrinterNameLabel
		{
			// Returns the label itself, so readers see the printer name ShowPrinter last wrote.
			get { return lbl_prt_name; }
		}

		internal string PaperName
		{
			get { return paper_name; }
		}

		internal string PaperSource
		{
			get { return print_msource; }
		}

		internal string Landscape
		{
			// The g.kk.abpn() value or "0" after the print dialog; after Load it is whatever the
			// registry read returned.
			get { return print_landscape; }
		}

		internal string Color
		{
			get { return print_color; }
		}

		// The comment lists of the heartworm exam (test companies and their comments) and the cat exam
		// (general names and their items), as read at Load.
		private DataTable m_comments_fk = new DataTable();
		private DataTable m_comments_nk = new DataTable();

		/// <summary>
		/// Lists a comment master's names in the box; returns its rows for the comment they stand for.
		/// </summary>
		private DataTable ListComments(ComboBox box, string sql, string name_column)
		{
			// A fresh table per call means a reload replaces the rows rather than appending to
			// them.
			DataTable comments = new DataTable();
			using (System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sql, global::w.ac.ConnectionString2))
			{
				adapter.Fill(comments);
			}
			// Clearing first keeps item i aligned with row i.
			box.Items.Clear();
			foreach (DataRow row in comments.Rows)
			{
				box.Items.Add(Conversions.ToString(row[name_column]));
			}
			return comments;
		}

		private static string CommentOf(DataTable comments, int index, string comment_column)
		{
			// An index out of range, including -1 for no selection, or a DBNull cell gives an
			// empty string.
			if (index < 0 || index >= comments.Rows.Count || Information.IsDBNull(comments.Rows[index][comment_column]))
			{
				return "";
			}
			return Conversions.ToString(comments.Rows[index][comment_column]);
		}

		private void ShowPrinter()
		{
			lbl_prt_name.Text = printer_name;
			lbl_paper_name.Text = paper_name;
			// Chooses between two texts depending on whether the stored landscape value matches
			// g.kk.abpn().
			lbl_land.Text = print_landscape == (string)global::g.kk.abpn() ? (string)global::g.kk.agup() : (string)global::g.kk.aguo();
		}

		/// <summary>
		/// The rabies tag number printed: none, the injection number, or serial numbers from the
		/// number entered.
		/// </summary>
		private void ShowKyNumber()
		{
			// flg_ky_number is true for the inject and serial choices. The number entry is enabled
			// only for serial.
			flg_ky_number = !rbtn_ky_number_none.Checked;
			pnl_ky_number.Enabled = rbtn_ky_number_serial.Checked;
		}

		// The representative box of the tab whose radio button this is (rbtn_director_va → cbbx_repname_va).
		private ComboBox RepNameBox(RadioButton radio)
		{
			// The suffix is taken from the last underscore, so rbtn_director_fi gives "_fi" and
			// then cbbx_repname_fi. The box is found in the form's own Controls, which is where
			// the cbbx_repname_* boxes are added.
			return (ComboBox)Controls["cbbx_repname" + radio.Name.Substring(radio.Name.LastIndexOf('_'))];
		}

		// The copy box of the certificate's kind (none for rabies).
		private bool PrintDupe()
		{
			// Slots follow the tab order. A negative or too large prefAprinttype returns false, so
			// one copy is printed.
			CheckBox[] dupes = new CheckBox[] { cbx_print_dupe_va, cbx_print_dupe_fi, null, cbx_print_dupe_fk, cbx_print_dupe_nk };
			return prefAprinttype >= 0 && prefAprinttype < dupes.Length && dupes[prefAprinttype] != null && dupes[prefAprinttype].Checked;
		}
	}
}
