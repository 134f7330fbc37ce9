using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using C1.Win.C1Command;

namespace EvviZo
{
	public partial class DialogEkarteTreatAndPs
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.pnl_btns = new Panel();
			this.btn_ok = new Button();
			this.btn_cancel = new Button();
			this.btn_edit = new Button();
			this.pnl_medical_ls = new Panel();
			this.c1fg_medicine_list = new C1FlexGrid();
			this.lbl_name = new Label();
			this.lbl_amount = new Label();
			this.lbl_admin = new Label();
			this.lbl_dose = new Label();
			this.tbx_name = new TextBox();
			this.tbx_amount1 = new TextBox();
			this.pnl_admin_method = new Panel();
			this.pnl_admin_count = new Panel();
			this.updown_dose_days = new NumericUpDown();
			this.updown_dose_count = new NumericUpDown();
			this.rbtn_admin_IM = new RadioButton();
			this.rbtn_admin_PO = new RadioButton();
			this.rbtn_admin_IV = new RadioButton();
			this.rbtn_admin_SC = new RadioButton();
			this.rbtn_admin_QID = new RadioButton();
			this.rbtn_admin_SID = new RadioButton();
			this.rbtn_admin_TID = new RadioButton();
			this.rbtn_admin_BID = new RadioButton();
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.pnl_dose0 = new Panel();
			this.pnl_amount_unit = new Panel();
			this.rbtn_unit_packet = new RadioButton();
			this.rbtn_unit_TANNI = new RadioButton();
			this.rbtn_unit_count = new RadioButton();
			this.rbtn_unit_mg = new RadioButton();
			this.rbtn_unit_ml = new RadioButton();
			this.rbtn_admin_One = new RadioButton();
			this.pnl_ps_input = new Panel();
			this.btn_add = new Button();
			this.c1fg_prescription_list = new C1FlexGrid();
			this.Label3 = new Label();
			this.tbx_search = new TextBox();
			this.cbbx_medical_type = new ComboBox();
			this.btn_all = new Button();
			this.Label7 = new Label();
			this.Label5 = new Label();
			this.Label4 = new Label();
			this.cbbx_efficacy_type = new ComboBox();
			this.btn_edit_cancel = new Button();
			this.Label6 = new Label();
			this.pnl_ps_ls = new Panel();
			this.lbl_msg = new Label();
			this.lbl_efficacy = new Label();
			this.Label9 = new Label();
			this.Label10 = new Label();
			this.lbl_admin_dose = new Label();
			this.Panel1 = new Panel();
			this.btn_detail = new Button();
			this.Label8 = new Label();
			this.pnl_medical_detail = new Panel();
			this.cbbx_amount2 = new ComboBox();
			this.rbtn_unit_drop = new RadioButton();
			this.rbtn_unit_tablet = new RadioButton();
			this.btn_admin_user_count_week = new Button();
			this.rbtn_admin_ear = new RadioButton();
			this.rbtn_admin_nose = new RadioButton();
			this.rbtn_admin_eye = new RadioButton();
			this.rbtn_unit_user = new RadioButton();
			this.tbx_admin_user_count = new TextBox();
			this.rbtn_admin_user_count = new RadioButton();
			this.tbx_unit_user = new TextBox();
			this.Label11 = new Label();
			this.rbtn_admin_EOD = new RadioButton();
			this.btn_ps_set3 = new Button();
			this.btn_ps_set2 = new Button();
			this.btn_ps_set1 = new Button();
			this.btn_ps_set1_add = new Button();
			this.btn_ps_set3_add = new Button();
			this.btn_ps_set2_add = new Button();
			this.rbtn_admin_user_method = new RadioButton();
			this.cbbx_admin_user_method = new ComboBox();
			this.pnl_ps_set = new Panel();
			this.btn_ps_last_do = new Button();
			this.tbx_comment = new TextBox();
			this.Label12 = new Label();
			this.btn_del_ps_set = new Button();
			this.Label13 = new Label();
			this.lbl_ps_caution = new Label();
			this.pnl_ps_caution = new Panel();
			this.C1DockingTab1 = new C1DockingTab();
			this.C1DockingTabPage2 = new C1DockingTabPage();
			this.pnl_spec_detail_simple = new Panel();
			this.cbbx_specselect_edit_disp = new ComboBox();
			this.cbbx_specselect = new ComboBox();
			this.Label23 = new Label();
			this.c1fg_spec_detail_simple = new C1FlexGrid();
			this.C1DockingTabPage3 = new C1DockingTabPage();
			this.pnl_ekarte_account = new Panel();
			this.Label37 = new Label();
			this.btn_dummy = new Button();
			this.lbl_DEBUG = new Label();
			this.C1DockingTabPage1 = new C1DockingTabPage();
			this.Label26 = new Label();
			this.pnl_treat_items = new Panel();
			this.pnl_treat = new Panel();
			this.btn_treat_last_do = new Button();
			this.btn_treat_undo = new Button();
			this.Label14 = new Label();
			this.tbx_treat = new TextBox();
			this.pnl_spec_editing_by_btn = new Panel();
			this.lbl_spec_editing = new Label();
			this.cbbx_dose_count = new ComboBox();
			this.pnl_dose = new Panel();
			this.Label15 = new Label();
			this.Label16 = new Label();
			this.cbbx_dose_days = new ComboBox();
			this.pnl_btns.SuspendLayout();
			this.pnl_medical_ls.SuspendLayout();
			this.pnl_admin_method.SuspendLayout();
			this.pnl_admin_count.SuspendLayout();
			this.pnl_dose0.SuspendLayout();
			this.pnl_amount_unit.SuspendLayout();
			this.pnl_ps_input.SuspendLayout();
			this.pnl_ps_ls.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.pnl_medical_detail.SuspendLayout();
			this.pnl_ps_set.SuspendLayout();
			this.pnl_ps_caution.SuspendLayout();
			this.C1DockingTab1.SuspendLayout();
			this.C1DockingTabPage2.SuspendLayout();
			this.pnl_spec_detail_simple.SuspendLayout();
			this.C1DockingTabPage3.SuspendLayout();
			this.pnl_ekarte_account.SuspendLayout();
			this.C1DockingTabPage1.SuspendLayout();
			this.pnl_treat_items.SuspendLayout();
			this.pnl_treat.SuspendLayout();
			this.pnl_spec_editing_by_btn.SuspendLayout();
			this.pnl_dose.SuspendLayout();
			this.SuspendLayout();
			//
			// pnl_btns
			//
			this.pnl_btns.Location = new System.Drawing.Point(12, 12);
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.Size = new System.Drawing.Size(200, 120);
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
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(406, 12);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 3;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// pnl_medical_ls
			//
			this.pnl_medical_ls.Location = new System.Drawing.Point(500, 12);
			this.pnl_medical_ls.Name = "pnl_medical_ls";
			this.pnl_medical_ls.Size = new System.Drawing.Size(200, 120);
			//
			// c1fg_medicine_list
			//
			this.c1fg_medicine_list.Location = new System.Drawing.Point(12, 138);
			this.c1fg_medicine_list.Name = "c1fg_medicine_list";
			this.c1fg_medicine_list.Size = new System.Drawing.Size(400, 200);
			this.c1fg_medicine_list.TabIndex = 5;
			//
			// lbl_name
			//
			this.lbl_name.Location = new System.Drawing.Point(418, 138);
			this.lbl_name.Name = "lbl_name";
			this.lbl_name.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_amount
			//
			this.lbl_amount.Location = new System.Drawing.Point(524, 138);
			this.lbl_amount.Name = "lbl_amount";
			this.lbl_amount.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_admin
			//
			this.lbl_admin.Location = new System.Drawing.Point(630, 138);
			this.lbl_admin.Name = "lbl_admin";
			this.lbl_admin.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_dose
			//
			this.lbl_dose.Location = new System.Drawing.Point(6, 18);
			this.lbl_dose.Name = "lbl_dose";
			this.lbl_dose.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_name
			//
			this.tbx_name.Location = new System.Drawing.Point(12, 344);
			this.tbx_name.Name = "tbx_name";
			this.tbx_name.Size = new System.Drawing.Size(160, 23);
			this.tbx_name.TabIndex = 10;
			//
			// tbx_amount1
			//
			this.tbx_amount1.Location = new System.Drawing.Point(178, 344);
			this.tbx_amount1.Name = "tbx_amount1";
			this.tbx_amount1.Size = new System.Drawing.Size(160, 23);
			this.tbx_amount1.TabIndex = 11;
			//
			// pnl_admin_method
			//
			this.pnl_admin_method.Location = new System.Drawing.Point(344, 344);
			this.pnl_admin_method.Name = "pnl_admin_method";
			this.pnl_admin_method.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_admin_count
			//
			this.pnl_admin_count.Location = new System.Drawing.Point(550, 344);
			this.pnl_admin_count.Name = "pnl_admin_count";
			this.pnl_admin_count.Size = new System.Drawing.Size(200, 120);
			//
			// updown_dose_days
			//
			this.updown_dose_days.Location = new System.Drawing.Point(110, 18);
			this.updown_dose_days.Name = "updown_dose_days";
			this.updown_dose_days.Size = new System.Drawing.Size(80, 23);
			this.updown_dose_days.TabIndex = 14;
			//
			// updown_dose_count
			//
			this.updown_dose_count.Location = new System.Drawing.Point(194, 18);
			this.updown_dose_count.Name = "updown_dose_count";
			this.updown_dose_count.Size = new System.Drawing.Size(80, 23);
			this.updown_dose_count.TabIndex = 15;
			//
			// rbtn_admin_IM
			//
			this.rbtn_admin_IM.Location = new System.Drawing.Point(12, 470);
			this.rbtn_admin_IM.Name = "rbtn_admin_IM";
			this.rbtn_admin_IM.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_IM.TabIndex = 16;
			this.rbtn_admin_IM.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_PO
			//
			this.rbtn_admin_PO.Location = new System.Drawing.Point(138, 470);
			this.rbtn_admin_PO.Name = "rbtn_admin_PO";
			this.rbtn_admin_PO.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_PO.TabIndex = 17;
			this.rbtn_admin_PO.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_IV
			//
			this.rbtn_admin_IV.Location = new System.Drawing.Point(264, 470);
			this.rbtn_admin_IV.Name = "rbtn_admin_IV";
			this.rbtn_admin_IV.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_IV.TabIndex = 18;
			this.rbtn_admin_IV.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_SC
			//
			this.rbtn_admin_SC.Location = new System.Drawing.Point(390, 470);
			this.rbtn_admin_SC.Name = "rbtn_admin_SC";
			this.rbtn_admin_SC.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_SC.TabIndex = 19;
			this.rbtn_admin_SC.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_QID
			//
			this.rbtn_admin_QID.Location = new System.Drawing.Point(516, 470);
			this.rbtn_admin_QID.Name = "rbtn_admin_QID";
			this.rbtn_admin_QID.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_QID.TabIndex = 20;
			this.rbtn_admin_QID.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_SID
			//
			this.rbtn_admin_SID.Location = new System.Drawing.Point(642, 470);
			this.rbtn_admin_SID.Name = "rbtn_admin_SID";
			this.rbtn_admin_SID.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_SID.TabIndex = 21;
			this.rbtn_admin_SID.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_TID
			//
			this.rbtn_admin_TID.Location = new System.Drawing.Point(12, 496);
			this.rbtn_admin_TID.Name = "rbtn_admin_TID";
			this.rbtn_admin_TID.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_TID.TabIndex = 22;
			this.rbtn_admin_TID.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_BID
			//
			this.rbtn_admin_BID.Location = new System.Drawing.Point(138, 496);
			this.rbtn_admin_BID.Name = "rbtn_admin_BID";
			this.rbtn_admin_BID.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_BID.TabIndex = 23;
			this.rbtn_admin_BID.UseVisualStyleBackColor = true;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(264, 496);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(370, 496);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_dose0
			//
			this.pnl_dose0.Location = new System.Drawing.Point(476, 496);
			this.pnl_dose0.Name = "pnl_dose0";
			this.pnl_dose0.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_amount_unit
			//
			this.pnl_amount_unit.Location = new System.Drawing.Point(12, 622);
			this.pnl_amount_unit.Name = "pnl_amount_unit";
			this.pnl_amount_unit.Size = new System.Drawing.Size(200, 120);
			//
			// rbtn_unit_packet
			//
			this.rbtn_unit_packet.Location = new System.Drawing.Point(218, 622);
			this.rbtn_unit_packet.Name = "rbtn_unit_packet";
			this.rbtn_unit_packet.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_packet.TabIndex = 28;
			this.rbtn_unit_packet.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_TANNI
			//
			this.rbtn_unit_TANNI.Location = new System.Drawing.Point(344, 622);
			this.rbtn_unit_TANNI.Name = "rbtn_unit_TANNI";
			this.rbtn_unit_TANNI.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_TANNI.TabIndex = 29;
			this.rbtn_unit_TANNI.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_count
			//
			this.rbtn_unit_count.Location = new System.Drawing.Point(470, 622);
			this.rbtn_unit_count.Name = "rbtn_unit_count";
			this.rbtn_unit_count.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_count.TabIndex = 30;
			this.rbtn_unit_count.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_mg
			//
			this.rbtn_unit_mg.Location = new System.Drawing.Point(596, 622);
			this.rbtn_unit_mg.Name = "rbtn_unit_mg";
			this.rbtn_unit_mg.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_mg.TabIndex = 31;
			this.rbtn_unit_mg.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_ml
			//
			this.rbtn_unit_ml.Location = new System.Drawing.Point(12, 748);
			this.rbtn_unit_ml.Name = "rbtn_unit_ml";
			this.rbtn_unit_ml.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_ml.TabIndex = 32;
			this.rbtn_unit_ml.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_One
			//
			this.rbtn_admin_One.Location = new System.Drawing.Point(138, 748);
			this.rbtn_admin_One.Name = "rbtn_admin_One";
			this.rbtn_admin_One.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_One.TabIndex = 33;
			this.rbtn_admin_One.UseVisualStyleBackColor = true;
			//
			// pnl_ps_input
			//
			this.pnl_ps_input.Location = new System.Drawing.Point(264, 748);
			this.pnl_ps_input.Name = "pnl_ps_input";
			this.pnl_ps_input.Size = new System.Drawing.Size(200, 120);
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(470, 748);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 35;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
			//
			// c1fg_prescription_list
			//
			this.c1fg_prescription_list.Location = new System.Drawing.Point(12, 874);
			this.c1fg_prescription_list.Name = "c1fg_prescription_list";
			this.c1fg_prescription_list.Size = new System.Drawing.Size(400, 200);
			this.c1fg_prescription_list.TabIndex = 36;
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(418, 874);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_search
			//
			this.tbx_search.Location = new System.Drawing.Point(524, 874);
			this.tbx_search.Name = "tbx_search";
			this.tbx_search.Size = new System.Drawing.Size(160, 23);
			this.tbx_search.TabIndex = 38;
			//
			// cbbx_medical_type
			//
			this.cbbx_medical_type.Location = new System.Drawing.Point(12, 1080);
			this.cbbx_medical_type.Name = "cbbx_medical_type";
			this.cbbx_medical_type.Size = new System.Drawing.Size(160, 23);
			this.cbbx_medical_type.TabIndex = 39;
			//
			// btn_all
			//
			this.btn_all.Location = new System.Drawing.Point(178, 1080);
			this.btn_all.Name = "btn_all";
			this.btn_all.Size = new System.Drawing.Size(88, 28);
			this.btn_all.TabIndex = 40;
			this.btn_all.UseVisualStyleBackColor = true;
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(272, 1080);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(378, 1080);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(484, 1080);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_efficacy_type
			//
			this.cbbx_efficacy_type.Location = new System.Drawing.Point(590, 1080);
			this.cbbx_efficacy_type.Name = "cbbx_efficacy_type";
			this.cbbx_efficacy_type.Size = new System.Drawing.Size(160, 23);
			this.cbbx_efficacy_type.TabIndex = 44;
			//
			// btn_edit_cancel
			//
			this.btn_edit_cancel.Location = new System.Drawing.Point(12, 1114);
			this.btn_edit_cancel.Name = "btn_edit_cancel";
			this.btn_edit_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_edit_cancel.TabIndex = 45;
			this.btn_edit_cancel.Text = "編集";
			this.btn_edit_cancel.UseVisualStyleBackColor = true;
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(106, 1114);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_ps_ls
			//
			this.pnl_ps_ls.Location = new System.Drawing.Point(212, 1114);
			this.pnl_ps_ls.Name = "pnl_ps_ls";
			this.pnl_ps_ls.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new System.Drawing.Point(418, 1114);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_efficacy
			//
			this.lbl_efficacy.Location = new System.Drawing.Point(524, 1114);
			this.lbl_efficacy.Name = "lbl_efficacy";
			this.lbl_efficacy.Size = new System.Drawing.Size(100, 20);
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(630, 1114);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(12, 1240);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_admin_dose
			//
			this.lbl_admin_dose.Location = new System.Drawing.Point(118, 1240);
			this.lbl_admin_dose.Name = "lbl_admin_dose";
			this.lbl_admin_dose.Size = new System.Drawing.Size(100, 20);
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(224, 1240);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// btn_detail
			//
			this.btn_detail.Location = new System.Drawing.Point(430, 1240);
			this.btn_detail.Name = "btn_detail";
			this.btn_detail.Size = new System.Drawing.Size(88, 28);
			this.btn_detail.TabIndex = 54;
			this.btn_detail.UseVisualStyleBackColor = true;
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(524, 1240);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_medical_detail
			//
			this.pnl_medical_detail.Location = new System.Drawing.Point(12, 1366);
			this.pnl_medical_detail.Name = "pnl_medical_detail";
			this.pnl_medical_detail.Size = new System.Drawing.Size(200, 120);
			//
			// cbbx_amount2
			//
			this.cbbx_amount2.Location = new System.Drawing.Point(218, 1366);
			this.cbbx_amount2.Name = "cbbx_amount2";
			this.cbbx_amount2.Size = new System.Drawing.Size(160, 23);
			this.cbbx_amount2.TabIndex = 57;
			//
			// rbtn_unit_drop
			//
			this.rbtn_unit_drop.Location = new System.Drawing.Point(384, 1366);
			this.rbtn_unit_drop.Name = "rbtn_unit_drop";
			this.rbtn_unit_drop.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_drop.TabIndex = 58;
			this.rbtn_unit_drop.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_tablet
			//
			this.rbtn_unit_tablet.Location = new System.Drawing.Point(510, 1366);
			this.rbtn_unit_tablet.Name = "rbtn_unit_tablet";
			this.rbtn_unit_tablet.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_tablet.TabIndex = 59;
			this.rbtn_unit_tablet.UseVisualStyleBackColor = true;
			//
			// btn_admin_user_count_week
			//
			this.btn_admin_user_count_week.Location = new System.Drawing.Point(636, 1366);
			this.btn_admin_user_count_week.Name = "btn_admin_user_count_week";
			this.btn_admin_user_count_week.Size = new System.Drawing.Size(88, 28);
			this.btn_admin_user_count_week.TabIndex = 60;
			this.btn_admin_user_count_week.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_ear
			//
			this.rbtn_admin_ear.Location = new System.Drawing.Point(12, 1492);
			this.rbtn_admin_ear.Name = "rbtn_admin_ear";
			this.rbtn_admin_ear.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_ear.TabIndex = 61;
			this.rbtn_admin_ear.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_nose
			//
			this.rbtn_admin_nose.Location = new System.Drawing.Point(138, 1492);
			this.rbtn_admin_nose.Name = "rbtn_admin_nose";
			this.rbtn_admin_nose.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_nose.TabIndex = 62;
			this.rbtn_admin_nose.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_eye
			//
			this.rbtn_admin_eye.Location = new System.Drawing.Point(264, 1492);
			this.rbtn_admin_eye.Name = "rbtn_admin_eye";
			this.rbtn_admin_eye.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_eye.TabIndex = 63;
			this.rbtn_admin_eye.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_user
			//
			this.rbtn_unit_user.Location = new System.Drawing.Point(390, 1492);
			this.rbtn_unit_user.Name = "rbtn_unit_user";
			this.rbtn_unit_user.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_user.TabIndex = 64;
			this.rbtn_unit_user.UseVisualStyleBackColor = true;
			//
			// tbx_admin_user_count
			//
			this.tbx_admin_user_count.Location = new System.Drawing.Point(516, 1492);
			this.tbx_admin_user_count.Name = "tbx_admin_user_count";
			this.tbx_admin_user_count.Size = new System.Drawing.Size(160, 23);
			this.tbx_admin_user_count.TabIndex = 65;
			//
			// rbtn_admin_user_count
			//
			this.rbtn_admin_user_count.Location = new System.Drawing.Point(12, 1521);
			this.rbtn_admin_user_count.Name = "rbtn_admin_user_count";
			this.rbtn_admin_user_count.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_user_count.TabIndex = 66;
			this.rbtn_admin_user_count.UseVisualStyleBackColor = true;
			//
			// tbx_unit_user
			//
			this.tbx_unit_user.Location = new System.Drawing.Point(138, 1521);
			this.tbx_unit_user.Name = "tbx_unit_user";
			this.tbx_unit_user.Size = new System.Drawing.Size(160, 23);
			this.tbx_unit_user.TabIndex = 67;
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(304, 1521);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(100, 20);
			//
			// rbtn_admin_EOD
			//
			this.rbtn_admin_EOD.Location = new System.Drawing.Point(410, 1521);
			this.rbtn_admin_EOD.Name = "rbtn_admin_EOD";
			this.rbtn_admin_EOD.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_EOD.TabIndex = 69;
			this.rbtn_admin_EOD.UseVisualStyleBackColor = true;
			//
			// btn_ps_set3
			//
			this.btn_ps_set3.Location = new System.Drawing.Point(536, 1521);
			this.btn_ps_set3.Name = "btn_ps_set3";
			this.btn_ps_set3.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set3.TabIndex = 70;
			this.btn_ps_set3.UseVisualStyleBackColor = true;
			//
			// btn_ps_set2
			//
			this.btn_ps_set2.Location = new System.Drawing.Point(630, 1521);
			this.btn_ps_set2.Name = "btn_ps_set2";
			this.btn_ps_set2.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set2.TabIndex = 71;
			this.btn_ps_set2.UseVisualStyleBackColor = true;
			//
			// btn_ps_set1
			//
			this.btn_ps_set1.Location = new System.Drawing.Point(12, 1555);
			this.btn_ps_set1.Name = "btn_ps_set1";
			this.btn_ps_set1.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set1.TabIndex = 72;
			this.btn_ps_set1.UseVisualStyleBackColor = true;
			//
			// btn_ps_set1_add
			//
			this.btn_ps_set1_add.Location = new System.Drawing.Point(106, 1555);
			this.btn_ps_set1_add.Name = "btn_ps_set1_add";
			this.btn_ps_set1_add.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set1_add.TabIndex = 73;
			this.btn_ps_set1_add.UseVisualStyleBackColor = true;
			//
			// btn_ps_set3_add
			//
			this.btn_ps_set3_add.Location = new System.Drawing.Point(200, 1555);
			this.btn_ps_set3_add.Name = "btn_ps_set3_add";
			this.btn_ps_set3_add.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set3_add.TabIndex = 74;
			this.btn_ps_set3_add.UseVisualStyleBackColor = true;
			//
			// btn_ps_set2_add
			//
			this.btn_ps_set2_add.Location = new System.Drawing.Point(294, 1555);
			this.btn_ps_set2_add.Name = "btn_ps_set2_add";
			this.btn_ps_set2_add.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set2_add.TabIndex = 75;
			this.btn_ps_set2_add.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_user_method
			//
			this.rbtn_admin_user_method.Location = new System.Drawing.Point(388, 1555);
			this.rbtn_admin_user_method.Name = "rbtn_admin_user_method";
			this.rbtn_admin_user_method.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_user_method.TabIndex = 76;
			this.rbtn_admin_user_method.UseVisualStyleBackColor = true;
			//
			// cbbx_admin_user_method
			//
			this.cbbx_admin_user_method.Location = new System.Drawing.Point(514, 1555);
			this.cbbx_admin_user_method.Name = "cbbx_admin_user_method";
			this.cbbx_admin_user_method.Size = new System.Drawing.Size(160, 23);
			this.cbbx_admin_user_method.TabIndex = 77;
			//
			// pnl_ps_set
			//
			this.pnl_ps_set.Location = new System.Drawing.Point(12, 1589);
			this.pnl_ps_set.Name = "pnl_ps_set";
			this.pnl_ps_set.Size = new System.Drawing.Size(200, 120);
			//
			// btn_ps_last_do
			//
			this.btn_ps_last_do.Location = new System.Drawing.Point(218, 1589);
			this.btn_ps_last_do.Name = "btn_ps_last_do";
			this.btn_ps_last_do.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_last_do.TabIndex = 79;
			this.btn_ps_last_do.UseVisualStyleBackColor = true;
			//
			// tbx_comment
			//
			this.tbx_comment.Location = new System.Drawing.Point(312, 1589);
			this.tbx_comment.Name = "tbx_comment";
			this.tbx_comment.Size = new System.Drawing.Size(160, 23);
			this.tbx_comment.TabIndex = 80;
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(478, 1589);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(100, 20);
			//
			// btn_del_ps_set
			//
			this.btn_del_ps_set.Location = new System.Drawing.Point(584, 1589);
			this.btn_del_ps_set.Name = "btn_del_ps_set";
			this.btn_del_ps_set.Size = new System.Drawing.Size(88, 28);
			this.btn_del_ps_set.TabIndex = 82;
			this.btn_del_ps_set.Text = "削除";
			this.btn_del_ps_set.UseVisualStyleBackColor = true;
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(678, 1589);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_ps_caution
			//
			this.lbl_ps_caution.Location = new System.Drawing.Point(6, 18);
			this.lbl_ps_caution.Name = "lbl_ps_caution";
			this.lbl_ps_caution.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_ps_caution
			//
			this.pnl_ps_caution.Location = new System.Drawing.Point(12, 1715);
			this.pnl_ps_caution.Name = "pnl_ps_caution";
			this.pnl_ps_caution.Size = new System.Drawing.Size(372, 44);
			//
			// C1DockingTab1
			//
			this.C1DockingTab1.Location = new System.Drawing.Point(12, 1765);
			this.C1DockingTab1.Name = "C1DockingTab1";
			this.C1DockingTab1.Size = new System.Drawing.Size(780, 300);
			this.C1DockingTab1.TabIndex = 86;
			//
			// C1DockingTabPage2
			//
			this.C1DockingTabPage2.Name = "C1DockingTabPage2";
			//
			// pnl_spec_detail_simple
			//
			this.pnl_spec_detail_simple.Location = new System.Drawing.Point(12, 2071);
			this.pnl_spec_detail_simple.Name = "pnl_spec_detail_simple";
			this.pnl_spec_detail_simple.Size = new System.Drawing.Size(372, 228);
			//
			// cbbx_specselect_edit_disp
			//
			this.cbbx_specselect_edit_disp.Location = new System.Drawing.Point(390, 2071);
			this.cbbx_specselect_edit_disp.Name = "cbbx_specselect_edit_disp";
			this.cbbx_specselect_edit_disp.Size = new System.Drawing.Size(160, 23);
			this.cbbx_specselect_edit_disp.TabIndex = 89;
			//
			// cbbx_specselect
			//
			this.cbbx_specselect.Location = new System.Drawing.Point(556, 2071);
			this.cbbx_specselect.Name = "cbbx_specselect";
			this.cbbx_specselect.Size = new System.Drawing.Size(160, 23);
			this.cbbx_specselect.TabIndex = 90;
			//
			// Label23
			//
			this.Label23.Location = new System.Drawing.Point(12, 2305);
			this.Label23.Name = "Label23";
			this.Label23.Size = new System.Drawing.Size(100, 20);
			//
			// c1fg_spec_detail_simple
			//
			this.c1fg_spec_detail_simple.Location = new System.Drawing.Point(6, 22);
			this.c1fg_spec_detail_simple.Name = "c1fg_spec_detail_simple";
			this.c1fg_spec_detail_simple.Size = new System.Drawing.Size(400, 200);
			this.c1fg_spec_detail_simple.TabIndex = 92;
			//
			// C1DockingTabPage3
			//
			this.C1DockingTabPage3.Name = "C1DockingTabPage3";
			//
			// pnl_ekarte_account
			//
			this.pnl_ekarte_account.Location = new System.Drawing.Point(118, 2305);
			this.pnl_ekarte_account.Name = "pnl_ekarte_account";
			this.pnl_ekarte_account.Size = new System.Drawing.Size(200, 120);
			//
			// Label37
			//
			this.Label37.Location = new System.Drawing.Point(324, 2305);
			this.Label37.Name = "Label37";
			this.Label37.Size = new System.Drawing.Size(100, 20);
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(430, 2305);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(88, 28);
			this.btn_dummy.TabIndex = 96;
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			// lbl_DEBUG
			//
			this.lbl_DEBUG.Location = new System.Drawing.Point(524, 2305);
			this.lbl_DEBUG.Name = "lbl_DEBUG";
			this.lbl_DEBUG.Size = new System.Drawing.Size(100, 20);
			//
			// C1DockingTabPage1
			//
			this.C1DockingTabPage1.Name = "C1DockingTabPage1";
			//
			// Label26
			//
			this.Label26.Location = new System.Drawing.Point(630, 2305);
			this.Label26.Name = "Label26";
			this.Label26.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_treat_items
			//
			this.pnl_treat_items.Location = new System.Drawing.Point(6, 18);
			this.pnl_treat_items.Name = "pnl_treat_items";
			this.pnl_treat_items.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_treat
			//
			this.pnl_treat.Location = new System.Drawing.Point(12, 2431);
			this.pnl_treat.Name = "pnl_treat";
			this.pnl_treat.Size = new System.Drawing.Size(372, 79);
			//
			// btn_treat_last_do
			//
			this.btn_treat_last_do.Location = new System.Drawing.Point(170, 18);
			this.btn_treat_last_do.Name = "btn_treat_last_do";
			this.btn_treat_last_do.Size = new System.Drawing.Size(88, 28);
			this.btn_treat_last_do.TabIndex = 102;
			this.btn_treat_last_do.UseVisualStyleBackColor = true;
			//
			// btn_treat_undo
			//
			this.btn_treat_undo.Location = new System.Drawing.Point(262, 18);
			this.btn_treat_undo.Name = "btn_treat_undo";
			this.btn_treat_undo.Size = new System.Drawing.Size(88, 28);
			this.btn_treat_undo.TabIndex = 103;
			this.btn_treat_undo.UseVisualStyleBackColor = true;
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(390, 2431);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_treat
			//
			this.tbx_treat.Location = new System.Drawing.Point(6, 50);
			this.tbx_treat.Name = "tbx_treat";
			this.tbx_treat.Size = new System.Drawing.Size(160, 23);
			this.tbx_treat.TabIndex = 105;
			//
			// pnl_spec_editing_by_btn
			//
			this.pnl_spec_editing_by_btn.Location = new System.Drawing.Point(496, 2431);
			this.pnl_spec_editing_by_btn.Name = "pnl_spec_editing_by_btn";
			this.pnl_spec_editing_by_btn.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_spec_editing
			//
			this.lbl_spec_editing.Location = new System.Drawing.Point(12, 2557);
			this.lbl_spec_editing.Name = "lbl_spec_editing";
			this.lbl_spec_editing.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_dose_count
			//
			this.cbbx_dose_count.Location = new System.Drawing.Point(6, 45);
			this.cbbx_dose_count.Name = "cbbx_dose_count";
			this.cbbx_dose_count.Size = new System.Drawing.Size(160, 23);
			this.cbbx_dose_count.TabIndex = 108;
			//
			// pnl_dose
			//
			this.pnl_dose.Location = new System.Drawing.Point(118, 2557);
			this.pnl_dose.Name = "pnl_dose";
			this.pnl_dose.Size = new System.Drawing.Size(372, 74);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(496, 2557);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// Label16
			//
			this.Label16.Location = new System.Drawing.Point(602, 2557);
			this.Label16.Name = "Label16";
			this.Label16.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_dose_days
			//
			this.cbbx_dose_days.Location = new System.Drawing.Point(170, 45);
			this.cbbx_dose_days.Name = "cbbx_dose_days";
			this.cbbx_dose_days.Size = new System.Drawing.Size(160, 23);
			this.cbbx_dose_days.TabIndex = 112;
			this.pnl_dose.Controls.Add(this.lbl_dose);
			this.pnl_dose.Controls.Add(this.updown_dose_days);
			this.pnl_dose.Controls.Add(this.updown_dose_count);
			this.pnl_ps_caution.Controls.Add(this.lbl_ps_caution);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage2);
			this.pnl_spec_detail_simple.Controls.Add(this.c1fg_spec_detail_simple);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage3);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage1);
			this.pnl_treat.Controls.Add(this.pnl_treat_items);
			this.pnl_treat.Controls.Add(this.btn_treat_last_do);
			this.pnl_treat.Controls.Add(this.btn_treat_undo);
			this.pnl_treat.Controls.Add(this.tbx_treat);
			this.pnl_dose.Controls.Add(this.cbbx_dose_count);
			this.pnl_dose.Controls.Add(this.cbbx_dose_days);
			//
			// DialogEkarteTreatAndPs
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 2643);
			this.Controls.Add(this.Label16);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.pnl_dose);
			this.Controls.Add(this.lbl_spec_editing);
			this.Controls.Add(this.pnl_spec_editing_by_btn);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.pnl_treat);
			this.Controls.Add(this.Label26);
			this.Controls.Add(this.lbl_DEBUG);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.Label37);
			this.Controls.Add(this.pnl_ekarte_account);
			this.Controls.Add(this.Label23);
			this.Controls.Add(this.cbbx_specselect);
			this.Controls.Add(this.cbbx_specselect_edit_disp);
			this.Controls.Add(this.pnl_spec_detail_simple);
			this.Controls.Add(this.C1DockingTab1);
			this.Controls.Add(this.pnl_ps_caution);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.btn_del_ps_set);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.tbx_comment);
			this.Controls.Add(this.btn_ps_last_do);
			this.Controls.Add(this.pnl_ps_set);
			this.Controls.Add(this.cbbx_admin_user_method);
			this.Controls.Add(this.rbtn_admin_user_method);
			this.Controls.Add(this.btn_ps_set2_add);
			this.Controls.Add(this.btn_ps_set3_add);
			this.Controls.Add(this.btn_ps_set1_add);
			this.Controls.Add(this.btn_ps_set1);
			this.Controls.Add(this.btn_ps_set2);
			this.Controls.Add(this.btn_ps_set3);
			this.Controls.Add(this.rbtn_admin_EOD);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.tbx_unit_user);
			this.Controls.Add(this.rbtn_admin_user_count);
			this.Controls.Add(this.tbx_admin_user_count);
			this.Controls.Add(this.rbtn_unit_user);
			this.Controls.Add(this.rbtn_admin_eye);
			this.Controls.Add(this.rbtn_admin_nose);
			this.Controls.Add(this.rbtn_admin_ear);
			this.Controls.Add(this.btn_admin_user_count_week);
			this.Controls.Add(this.rbtn_unit_tablet);
			this.Controls.Add(this.rbtn_unit_drop);
			this.Controls.Add(this.cbbx_amount2);
			this.Controls.Add(this.pnl_medical_detail);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.btn_detail);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.lbl_admin_dose);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.lbl_efficacy);
			this.Controls.Add(this.lbl_msg);
			this.Controls.Add(this.pnl_ps_ls);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.btn_edit_cancel);
			this.Controls.Add(this.cbbx_efficacy_type);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.btn_all);
			this.Controls.Add(this.cbbx_medical_type);
			this.Controls.Add(this.tbx_search);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.c1fg_prescription_list);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.pnl_ps_input);
			this.Controls.Add(this.rbtn_admin_One);
			this.Controls.Add(this.rbtn_unit_ml);
			this.Controls.Add(this.rbtn_unit_mg);
			this.Controls.Add(this.rbtn_unit_count);
			this.Controls.Add(this.rbtn_unit_TANNI);
			this.Controls.Add(this.rbtn_unit_packet);
			this.Controls.Add(this.pnl_amount_unit);
			this.Controls.Add(this.pnl_dose0);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.rbtn_admin_BID);
			this.Controls.Add(this.rbtn_admin_TID);
			this.Controls.Add(this.rbtn_admin_SID);
			this.Controls.Add(this.rbtn_admin_QID);
			this.Controls.Add(this.rbtn_admin_SC);
			this.Controls.Add(this.rbtn_admin_IV);
			this.Controls.Add(this.rbtn_admin_PO);
			this.Controls.Add(this.rbtn_admin_IM);
			this.Controls.Add(this.pnl_admin_count);
			this.Controls.Add(this.pnl_admin_method);
			this.Controls.Add(this.tbx_amount1);
			this.Controls.Add(this.tbx_name);
			this.Controls.Add(this.lbl_admin);
			this.Controls.Add(this.lbl_amount);
			this.Controls.Add(this.lbl_name);
			this.Controls.Add(this.c1fg_medicine_list);
			this.Controls.Add(this.pnl_medical_ls);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.pnl_btns);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteTreatAndPs";
			this.pnl_btns.ResumeLayout(false);
			this.pnl_medical_ls.ResumeLayout(false);
			this.pnl_admin_method.ResumeLayout(false);
			this.pnl_admin_count.ResumeLayout(false);
			this.pnl_dose0.ResumeLayout(false);
			this.pnl_amount_unit.ResumeLayout(false);
			this.pnl_ps_input.ResumeLayout(false);
			this.pnl_ps_ls.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.pnl_medical_detail.ResumeLayout(false);
			this.pnl_ps_set.ResumeLayout(false);
			this.pnl_ps_caution.ResumeLayout(false);
			this.C1DockingTab1.ResumeLayout(false);
			this.C1DockingTabPage2.ResumeLayout(false);
			this.pnl_spec_detail_simple.ResumeLayout(false);
			this.C1DockingTabPage3.ResumeLayout(false);
			this.pnl_ekarte_account.ResumeLayout(false);
			this.C1DockingTabPage1.ResumeLayout(false);
			this.pnl_treat_items.ResumeLayout(false);
			this.pnl_treat.ResumeLayout(false);
			this.pnl_spec_editing_by_btn.ResumeLayout(false);
			this.pnl_dose.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void btn_edit_Click(object sender, EventArgs e)
		{
		}

		private void btn_detail_Click(object sender, EventArgs e)
		{
		}

		private void cbbx_amount2_KeyPress(object sender, KeyPressEventArgs e)
		{
		}

		private void btn_admin_user_count_week_Click(object sender, EventArgs e)
		{
		}

		private void rbtn_unit_user_Click(object sender, EventArgs e)
		{
		}

		private void rbtn_User_CheckedChanged(object sender, EventArgs e)
		{
		}

		private void tbx_admin_user_count_MouseUp(object sender, MouseEventArgs e)
		{
		}

		private void tbx_admin_user_count_MouseDown(object sender, MouseEventArgs e)
		{
		}

		private void rbtn_admin_user_count_Click(object sender, EventArgs e)
		{
		}

		private void rbtn_admin_user_count_CheckedChanged(object sender, EventArgs e)
		{
		}

		private void c1fg_RyoukinLs_SelChange(object sender, EventArgs e)
		{
		}

		private void c1fg_medicine_list_DoubleClick(object sender, EventArgs e)
		{
		}

		private void c1fg_medicine_list_Leave(object sender, EventArgs e)
		{
		}

		private void c1fg_medicine_list_Enter(object sender, EventArgs e)
		{
		}

		private void btn_ps_set3_Click(object sender, EventArgs e)
		{
		}

		private void btn_ps_set2_Click(object sender, EventArgs e)
		{
		}

		private void btn_ps_set1_Click(object sender, EventArgs e)
		{
		}

		private void rbtn_admin_user_method_CheckedChanged(object sender, EventArgs e)
		{
		}

		private void rbtn_admin_user_method_Click(object sender, EventArgs e)
		{
		}

		private void btn_ps_last_do_Click(object sender, EventArgs e)
		{
		}

		private void tbx_comment_KeyPress(object sender, KeyPressEventArgs e)
		{
		}

		private void C1DockingTab1_SelectedIndexChanging(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e)
		{
		}

		private void cbbx_specselect_edit_disp_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void cbbx_specselect_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void c1fg_spec_detail_simple_MouseDoubleClick(object sender, MouseEventArgs e)
		{
		}

		private void cbbx_dose_days_TextChanged(object sender, EventArgs e)
		{
		}

		private void cbbx_dose_days_KeyPress(object sender, KeyPressEventArgs e)
		{
		}

		private void tbx_name_KeyPress(object sender, KeyPressEventArgs e)
		{
		}

		private void tbx_amount1_TextChanged(object sender, EventArgs e)
		{
		}

		private void tbx_amount1_KeyPress(object sender, KeyPressEventArgs e)
		{
		}

		private void btn_add_Click(object sender, EventArgs e)
		{
		}

		private void c1fg_prescription_list_DoubleClick(object sender, EventArgs e)
		{
		}

		private void c1fg_prescription_list_SelChange(object sender, EventArgs e)
		{
		}

		private void cbbx_medical_type_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void btn_all_Click(object sender, EventArgs e)
		{
		}

		private void DialogEkarte_ShokaiPsTreat_Load(object sender, EventArgs e)
		{
		}

		private void DialogEkarte_ShokaiPsTreat_Shown(object sender, EventArgs e)
		{
		}
	}
}
