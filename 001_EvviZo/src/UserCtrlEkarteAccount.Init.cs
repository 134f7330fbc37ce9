/*
 * Builds the control's fixed layout by creating its labels, buttons, text boxes, grids and panels,
 * placing each at set coordinates, and nesting a few inside panels.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Text;
using C1.Win.C1FlexGrid;
using C1.Win.C1SuperTooltip;

namespace EvviZo
{
	public partial class UserCtrlEkarteAccount
	{
		/// <summary>
		/// Layout is suspended on every container before any child is placed and resumed at the
		/// end; the hidden set-contents panel sits exactly over the contents list.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.lbl_karte_no = new Label();
			this.pbx_discount_by_pet = new PictureBox();
			this.gbx_ins = new GroupBox();
			this.lbl_ins_msg = new Label();
			this.lbl_ins_limitdate = new Label();
			this.Label1 = new Label();
			this.lbl_ins_no = new Label();
			this.Label2 = new Label();
			this.lbl_ins_corpname = new Label();
			this.Label15 = new Label();
			this.Label6 = new Label();
			this.Label12 = new Label();
			this.Label13 = new Label();
			this.lbl_consult_date = new Label();
			this.lbl_vet_name = new Label();
			this.lbl_pet_name = new Label();
			this.Label19 = new Label();
			this.Label17 = new Label();
			this.Label21 = new Label();
			this.Label16 = new Label();
			this.Label20 = new Label();
			this.Label14 = new Label();
			this.Panel4 = new Panel();
			this.btn_sort_spec_detail = new Button();
			this.btn_copy_spec_detail = new Button();
			this.pnl_discount = new Panel();
			this.Label57 = new Label();
			this.tbx_discount_by_spec = new TextBox();
			this.btn_change_discount_by_spec = new Button();
			this.FlowLayoutPanel1 = new FlowLayoutPanel();
			this.pnl_diagnosis_anicom_ipet = new Panel();
			this.GroupBox13 = new GroupBox();
			this.btn_do_last_diag_anicom_ipet = new Button();
			this.btn_diagnosis = new Button();
			this.tbx_diagnosis2_anicom_ipet = new TextBox();
			this.tbx_diagnosis1_anicom_ipet = new TextBox();
			this.pnl_diagnosis_pf = new Panel();
			this.GroupBox4 = new GroupBox();
			this.btn_do_last_diag2_pf = new Button();
			this.tbx_diagnosis2_pf = new TextBox();
			this.btn_set_today2 = new Button();
			this.btn_set_yesterday2 = new Button();
			this.btn_diagnosis2_pf = new Button();
			this.btn_onsetdate2_calender = new Button();
			this.Label18 = new Label();
			this.Label22 = new Label();
			this.tbx_onsetdate2_pf = new TextBox();
			this.GroupBox3 = new GroupBox();
			this.btn_do_last_diag1_pf = new Button();
			this.tbx_diagnosis1_pf = new TextBox();
			this.btn_set_today1 = new Button();
			this.btn_set_yesterday1 = new Button();
			this.btn_diagnosis1_pf = new Button();
			this.btn_onsetdate1_calender = new Button();
			this.Label23 = new Label();
			this.Label24 = new Label();
			this.tbx_onsetdate1_pf = new TextBox();
			this.pnl_spec_detail = new Panel();
			this.c1fg_spec_detail = new C1FlexGrid();
			this.Panel5 = new Panel();
			this.lbl_detaillist_subtotal = new Label();
			this.Label25 = new Label();
			this.Panel6 = new Panel();
			this.lbl_detaillist_count = new Label();
			this.Label26 = new Label();
			this.btn_del_select = new Button();
			this.btn_del_all = new Button();
			this.Panel7 = new Panel();
			this.Label27 = new Label();
			this.Label28 = new Label();
			this.tbx_search = new TextBox();
			this.Label29 = new Label();
			this.dbtn_consult_category8 = new DropDownButton();
			this.dbtn_consult_category7 = new DropDownButton();
			this.dbtn_consult_category6 = new DropDownButton();
			this.dbtn_consult_category5 = new DropDownButton();
			this.dbtn_consult_category4 = new DropDownButton();
			this.dbtn_consult_category3 = new DropDownButton();
			this.dbtn_consult_category2 = new DropDownButton();
			this.dbtn_consult_category1 = new DropDownButton();
			this.btn_paste_spec = new Button();
			this.btn_do_lastspec = new Button();
			this.btn_setspec = new Button();
			this.pnl_contentslist = new Panel();
			this.c1fg_contents = new C1FlexGrid();
			this.pnl_contents_disptype = new Panel();
			this.lbl_ryokin_disp_type = new Label();
			this.btn_ryokin_disp_type = new Button();
			this.rbtn_disp_both = new RadioButton();
			this.rbtn_disp_supplement = new RadioButton();
			this.rbtn_disp_normal = new RadioButton();
			this.pnl_set_contents = new Panel();
			this.c1fg_specset = new C1FlexGrid();
			this.btn_dummy_spec_detail = new Button();
			this.Label3 = new Label();
			this.Label4 = new Label();
			this.pnl_cap_spec_list = new Panel();
			this.gbx_ins.SuspendLayout();
			this.Panel4.SuspendLayout();
			this.pnl_discount.SuspendLayout();
			this.FlowLayoutPanel1.SuspendLayout();
			this.pnl_diagnosis_anicom_ipet.SuspendLayout();
			this.GroupBox13.SuspendLayout();
			this.pnl_diagnosis_pf.SuspendLayout();
			this.GroupBox4.SuspendLayout();
			this.GroupBox3.SuspendLayout();
			this.pnl_spec_detail.SuspendLayout();
			this.Panel5.SuspendLayout();
			this.Panel6.SuspendLayout();
			this.Panel7.SuspendLayout();
			this.pnl_contentslist.SuspendLayout();
			this.pnl_contents_disptype.SuspendLayout();
			this.pnl_set_contents.SuspendLayout();
			this.pnl_cap_spec_list.SuspendLayout();
			this.SuspendLayout();
			//
			// lbl_karte_no
			//
			this.lbl_karte_no.Location = new System.Drawing.Point(12, 12);
			this.lbl_karte_no.Name = "lbl_karte_no";
			this.lbl_karte_no.Size = new System.Drawing.Size(100, 20);
			//
			// pbx_discount_by_pet
			//
			this.pbx_discount_by_pet.Location = new System.Drawing.Point(6, 18);
			this.pbx_discount_by_pet.Name = "pbx_discount_by_pet";
			this.pbx_discount_by_pet.Size = new System.Drawing.Size(100, 100);
			this.pbx_discount_by_pet.TabStop = false;
			//
			// gbx_ins
			//
			this.gbx_ins.Location = new System.Drawing.Point(118, 12);
			this.gbx_ins.Name = "gbx_ins";
			this.gbx_ins.Size = new System.Drawing.Size(372, 68);
			this.gbx_ins.TabStop = false;
			//
			// lbl_ins_msg
			//
			this.lbl_ins_msg.Location = new System.Drawing.Point(6, 18);
			this.lbl_ins_msg.Name = "lbl_ins_msg";
			this.lbl_ins_msg.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_ins_limitdate
			//
			this.lbl_ins_limitdate.Location = new System.Drawing.Point(110, 18);
			this.lbl_ins_limitdate.Name = "lbl_ins_limitdate";
			this.lbl_ins_limitdate.Size = new System.Drawing.Size(100, 20);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(496, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_ins_no
			//
			this.lbl_ins_no.Location = new System.Drawing.Point(214, 18);
			this.lbl_ins_no.Name = "lbl_ins_no";
			this.lbl_ins_no.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(602, 12);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_ins_corpname
			//
			this.lbl_ins_corpname.Location = new System.Drawing.Point(6, 42);
			this.lbl_ins_corpname.Name = "lbl_ins_corpname";
			this.lbl_ins_corpname.Size = new System.Drawing.Size(100, 20);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(12, 86);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(118, 86);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(224, 86);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(100, 20);
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(330, 86);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_consult_date
			//
			this.lbl_consult_date.Location = new System.Drawing.Point(436, 86);
			this.lbl_consult_date.Name = "lbl_consult_date";
			this.lbl_consult_date.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vet_name
			//
			this.lbl_vet_name.Location = new System.Drawing.Point(542, 86);
			this.lbl_vet_name.Name = "lbl_vet_name";
			this.lbl_vet_name.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_pet_name
			//
			this.lbl_pet_name.Location = new System.Drawing.Point(648, 86);
			this.lbl_pet_name.Name = "lbl_pet_name";
			this.lbl_pet_name.Size = new System.Drawing.Size(100, 20);
			//
			// Label19
			//
			this.Label19.Location = new System.Drawing.Point(12, 112);
			this.Label19.Name = "Label19";
			this.Label19.Size = new System.Drawing.Size(100, 20);
			//
			// Label17
			//
			this.Label17.Location = new System.Drawing.Point(118, 112);
			this.Label17.Name = "Label17";
			this.Label17.Size = new System.Drawing.Size(100, 20);
			//
			// Label21
			//
			this.Label21.Location = new System.Drawing.Point(224, 112);
			this.Label21.Name = "Label21";
			this.Label21.Size = new System.Drawing.Size(100, 20);
			//
			// Label16
			//
			this.Label16.Location = new System.Drawing.Point(330, 112);
			this.Label16.Name = "Label16";
			this.Label16.Size = new System.Drawing.Size(100, 20);
			//
			// Label20
			//
			this.Label20.Location = new System.Drawing.Point(436, 112);
			this.Label20.Name = "Label20";
			this.Label20.Size = new System.Drawing.Size(100, 20);
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(542, 112);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// Panel4
			//
			this.Panel4.Location = new System.Drawing.Point(12, 138);
			this.Panel4.Name = "Panel4";
			this.Panel4.Size = new System.Drawing.Size(200, 120);
			//
			// btn_sort_spec_detail
			//
			this.btn_sort_spec_detail.Location = new System.Drawing.Point(218, 138);
			this.btn_sort_spec_detail.Name = "btn_sort_spec_detail";
			this.btn_sort_spec_detail.Size = new System.Drawing.Size(88, 28);
			this.btn_sort_spec_detail.TabIndex = 23;
			this.btn_sort_spec_detail.UseVisualStyleBackColor = true;
			//
			// btn_copy_spec_detail
			//
			this.btn_copy_spec_detail.Location = new System.Drawing.Point(312, 138);
			this.btn_copy_spec_detail.Name = "btn_copy_spec_detail";
			this.btn_copy_spec_detail.Size = new System.Drawing.Size(88, 28);
			this.btn_copy_spec_detail.TabIndex = 24;
			this.btn_copy_spec_detail.Text = "コピー";
			this.btn_copy_spec_detail.UseVisualStyleBackColor = true;
			//
			// pnl_discount
			//
			this.pnl_discount.Location = new System.Drawing.Point(406, 138);
			this.pnl_discount.Name = "pnl_discount";
			this.pnl_discount.Size = new System.Drawing.Size(372, 124);
			//
			// Label57
			//
			this.Label57.Location = new System.Drawing.Point(12, 268);
			this.Label57.Name = "Label57";
			this.Label57.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_discount_by_spec
			//
			this.tbx_discount_by_spec.Location = new System.Drawing.Point(110, 18);
			this.tbx_discount_by_spec.Name = "tbx_discount_by_spec";
			this.tbx_discount_by_spec.Size = new System.Drawing.Size(160, 23);
			this.tbx_discount_by_spec.TabIndex = 27;
			//
			// btn_change_discount_by_spec
			//
			this.btn_change_discount_by_spec.Location = new System.Drawing.Point(118, 268);
			this.btn_change_discount_by_spec.Name = "btn_change_discount_by_spec";
			this.btn_change_discount_by_spec.Size = new System.Drawing.Size(88, 28);
			this.btn_change_discount_by_spec.TabIndex = 28;
			this.btn_change_discount_by_spec.UseVisualStyleBackColor = true;
			//
			// FlowLayoutPanel1
			//
			this.FlowLayoutPanel1.Location = new System.Drawing.Point(212, 268);
			this.FlowLayoutPanel1.Name = "FlowLayoutPanel1";
			this.FlowLayoutPanel1.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_diagnosis_anicom_ipet
			//
			this.pnl_diagnosis_anicom_ipet.Location = new System.Drawing.Point(418, 268);
			this.pnl_diagnosis_anicom_ipet.Name = "pnl_diagnosis_anicom_ipet";
			this.pnl_diagnosis_anicom_ipet.Size = new System.Drawing.Size(200, 120);
			//
			// GroupBox13
			//
			this.GroupBox13.Location = new System.Drawing.Point(12, 394);
			this.GroupBox13.Name = "GroupBox13";
			this.GroupBox13.Size = new System.Drawing.Size(200, 120);
			this.GroupBox13.TabStop = false;
			//
			// btn_do_last_diag_anicom_ipet
			//
			this.btn_do_last_diag_anicom_ipet.Location = new System.Drawing.Point(218, 394);
			this.btn_do_last_diag_anicom_ipet.Name = "btn_do_last_diag_anicom_ipet";
			this.btn_do_last_diag_anicom_ipet.Size = new System.Drawing.Size(88, 28);
			this.btn_do_last_diag_anicom_ipet.TabIndex = 32;
			this.btn_do_last_diag_anicom_ipet.UseVisualStyleBackColor = true;
			//
			// btn_diagnosis
			//
			this.btn_diagnosis.Location = new System.Drawing.Point(312, 394);
			this.btn_diagnosis.Name = "btn_diagnosis";
			this.btn_diagnosis.Size = new System.Drawing.Size(88, 28);
			this.btn_diagnosis.TabIndex = 33;
			this.btn_diagnosis.UseVisualStyleBackColor = true;
			//
			// tbx_diagnosis2_anicom_ipet
			//
			this.tbx_diagnosis2_anicom_ipet.Location = new System.Drawing.Point(406, 394);
			this.tbx_diagnosis2_anicom_ipet.Name = "tbx_diagnosis2_anicom_ipet";
			this.tbx_diagnosis2_anicom_ipet.Size = new System.Drawing.Size(160, 23);
			this.tbx_diagnosis2_anicom_ipet.TabIndex = 34;
			//
			// tbx_diagnosis1_anicom_ipet
			//
			this.tbx_diagnosis1_anicom_ipet.Location = new System.Drawing.Point(572, 394);
			this.tbx_diagnosis1_anicom_ipet.Name = "tbx_diagnosis1_anicom_ipet";
			this.tbx_diagnosis1_anicom_ipet.Size = new System.Drawing.Size(160, 23);
			this.tbx_diagnosis1_anicom_ipet.TabIndex = 35;
			//
			// pnl_diagnosis_pf
			//
			this.pnl_diagnosis_pf.Location = new System.Drawing.Point(12, 520);
			this.pnl_diagnosis_pf.Name = "pnl_diagnosis_pf";
			this.pnl_diagnosis_pf.Size = new System.Drawing.Size(200, 120);
			//
			// GroupBox4
			//
			this.GroupBox4.Location = new System.Drawing.Point(218, 520);
			this.GroupBox4.Name = "GroupBox4";
			this.GroupBox4.Size = new System.Drawing.Size(200, 120);
			this.GroupBox4.TabStop = false;
			//
			// btn_do_last_diag2_pf
			//
			this.btn_do_last_diag2_pf.Location = new System.Drawing.Point(424, 520);
			this.btn_do_last_diag2_pf.Name = "btn_do_last_diag2_pf";
			this.btn_do_last_diag2_pf.Size = new System.Drawing.Size(88, 28);
			this.btn_do_last_diag2_pf.TabIndex = 38;
			this.btn_do_last_diag2_pf.UseVisualStyleBackColor = true;
			//
			// tbx_diagnosis2_pf
			//
			this.tbx_diagnosis2_pf.Location = new System.Drawing.Point(518, 520);
			this.tbx_diagnosis2_pf.Name = "tbx_diagnosis2_pf";
			this.tbx_diagnosis2_pf.Size = new System.Drawing.Size(160, 23);
			this.tbx_diagnosis2_pf.TabIndex = 39;
			//
			// btn_set_today2
			//
			this.btn_set_today2.Location = new System.Drawing.Point(684, 520);
			this.btn_set_today2.Name = "btn_set_today2";
			this.btn_set_today2.Size = new System.Drawing.Size(88, 28);
			this.btn_set_today2.TabIndex = 40;
			this.btn_set_today2.Text = "設定";
			this.btn_set_today2.UseVisualStyleBackColor = true;
			//
			// btn_set_yesterday2
			//
			this.btn_set_yesterday2.Location = new System.Drawing.Point(12, 646);
			this.btn_set_yesterday2.Name = "btn_set_yesterday2";
			this.btn_set_yesterday2.Size = new System.Drawing.Size(88, 28);
			this.btn_set_yesterday2.TabIndex = 41;
			this.btn_set_yesterday2.Text = "設定";
			this.btn_set_yesterday2.UseVisualStyleBackColor = true;
			//
			// btn_diagnosis2_pf
			//
			this.btn_diagnosis2_pf.Location = new System.Drawing.Point(106, 646);
			this.btn_diagnosis2_pf.Name = "btn_diagnosis2_pf";
			this.btn_diagnosis2_pf.Size = new System.Drawing.Size(88, 28);
			this.btn_diagnosis2_pf.TabIndex = 42;
			this.btn_diagnosis2_pf.UseVisualStyleBackColor = true;
			//
			// btn_onsetdate2_calender
			//
			this.btn_onsetdate2_calender.Location = new System.Drawing.Point(200, 646);
			this.btn_onsetdate2_calender.Name = "btn_onsetdate2_calender";
			this.btn_onsetdate2_calender.Size = new System.Drawing.Size(88, 28);
			this.btn_onsetdate2_calender.TabIndex = 43;
			this.btn_onsetdate2_calender.UseVisualStyleBackColor = true;
			//
			// Label18
			//
			this.Label18.Location = new System.Drawing.Point(294, 646);
			this.Label18.Name = "Label18";
			this.Label18.Size = new System.Drawing.Size(100, 20);
			//
			// Label22
			//
			this.Label22.Location = new System.Drawing.Point(400, 646);
			this.Label22.Name = "Label22";
			this.Label22.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_onsetdate2_pf
			//
			this.tbx_onsetdate2_pf.Location = new System.Drawing.Point(506, 646);
			this.tbx_onsetdate2_pf.Name = "tbx_onsetdate2_pf";
			this.tbx_onsetdate2_pf.Size = new System.Drawing.Size(160, 23);
			this.tbx_onsetdate2_pf.TabIndex = 46;
			//
			// GroupBox3
			//
			this.GroupBox3.Location = new System.Drawing.Point(12, 680);
			this.GroupBox3.Name = "GroupBox3";
			this.GroupBox3.Size = new System.Drawing.Size(200, 120);
			this.GroupBox3.TabStop = false;
			//
			// btn_do_last_diag1_pf
			//
			this.btn_do_last_diag1_pf.Location = new System.Drawing.Point(218, 680);
			this.btn_do_last_diag1_pf.Name = "btn_do_last_diag1_pf";
			this.btn_do_last_diag1_pf.Size = new System.Drawing.Size(88, 28);
			this.btn_do_last_diag1_pf.TabIndex = 48;
			this.btn_do_last_diag1_pf.UseVisualStyleBackColor = true;
			//
			// tbx_diagnosis1_pf
			//
			this.tbx_diagnosis1_pf.Location = new System.Drawing.Point(312, 680);
			this.tbx_diagnosis1_pf.Name = "tbx_diagnosis1_pf";
			this.tbx_diagnosis1_pf.Size = new System.Drawing.Size(160, 23);
			this.tbx_diagnosis1_pf.TabIndex = 49;
			//
			// btn_set_today1
			//
			this.btn_set_today1.Location = new System.Drawing.Point(478, 680);
			this.btn_set_today1.Name = "btn_set_today1";
			this.btn_set_today1.Size = new System.Drawing.Size(88, 28);
			this.btn_set_today1.TabIndex = 50;
			this.btn_set_today1.Text = "設定";
			this.btn_set_today1.UseVisualStyleBackColor = true;
			//
			// btn_set_yesterday1
			//
			this.btn_set_yesterday1.Location = new System.Drawing.Point(572, 680);
			this.btn_set_yesterday1.Name = "btn_set_yesterday1";
			this.btn_set_yesterday1.Size = new System.Drawing.Size(88, 28);
			this.btn_set_yesterday1.TabIndex = 51;
			this.btn_set_yesterday1.Text = "設定";
			this.btn_set_yesterday1.UseVisualStyleBackColor = true;
			//
			// btn_diagnosis1_pf
			//
			this.btn_diagnosis1_pf.Location = new System.Drawing.Point(666, 680);
			this.btn_diagnosis1_pf.Name = "btn_diagnosis1_pf";
			this.btn_diagnosis1_pf.Size = new System.Drawing.Size(88, 28);
			this.btn_diagnosis1_pf.TabIndex = 52;
			this.btn_diagnosis1_pf.UseVisualStyleBackColor = true;
			//
			// btn_onsetdate1_calender
			//
			this.btn_onsetdate1_calender.Location = new System.Drawing.Point(12, 806);
			this.btn_onsetdate1_calender.Name = "btn_onsetdate1_calender";
			this.btn_onsetdate1_calender.Size = new System.Drawing.Size(88, 28);
			this.btn_onsetdate1_calender.TabIndex = 53;
			this.btn_onsetdate1_calender.UseVisualStyleBackColor = true;
			//
			// Label23
			//
			this.Label23.Location = new System.Drawing.Point(106, 806);
			this.Label23.Name = "Label23";
			this.Label23.Size = new System.Drawing.Size(100, 20);
			//
			// Label24
			//
			this.Label24.Location = new System.Drawing.Point(212, 806);
			this.Label24.Name = "Label24";
			this.Label24.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_onsetdate1_pf
			//
			this.tbx_onsetdate1_pf.Location = new System.Drawing.Point(318, 806);
			this.tbx_onsetdate1_pf.Name = "tbx_onsetdate1_pf";
			this.tbx_onsetdate1_pf.Size = new System.Drawing.Size(160, 23);
			this.tbx_onsetdate1_pf.TabIndex = 56;
			//
			// pnl_spec_detail
			//
			this.pnl_spec_detail.Location = new System.Drawing.Point(12, 840);
			this.pnl_spec_detail.Name = "pnl_spec_detail";
			this.pnl_spec_detail.Size = new System.Drawing.Size(372, 228);
			//
			// c1fg_spec_detail
			//
			this.c1fg_spec_detail.Location = new System.Drawing.Point(6, 22);
			this.c1fg_spec_detail.Name = "c1fg_spec_detail";
			this.c1fg_spec_detail.Rows.Count = 1;
			this.c1fg_spec_detail.Size = new System.Drawing.Size(400, 200);
			this.c1fg_spec_detail.TabIndex = 58;
			//
			// Panel5
			//
			this.Panel5.Location = new System.Drawing.Point(390, 840);
			this.Panel5.Name = "Panel5";
			this.Panel5.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_detaillist_subtotal
			//
			this.lbl_detaillist_subtotal.Location = new System.Drawing.Point(596, 840);
			this.lbl_detaillist_subtotal.Name = "lbl_detaillist_subtotal";
			this.lbl_detaillist_subtotal.Size = new System.Drawing.Size(100, 20);
			//
			// Label25
			//
			this.Label25.Location = new System.Drawing.Point(12, 1074);
			this.Label25.Name = "Label25";
			this.Label25.Size = new System.Drawing.Size(100, 20);
			//
			// Panel6
			//
			this.Panel6.Location = new System.Drawing.Point(118, 1074);
			this.Panel6.Name = "Panel6";
			this.Panel6.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_detaillist_count
			//
			this.lbl_detaillist_count.Location = new System.Drawing.Point(324, 1074);
			this.lbl_detaillist_count.Name = "lbl_detaillist_count";
			this.lbl_detaillist_count.Size = new System.Drawing.Size(100, 20);
			//
			// Label26
			//
			this.Label26.Location = new System.Drawing.Point(430, 1074);
			this.Label26.Name = "Label26";
			this.Label26.Size = new System.Drawing.Size(100, 20);
			//
			// btn_del_select
			//
			this.btn_del_select.Location = new System.Drawing.Point(536, 1074);
			this.btn_del_select.Name = "btn_del_select";
			this.btn_del_select.Size = new System.Drawing.Size(88, 28);
			this.btn_del_select.TabIndex = 65;
			this.btn_del_select.Text = "削除";
			this.btn_del_select.UseVisualStyleBackColor = true;
			//
			// btn_del_all
			//
			this.btn_del_all.Location = new System.Drawing.Point(630, 1074);
			this.btn_del_all.Name = "btn_del_all";
			this.btn_del_all.Size = new System.Drawing.Size(88, 28);
			this.btn_del_all.TabIndex = 66;
			this.btn_del_all.Text = "削除";
			this.btn_del_all.UseVisualStyleBackColor = true;
			//
			// Panel7
			//
			this.Panel7.Location = new System.Drawing.Point(12, 1200);
			this.Panel7.Name = "Panel7";
			this.Panel7.Size = new System.Drawing.Size(200, 120);
			//
			// Label27
			//
			this.Label27.Location = new System.Drawing.Point(218, 1200);
			this.Label27.Name = "Label27";
			this.Label27.Size = new System.Drawing.Size(100, 20);
			//
			// Label28
			//
			this.Label28.Location = new System.Drawing.Point(324, 1200);
			this.Label28.Name = "Label28";
			this.Label28.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_search
			//
			this.tbx_search.Location = new System.Drawing.Point(430, 1200);
			this.tbx_search.Name = "tbx_search";
			this.tbx_search.Size = new System.Drawing.Size(160, 23);
			this.tbx_search.TabIndex = 70;
			//
			// Label29
			//
			this.Label29.Location = new System.Drawing.Point(596, 1200);
			this.Label29.Name = "Label29";
			this.Label29.Size = new System.Drawing.Size(100, 20);
			//
			// dbtn_consult_category8
			//
			this.dbtn_consult_category8.Location = new System.Drawing.Point(702, 1200);
			this.dbtn_consult_category8.Name = "dbtn_consult_category8";
			this.dbtn_consult_category8.Size = new System.Drawing.Size(88, 28);
			this.dbtn_consult_category8.TabIndex = 72;
			this.dbtn_consult_category8.UseVisualStyleBackColor = true;
			//
			// dbtn_consult_category7
			//
			this.dbtn_consult_category7.Location = new System.Drawing.Point(12, 1326);
			this.dbtn_consult_category7.Name = "dbtn_consult_category7";
			this.dbtn_consult_category7.Size = new System.Drawing.Size(88, 28);
			this.dbtn_consult_category7.TabIndex = 73;
			this.dbtn_consult_category7.UseVisualStyleBackColor = true;
			//
			// dbtn_consult_category6
			//
			this.dbtn_consult_category6.Location = new System.Drawing.Point(106, 1326);
			this.dbtn_consult_category6.Name = "dbtn_consult_category6";
			this.dbtn_consult_category6.Size = new System.Drawing.Size(88, 28);
			this.dbtn_consult_category6.TabIndex = 74;
			this.dbtn_consult_category6.UseVisualStyleBackColor = true;
			//
			// dbtn_consult_category5
			//
			this.dbtn_consult_category5.Location = new System.Drawing.Point(200, 1326);
			this.dbtn_consult_category5.Name = "dbtn_consult_category5";
			this.dbtn_consult_category5.Size = new System.Drawing.Size(88, 28);
			this.dbtn_consult_category5.TabIndex = 75;
			this.dbtn_consult_category5.UseVisualStyleBackColor = true;
			//
			// dbtn_consult_category4
			//
			this.dbtn_consult_category4.Location = new System.Drawing.Point(294, 1326);
			this.dbtn_consult_category4.Name = "dbtn_consult_category4";
			this.dbtn_consult_category4.Size = new System.Drawing.Size(88, 28);
			this.dbtn_consult_category4.TabIndex = 76;
			this.dbtn_consult_category4.UseVisualStyleBackColor = true;
			//
			// dbtn_consult_category3
			//
			this.dbtn_consult_category3.Location = new System.Drawing.Point(388, 1326);
			this.dbtn_consult_category3.Name = "dbtn_consult_category3";
			this.dbtn_consult_category3.Size = new System.Drawing.Size(88, 28);
			this.dbtn_consult_category3.TabIndex = 77;
			this.dbtn_consult_category3.UseVisualStyleBackColor = true;
			//
			// dbtn_consult_category2
			//
			this.dbtn_consult_category2.Location = new System.Drawing.Point(482, 1326);
			this.dbtn_consult_category2.Name = "dbtn_consult_category2";
			this.dbtn_consult_category2.Size = new System.Drawing.Size(88, 28);
			this.dbtn_consult_category2.TabIndex = 78;
			this.dbtn_consult_category2.UseVisualStyleBackColor = true;
			//
			// dbtn_consult_category1
			//
			this.dbtn_consult_category1.Location = new System.Drawing.Point(576, 1326);
			this.dbtn_consult_category1.Name = "dbtn_consult_category1";
			this.dbtn_consult_category1.Size = new System.Drawing.Size(88, 28);
			this.dbtn_consult_category1.TabIndex = 79;
			this.dbtn_consult_category1.UseVisualStyleBackColor = true;
			//
			// btn_paste_spec
			//
			this.btn_paste_spec.Location = new System.Drawing.Point(670, 1326);
			this.btn_paste_spec.Name = "btn_paste_spec";
			this.btn_paste_spec.Size = new System.Drawing.Size(88, 28);
			this.btn_paste_spec.TabIndex = 80;
			this.btn_paste_spec.UseVisualStyleBackColor = true;
			//
			// btn_do_lastspec
			//
			this.btn_do_lastspec.Location = new System.Drawing.Point(12, 1360);
			this.btn_do_lastspec.Name = "btn_do_lastspec";
			this.btn_do_lastspec.Size = new System.Drawing.Size(88, 28);
			this.btn_do_lastspec.TabIndex = 81;
			this.btn_do_lastspec.UseVisualStyleBackColor = true;
			//
			// btn_setspec
			//
			this.btn_setspec.Location = new System.Drawing.Point(106, 1360);
			this.btn_setspec.Name = "btn_setspec";
			this.btn_setspec.Size = new System.Drawing.Size(88, 28);
			this.btn_setspec.TabIndex = 82;
			this.btn_setspec.UseVisualStyleBackColor = true;
			//
			// pnl_contentslist
			//
			this.pnl_contentslist.Controls.Add(this.c1fg_contents);
			this.pnl_contentslist.Location = new System.Drawing.Point(12, 1486);
			this.pnl_contentslist.Name = "pnl_contentslist";
			this.pnl_contentslist.Size = new System.Drawing.Size(400, 200);
			//
			// c1fg_contents
			//
			this.c1fg_contents.Dock = System.Windows.Forms.DockStyle.Fill;
			this.c1fg_contents.Name = "c1fg_contents";
			this.c1fg_contents.Size = new System.Drawing.Size(400, 200);
			this.c1fg_contents.TabIndex = 84;
			//
			// pnl_contents_disptype
			//
			this.pnl_contents_disptype.Location = new System.Drawing.Point(418, 1486);
			this.pnl_contents_disptype.Name = "pnl_contents_disptype";
			this.pnl_contents_disptype.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_ryokin_disp_type
			//
			this.lbl_ryokin_disp_type.Location = new System.Drawing.Point(624, 1486);
			this.lbl_ryokin_disp_type.Name = "lbl_ryokin_disp_type";
			this.lbl_ryokin_disp_type.Size = new System.Drawing.Size(100, 20);
			//
			// btn_ryokin_disp_type
			//
			this.btn_ryokin_disp_type.Location = new System.Drawing.Point(12, 1692);
			this.btn_ryokin_disp_type.Name = "btn_ryokin_disp_type";
			this.btn_ryokin_disp_type.Size = new System.Drawing.Size(88, 28);
			this.btn_ryokin_disp_type.TabIndex = 87;
			this.btn_ryokin_disp_type.UseVisualStyleBackColor = true;
			//
			// rbtn_disp_both
			//
			this.rbtn_disp_both.Location = new System.Drawing.Point(106, 1692);
			this.rbtn_disp_both.Name = "rbtn_disp_both";
			this.rbtn_disp_both.Size = new System.Drawing.Size(120, 20);
			this.rbtn_disp_both.TabIndex = 88;
			this.rbtn_disp_both.UseVisualStyleBackColor = true;
			//
			// rbtn_disp_supplement
			//
			this.rbtn_disp_supplement.Location = new System.Drawing.Point(232, 1692);
			this.rbtn_disp_supplement.Name = "rbtn_disp_supplement";
			this.rbtn_disp_supplement.Size = new System.Drawing.Size(120, 20);
			this.rbtn_disp_supplement.TabIndex = 89;
			this.rbtn_disp_supplement.UseVisualStyleBackColor = true;
			//
			// rbtn_disp_normal
			//
			this.rbtn_disp_normal.Location = new System.Drawing.Point(358, 1692);
			this.rbtn_disp_normal.Name = "rbtn_disp_normal";
			this.rbtn_disp_normal.Size = new System.Drawing.Size(120, 20);
			this.rbtn_disp_normal.TabIndex = 90;
			this.rbtn_disp_normal.UseVisualStyleBackColor = true;
			//
			// pnl_set_contents
			//
			this.pnl_set_contents.Controls.Add(this.c1fg_specset);
			this.pnl_set_contents.Location = new System.Drawing.Point(12, 1486);
			this.pnl_set_contents.Name = "pnl_set_contents";
			this.pnl_set_contents.Size = new System.Drawing.Size(400, 200);
			this.pnl_set_contents.Visible = false;
			//
			// c1fg_specset
			//
			this.c1fg_specset.Dock = System.Windows.Forms.DockStyle.Fill;
			this.c1fg_specset.Name = "c1fg_specset";
			this.c1fg_specset.Size = new System.Drawing.Size(400, 200);
			this.c1fg_specset.TabIndex = 92;
			//
			// btn_dummy_spec_detail
			//
			this.btn_dummy_spec_detail.Location = new System.Drawing.Point(418, 1818);
			this.btn_dummy_spec_detail.Name = "btn_dummy_spec_detail";
			this.btn_dummy_spec_detail.Size = new System.Drawing.Size(88, 28);
			this.btn_dummy_spec_detail.TabIndex = 93;
			this.btn_dummy_spec_detail.UseVisualStyleBackColor = true;
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(512, 1818);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(618, 1818);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_cap_spec_list
			//
			this.pnl_cap_spec_list.Location = new System.Drawing.Point(12, 2024);
			this.pnl_cap_spec_list.Name = "pnl_cap_spec_list";
			this.pnl_cap_spec_list.Size = new System.Drawing.Size(200, 120);
			this.pnl_discount.Controls.Add(this.pbx_discount_by_pet);
			this.gbx_ins.Controls.Add(this.lbl_ins_msg);
			this.gbx_ins.Controls.Add(this.lbl_ins_limitdate);
			this.gbx_ins.Controls.Add(this.lbl_ins_no);
			this.gbx_ins.Controls.Add(this.lbl_ins_corpname);
			this.pnl_discount.Controls.Add(this.tbx_discount_by_spec);
			this.pnl_spec_detail.Controls.Add(this.c1fg_spec_detail);
			//
			// UserCtrlEkarteAccount
			//
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Size = new System.Drawing.Size(820, 2156);
			this.Controls.Add(this.pnl_cap_spec_list);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.btn_dummy_spec_detail);
			this.Controls.Add(this.pnl_set_contents);
			this.Controls.Add(this.rbtn_disp_normal);
			this.Controls.Add(this.rbtn_disp_supplement);
			this.Controls.Add(this.rbtn_disp_both);
			this.Controls.Add(this.btn_ryokin_disp_type);
			this.Controls.Add(this.lbl_ryokin_disp_type);
			this.Controls.Add(this.pnl_contents_disptype);
			this.Controls.Add(this.pnl_contentslist);
			this.Controls.Add(this.btn_setspec);
			this.Controls.Add(this.btn_do_lastspec);
			this.Controls.Add(this.btn_paste_spec);
			this.Controls.Add(this.dbtn_consult_category1);
			this.Controls.Add(this.dbtn_consult_category2);
			this.Controls.Add(this.dbtn_consult_category3);
			this.Controls.Add(this.dbtn_consult_category4);
			this.Controls.Add(this.dbtn_consult_category5);
			this.Controls.Add(this.dbtn_consult_category6);
			this.Controls.Add(this.dbtn_consult_category7);
			this.Controls.Add(this.dbtn_consult_category8);
			this.Controls.Add(this.Label29);
			this.Controls.Add(this.tbx_search);
			this.Controls.Add(this.Label28);
			this.Controls.Add(this.Label27);
			this.Controls.Add(this.Panel7);
			this.Controls.Add(this.btn_del_all);
			this.Controls.Add(this.btn_del_select);
			this.Controls.Add(this.Label26);
			this.Controls.Add(this.lbl_detaillist_count);
			this.Controls.Add(this.Panel6);
			this.Controls.Add(this.Label25);
			this.Controls.Add(this.lbl_detaillist_subtotal);
			this.Controls.Add(this.Panel5);
			this.Controls.Add(this.pnl_spec_detail);
			this.Controls.Add(this.tbx_onsetdate1_pf);
			this.Controls.Add(this.Label24);
			this.Controls.Add(this.Label23);
			this.Controls.Add(this.btn_onsetdate1_calender);
			this.Controls.Add(this.btn_diagnosis1_pf);
			this.Controls.Add(this.btn_set_yesterday1);
			this.Controls.Add(this.btn_set_today1);
			this.Controls.Add(this.tbx_diagnosis1_pf);
			this.Controls.Add(this.btn_do_last_diag1_pf);
			this.Controls.Add(this.GroupBox3);
			this.Controls.Add(this.tbx_onsetdate2_pf);
			this.Controls.Add(this.Label22);
			this.Controls.Add(this.Label18);
			this.Controls.Add(this.btn_onsetdate2_calender);
			this.Controls.Add(this.btn_diagnosis2_pf);
			this.Controls.Add(this.btn_set_yesterday2);
			this.Controls.Add(this.btn_set_today2);
			this.Controls.Add(this.tbx_diagnosis2_pf);
			this.Controls.Add(this.btn_do_last_diag2_pf);
			this.Controls.Add(this.GroupBox4);
			this.Controls.Add(this.pnl_diagnosis_pf);
			this.Controls.Add(this.tbx_diagnosis1_anicom_ipet);
			this.Controls.Add(this.tbx_diagnosis2_anicom_ipet);
			this.Controls.Add(this.btn_diagnosis);
			this.Controls.Add(this.btn_do_last_diag_anicom_ipet);
			this.Controls.Add(this.GroupBox13);
			this.Controls.Add(this.pnl_diagnosis_anicom_ipet);
			this.Controls.Add(this.FlowLayoutPanel1);
			this.Controls.Add(this.btn_change_discount_by_spec);
			this.Controls.Add(this.Label57);
			this.Controls.Add(this.pnl_discount);
			this.Controls.Add(this.btn_copy_spec_detail);
			this.Controls.Add(this.btn_sort_spec_detail);
			this.Controls.Add(this.Panel4);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label20);
			this.Controls.Add(this.Label16);
			this.Controls.Add(this.Label21);
			this.Controls.Add(this.Label17);
			this.Controls.Add(this.Label19);
			this.Controls.Add(this.lbl_pet_name);
			this.Controls.Add(this.lbl_vet_name);
			this.Controls.Add(this.lbl_consult_date);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.gbx_ins);
			this.Controls.Add(this.lbl_karte_no);
			this.Name = "UserCtrlEkarteAccount";
			this.gbx_ins.ResumeLayout(false);
			this.Panel4.ResumeLayout(false);
			this.pnl_discount.ResumeLayout(false);
			this.FlowLayoutPanel1.ResumeLayout(false);
			this.pnl_diagnosis_anicom_ipet.ResumeLayout(false);
			this.GroupBox13.ResumeLayout(false);
			this.pnl_diagnosis_pf.ResumeLayout(false);
			this.GroupBox4.ResumeLayout(false);
			this.GroupBox3.ResumeLayout(false);
			this.pnl_spec_detail.ResumeLayout(false);
			this.Panel5.ResumeLayout(false);
			this.Panel6.ResumeLayout(false);
			this.Panel7.ResumeLayout(false);
			this.pnl_contentslist.ResumeLayout(false);
			this.pnl_contents_disptype.ResumeLayout(false);
			this.pnl_set_contents.ResumeLayout(false);
			this.pnl_cap_spec_list.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
