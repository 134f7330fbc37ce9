/*
 * Builds the prescription and treatment dialog's controls and handles their events.
 * InitializeComponent creates the controls and places them, and it must run before any handler
 * here touches a field. The radio buttons sit in their own panels, so each panel is a separate
 * one-of-many choice. The Load handler fills the medicine list, the pet's sets, the consult's
 * items and the treatment text. Items reach m_dtPsItems through the add button, the set buttons
 * and the last-prescription button, and each new item's order number follows the current count.
 * Editing runs in three steps: choosing a row in the prescription list sets m_edit_index, a
 * double-click loads that item and switches to mode 1, and the edit button writes the input back
 * and returns to mode 0.
 */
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
		/// <summary>
		/// Layout is suspended on every container before children are added and resumed with false
		/// at the end, so no layout pass runs while controls are still being attached.
		/// </summary>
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
			this.pnl_admin_method.Size = new System.Drawing.Size(384, 84);
			//
			// pnl_admin_count
			//
			this.pnl_admin_count.Location = new System.Drawing.Point(550, 344);
			this.pnl_admin_count.Name = "pnl_admin_count";
			this.pnl_admin_count.Size = new System.Drawing.Size(384, 84);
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
			this.rbtn_admin_IM.Location = new System.Drawing.Point(132, 6);
			this.rbtn_admin_IM.Name = "rbtn_admin_IM";
			this.rbtn_admin_IM.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_IM.TabIndex = 16;
			this.rbtn_admin_IM.Text = "IM";
			this.rbtn_admin_IM.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_PO
			//
			this.rbtn_admin_PO.Location = new System.Drawing.Point(6, 6);
			this.rbtn_admin_PO.Name = "rbtn_admin_PO";
			this.rbtn_admin_PO.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_PO.TabIndex = 17;
			this.rbtn_admin_PO.Text = "PO";
			this.rbtn_admin_PO.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_IV
			//
			this.rbtn_admin_IV.Location = new System.Drawing.Point(258, 6);
			this.rbtn_admin_IV.Name = "rbtn_admin_IV";
			this.rbtn_admin_IV.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_IV.TabIndex = 18;
			this.rbtn_admin_IV.Text = "IV";
			this.rbtn_admin_IV.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_SC
			//
			this.rbtn_admin_SC.Location = new System.Drawing.Point(6, 32);
			this.rbtn_admin_SC.Name = "rbtn_admin_SC";
			this.rbtn_admin_SC.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_SC.TabIndex = 19;
			this.rbtn_admin_SC.Text = "SC";
			this.rbtn_admin_SC.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_QID
			//
			this.rbtn_admin_QID.Location = new System.Drawing.Point(6, 32);
			this.rbtn_admin_QID.Name = "rbtn_admin_QID";
			this.rbtn_admin_QID.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_QID.TabIndex = 20;
			this.rbtn_admin_QID.Text = "1日4回";
			this.rbtn_admin_QID.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_SID
			//
			this.rbtn_admin_SID.Location = new System.Drawing.Point(6, 6);
			this.rbtn_admin_SID.Name = "rbtn_admin_SID";
			this.rbtn_admin_SID.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_SID.TabIndex = 21;
			this.rbtn_admin_SID.Text = "1日1回";
			this.rbtn_admin_SID.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_TID
			//
			this.rbtn_admin_TID.Location = new System.Drawing.Point(258, 6);
			this.rbtn_admin_TID.Name = "rbtn_admin_TID";
			this.rbtn_admin_TID.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_TID.TabIndex = 22;
			this.rbtn_admin_TID.Text = "1日3回";
			this.rbtn_admin_TID.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_BID
			//
			this.rbtn_admin_BID.Location = new System.Drawing.Point(132, 6);
			this.rbtn_admin_BID.Name = "rbtn_admin_BID";
			this.rbtn_admin_BID.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_BID.TabIndex = 23;
			this.rbtn_admin_BID.Text = "1日2回";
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
			this.pnl_amount_unit.Size = new System.Drawing.Size(384, 84);
			//
			// rbtn_unit_packet
			//
			this.rbtn_unit_packet.Location = new System.Drawing.Point(6, 32);
			this.rbtn_unit_packet.Name = "rbtn_unit_packet";
			this.rbtn_unit_packet.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_packet.TabIndex = 28;
			this.rbtn_unit_packet.Text = "包";
			this.rbtn_unit_packet.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_TANNI
			//
			this.rbtn_unit_TANNI.Location = new System.Drawing.Point(258, 32);
			this.rbtn_unit_TANNI.Name = "rbtn_unit_TANNI";
			this.rbtn_unit_TANNI.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_TANNI.TabIndex = 29;
			this.rbtn_unit_TANNI.Text = "単位";
			this.rbtn_unit_TANNI.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_count
			//
			this.rbtn_unit_count.Location = new System.Drawing.Point(132, 32);
			this.rbtn_unit_count.Name = "rbtn_unit_count";
			this.rbtn_unit_count.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_count.TabIndex = 30;
			this.rbtn_unit_count.Text = "個";
			this.rbtn_unit_count.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_mg
			//
			this.rbtn_unit_mg.Location = new System.Drawing.Point(6, 6);
			this.rbtn_unit_mg.Name = "rbtn_unit_mg";
			this.rbtn_unit_mg.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_mg.TabIndex = 31;
			this.rbtn_unit_mg.Text = "mg";
			this.rbtn_unit_mg.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_ml
			//
			this.rbtn_unit_ml.Location = new System.Drawing.Point(132, 6);
			this.rbtn_unit_ml.Name = "rbtn_unit_ml";
			this.rbtn_unit_ml.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_ml.TabIndex = 32;
			this.rbtn_unit_ml.Text = "ml";
			this.rbtn_unit_ml.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_One
			//
			this.rbtn_admin_One.Location = new System.Drawing.Point(258, 32);
			this.rbtn_admin_One.Name = "rbtn_admin_One";
			this.rbtn_admin_One.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_One.TabIndex = 33;
			this.rbtn_admin_One.Text = "1回のみ";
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
			this.btn_all.Text = "すべて";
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
			this.btn_detail.Text = "詳細";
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
			this.rbtn_unit_drop.Location = new System.Drawing.Point(6, 58);
			this.rbtn_unit_drop.Name = "rbtn_unit_drop";
			this.rbtn_unit_drop.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_drop.TabIndex = 58;
			this.rbtn_unit_drop.Text = "滴";
			this.rbtn_unit_drop.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_tablet
			//
			this.rbtn_unit_tablet.Location = new System.Drawing.Point(258, 6);
			this.rbtn_unit_tablet.Name = "rbtn_unit_tablet";
			this.rbtn_unit_tablet.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_tablet.TabIndex = 59;
			this.rbtn_unit_tablet.Text = "錠";
			this.rbtn_unit_tablet.UseVisualStyleBackColor = true;
			//
			// btn_admin_user_count_week
			//
			this.btn_admin_user_count_week.Location = new System.Drawing.Point(258, 58);
			this.btn_admin_user_count_week.Name = "btn_admin_user_count_week";
			this.btn_admin_user_count_week.Size = new System.Drawing.Size(88, 28);
			this.btn_admin_user_count_week.TabIndex = 60;
			this.btn_admin_user_count_week.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_ear
			//
			this.rbtn_admin_ear.Location = new System.Drawing.Point(258, 32);
			this.rbtn_admin_ear.Name = "rbtn_admin_ear";
			this.rbtn_admin_ear.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_ear.TabIndex = 61;
			this.rbtn_admin_ear.Text = "点耳";
			this.rbtn_admin_ear.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_nose
			//
			this.rbtn_admin_nose.Location = new System.Drawing.Point(6, 58);
			this.rbtn_admin_nose.Name = "rbtn_admin_nose";
			this.rbtn_admin_nose.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_nose.TabIndex = 62;
			this.rbtn_admin_nose.Text = "点鼻";
			this.rbtn_admin_nose.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_eye
			//
			this.rbtn_admin_eye.Location = new System.Drawing.Point(132, 32);
			this.rbtn_admin_eye.Name = "rbtn_admin_eye";
			this.rbtn_admin_eye.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_eye.TabIndex = 63;
			this.rbtn_admin_eye.Text = "点眼";
			this.rbtn_admin_eye.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_user
			//
			this.rbtn_unit_user.Location = new System.Drawing.Point(132, 58);
			this.rbtn_unit_user.Name = "rbtn_unit_user";
			this.rbtn_unit_user.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_user.TabIndex = 64;
			this.rbtn_unit_user.Text = "その他";
			this.rbtn_unit_user.UseVisualStyleBackColor = true;
			//
			// tbx_admin_user_count
			//
			this.tbx_admin_user_count.Location = new System.Drawing.Point(132, 58);
			this.tbx_admin_user_count.Name = "tbx_admin_user_count";
			this.tbx_admin_user_count.Size = new System.Drawing.Size(160, 23);
			this.tbx_admin_user_count.TabIndex = 65;
			//
			// rbtn_admin_user_count
			//
			this.rbtn_admin_user_count.Location = new System.Drawing.Point(6, 58);
			this.rbtn_admin_user_count.Name = "rbtn_admin_user_count";
			this.rbtn_admin_user_count.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_user_count.TabIndex = 66;
			this.rbtn_admin_user_count.Text = "その他";
			this.rbtn_admin_user_count.UseVisualStyleBackColor = true;
			//
			// tbx_unit_user
			//
			this.tbx_unit_user.Location = new System.Drawing.Point(258, 58);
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
			this.rbtn_admin_EOD.Location = new System.Drawing.Point(132, 32);
			this.rbtn_admin_EOD.Name = "rbtn_admin_EOD";
			this.rbtn_admin_EOD.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_EOD.TabIndex = 69;
			this.rbtn_admin_EOD.Text = "隔日";
			this.rbtn_admin_EOD.UseVisualStyleBackColor = true;
			//
			// btn_ps_set3
			//
			this.btn_ps_set3.Location = new System.Drawing.Point(536, 1521);
			this.btn_ps_set3.Name = "btn_ps_set3";
			this.btn_ps_set3.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set3.TabIndex = 70;
			this.btn_ps_set3.Text = "セット3";
			this.btn_ps_set3.UseVisualStyleBackColor = true;
			//
			// btn_ps_set2
			//
			this.btn_ps_set2.Location = new System.Drawing.Point(630, 1521);
			this.btn_ps_set2.Name = "btn_ps_set2";
			this.btn_ps_set2.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set2.TabIndex = 71;
			this.btn_ps_set2.Text = "セット2";
			this.btn_ps_set2.UseVisualStyleBackColor = true;
			//
			// btn_ps_set1
			//
			this.btn_ps_set1.Location = new System.Drawing.Point(12, 1555);
			this.btn_ps_set1.Name = "btn_ps_set1";
			this.btn_ps_set1.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set1.TabIndex = 72;
			this.btn_ps_set1.Text = "セット1";
			this.btn_ps_set1.UseVisualStyleBackColor = true;
			//
			// btn_ps_set1_add
			//
			this.btn_ps_set1_add.Location = new System.Drawing.Point(106, 1555);
			this.btn_ps_set1_add.Name = "btn_ps_set1_add";
			this.btn_ps_set1_add.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set1_add.TabIndex = 73;
			this.btn_ps_set1_add.Text = "登録";
			this.btn_ps_set1_add.UseVisualStyleBackColor = true;
			//
			// btn_ps_set3_add
			//
			this.btn_ps_set3_add.Location = new System.Drawing.Point(200, 1555);
			this.btn_ps_set3_add.Name = "btn_ps_set3_add";
			this.btn_ps_set3_add.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set3_add.TabIndex = 74;
			this.btn_ps_set3_add.Text = "登録";
			this.btn_ps_set3_add.UseVisualStyleBackColor = true;
			//
			// btn_ps_set2_add
			//
			this.btn_ps_set2_add.Location = new System.Drawing.Point(294, 1555);
			this.btn_ps_set2_add.Name = "btn_ps_set2_add";
			this.btn_ps_set2_add.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set2_add.TabIndex = 75;
			this.btn_ps_set2_add.Text = "登録";
			this.btn_ps_set2_add.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_user_method
			//
			this.rbtn_admin_user_method.Location = new System.Drawing.Point(132, 58);
			this.rbtn_admin_user_method.Name = "rbtn_admin_user_method";
			this.rbtn_admin_user_method.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_user_method.TabIndex = 76;
			this.rbtn_admin_user_method.Text = "その他";
			this.rbtn_admin_user_method.UseVisualStyleBackColor = true;
			//
			// cbbx_admin_user_method
			//
			this.cbbx_admin_user_method.Location = new System.Drawing.Point(258, 58);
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
			this.btn_ps_last_do.Text = "前回処方";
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
			this.btn_treat_last_do.Text = "前回処置";
			this.btn_treat_last_do.UseVisualStyleBackColor = true;
			//
			// btn_treat_undo
			//
			this.btn_treat_undo.Location = new System.Drawing.Point(262, 18);
			this.btn_treat_undo.Name = "btn_treat_undo";
			this.btn_treat_undo.Size = new System.Drawing.Size(88, 28);
			this.btn_treat_undo.TabIndex = 103;
			this.btn_treat_undo.Text = "元に戻す";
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
			this.pnl_amount_unit.Controls.Add(this.rbtn_unit_mg);
			this.pnl_amount_unit.Controls.Add(this.rbtn_unit_ml);
			this.pnl_amount_unit.Controls.Add(this.rbtn_unit_tablet);
			this.pnl_amount_unit.Controls.Add(this.rbtn_unit_packet);
			this.pnl_amount_unit.Controls.Add(this.rbtn_unit_count);
			this.pnl_amount_unit.Controls.Add(this.rbtn_unit_TANNI);
			this.pnl_amount_unit.Controls.Add(this.rbtn_unit_drop);
			this.pnl_amount_unit.Controls.Add(this.rbtn_unit_user);
			this.pnl_amount_unit.Controls.Add(this.tbx_unit_user);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_PO);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_IM);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_IV);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_SC);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_eye);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_ear);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_nose);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_user_method);
			this.pnl_admin_method.Controls.Add(this.cbbx_admin_user_method);
			this.pnl_admin_count.Controls.Add(this.rbtn_admin_SID);
			this.pnl_admin_count.Controls.Add(this.rbtn_admin_BID);
			this.pnl_admin_count.Controls.Add(this.rbtn_admin_TID);
			this.pnl_admin_count.Controls.Add(this.rbtn_admin_QID);
			this.pnl_admin_count.Controls.Add(this.rbtn_admin_EOD);
			this.pnl_admin_count.Controls.Add(this.rbtn_admin_One);
			this.pnl_admin_count.Controls.Add(this.rbtn_admin_user_count);
			this.pnl_admin_count.Controls.Add(this.tbx_admin_user_count);
			this.pnl_admin_count.Controls.Add(this.btn_admin_user_count_week);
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
			this.Controls.Add(this.btn_ps_set2_add);
			this.Controls.Add(this.btn_ps_set3_add);
			this.Controls.Add(this.btn_ps_set1_add);
			this.Controls.Add(this.btn_ps_set1);
			this.Controls.Add(this.btn_ps_set2);
			this.Controls.Add(this.btn_ps_set3);
			this.Controls.Add(this.Label11);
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
			this.Controls.Add(this.pnl_amount_unit);
			this.Controls.Add(this.pnl_dose0);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label1);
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

		// The chosen item takes the input in its place.
		private void btn_edit_Click(object sender, EventArgs e)
		{
			DataRow[] items = PsItems();
			// m_edit_index comes from the prescription list's SelChange; an index outside the
			// current items does nothing.
			if (m_edit_index < 0 || m_edit_index >= items.Length)
			{
				return;
			}
			// The input is stored before ClearPsInput runs, because clearing first would write
			// empty values into the item.
			StorePsInput(items[m_edit_index]);
			ClearPsInput();
			SetInputMode(0);
			RefreshPsList();
		}

		// The chosen medicine's page of the medicine database.
		private void btn_detail_Click(object sender, EventArgs e)
		{
			// Nothing opens when no medicine is chosen or its table has no ColDbNo column.
			if (m_dr_selected != null && m_dr_selected.Table.Columns.Contains(KarteText.ColDbNo))
			{
				new DialogEkarteMedicalDB_Web(Conversions.ToString(m_dr_selected[KarteText.ColDbNo])).ShowDialog(this);
			}
		}

		private void cbbx_amount2_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				// Handled stops the Enter key's default processing, so only the focus move takes
				// effect.
				e.Handled = true;
				rbtn_unit_tablet.Focus();
			}
		}

		// The times given are counted a week (週…回).
		private void btn_admin_user_count_week_Click(object sender, EventArgs e)
		{
			rbtn_admin_user_count.Checked = true;
			// The prefix is added once: "2回" becomes "週2回", and a second click leaves it as it is.
			if (!tbx_admin_user_count.Text.StartsWith("週"))
			{
				tbx_admin_user_count.Text = "週" + tbx_admin_user_count.Text;
			}
			tbx_admin_user_count.Focus();
			// The caret goes to the end, so typing continues after the prefix.
			tbx_admin_user_count.SelectionStart = tbx_admin_user_count.Text.Length;
		}

		private void rbtn_unit_user_Click(object sender, EventArgs e)
		{
			tbx_unit_user.Focus();
		}

		private void rbtn_User_CheckedChanged(object sender, EventArgs e)
		{
			tbx_unit_user.Enabled = rbtn_unit_user.Checked;
		}

		// The times given entered by hand: its whole text is taken to be typed over.
		private void tbx_admin_user_count_MouseUp(object sender, MouseEventArgs e)
		{
			// Selection happens on MouseUp because the mouse press itself places the caret and
			// would undo a selection made earlier.
			tbx_admin_user_count.SelectAll();
		}

		// Clicking the box chooses "other" for the times given.
		private void tbx_admin_user_count_MouseDown(object sender, MouseEventArgs e)
		{
			rbtn_admin_user_count.Checked = true;
		}

		private void rbtn_admin_user_count_Click(object sender, EventArgs e)
		{
			tbx_admin_user_count.Focus();
		}

		private void rbtn_admin_user_count_CheckedChanged(object sender, EventArgs e)
		{
			btn_admin_user_count_week.Enabled = rbtn_admin_user_count.Checked;
		}

		// The medicine chosen in the list (its row), with its efficacy.
		private void c1fg_RyoukinLs_SelChange(object sender, EventArgs e)
		{
			C1FlexGrid grid = (C1FlexGrid)sender;
			// Rows above Rows.Fixed are headers; each data row carries its DataRow in UserData,
			// and any other row leaves the selection null.
			m_dr_selected = grid.Row >= grid.Rows.Fixed && grid.Row < grid.Rows.Count ? grid.Rows[grid.Row].UserData as DataRow : null;
			// The label is cleared when nothing is chosen or the efficacy column is absent.
			lbl_efficacy.Text = m_dr_selected != null && m_dr_selected.Table.Columns.Contains(global::w.ac.MEDICINE_EFFICACY) ? Conversions.ToString(m_dr_selected[global::w.ac.MEDICINE_EFFICACY]) : "";
		}

		// The double-clicked medicine is taken into the input; its amount is entered next.
		private void c1fg_medicine_list_DoubleClick(object sender, EventArgs e)
		{
			C1FlexGrid grid = (C1FlexGrid)sender;
			// IndexOf gives -1 when the grid has no such column, and the handler then stops.
			int col_name = grid.Cols.IndexOf((string)global::g.kk.yru());
			if (m_dr_selected == null || col_name < 0)
			{
				return;
			}
			// The name is read from the grid's current cell, not from m_dr_selected.
			tbx_name.Text = Conversions.ToString(grid[grid.Row, col_name]);
			tbx_amount1.Focus();
		}

		private void c1fg_medicine_list_Leave(object sender, EventArgs e)
		{
			tbx_name.BackColor = SystemColors.Window;
		}

		// The name box the medicine goes into is marked while the list is in use.
		private void c1fg_medicine_list_Enter(object sender, EventArgs e)
		{
			tbx_name.BackColor = Color.LemonChiffon;
		}

		private void btn_ps_set3_Click(object sender, EventArgs e)
		{
			AddPsSet(3);
		}

		private void btn_ps_set2_Click(object sender, EventArgs e)
		{
			AddPsSet(2);
		}

		private void btn_ps_set1_Click(object sender, EventArgs e)
		{
			AddPsSet(1);
		}

		private void rbtn_admin_user_method_CheckedChanged(object sender, EventArgs e)
		{
			cbbx_admin_user_method.Enabled = rbtn_admin_user_method.Checked;
		}

		private void rbtn_admin_user_method_Click(object sender, EventArgs e)
		{
			cbbx_admin_user_method.Focus();
		}

		// The pet's last prescription before this day (m_dtLastPs), over the present items or after them.
		private void btn_ps_last_do_Click(object sender, EventArgs e)
		{
			// A fresh table on each click keeps an earlier result from being reused.
			m_dtLastPs = new DataTable();
			try
			{
				using (SqlConnection sql_con = new SqlConnection(global::w.ac.ConnectionString1))
				{
					sql_con.Open();
					SqlCommand sql_cmd = sql_con.CreateCommand();
					string id = (string)global::g.kk.ahax();
					// The subquery picks one id from the newest history row before the given day;
					// the outer query returns every row sharing that id. Values go in as
					// parameters, while table and column names are joined into the text.
					sql_cmd.CommandText = "SELECT * FROM " + global::w.ac.o + " WHERE " + id + " = (SELECT TOP 1 p." + id + " FROM " + global::w.ac.o + " AS p" + KarteText.SqlInnerJoin + global::w.ac.TBL_CONSULT_HISTORY + " AS h ON p." + id + " = h." + id + " WHERE h.gairai_id = @pet_id AND h.consult_day < @consult_day ORDER BY h.consult_day DESC)";
					sql_cmd.Parameters.AddWithValue("@pet_id", m_ConsultBasicForm.w);
					sql_cmd.Parameters.AddWithValue("@consult_day", m_PetID);
					m_dtLastPs.Load(sql_cmd.ExecuteReader());
				}
			}
			catch (Exception ex)
			{
				// On failure the message is shown and nothing is added.
				MessageBox.Show(ex.Message);
				return;
			}
			// The overwrite-or-append dialog appears only when there are both earlier rows and
			// present items; otherwise the rows are appended directly, and an empty result just
			// refreshes the list.
			if (m_dtLastPs.Rows.Count > 0 && PsItems().Length > 0)
			{
				DialogEkarteLastDo dlg = new DialogEkarteLastDo(DialogEkarteLastDo.DispMode.Prescription);
				if (dlg.ShowDialog(this) != DialogResult.OK)
				{
					return;
				}
				if (dlg.IsOverwrite)
				{
					foreach (DataRow dr in PsItems())
					{
						dr.Delete();
					}
				}
			}
			// Select with a null filter returns all rows, sorted by the order column.
			AddPsRows(m_dtLastPs.Select(null, (string)global::g.kk.anrh()));
		}

		// Enter in the comment ends the item: on to its add (or edit) button.
		private void tbx_comment_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				(m_edit_mode ? btn_edit : btn_add).Focus();
			}
		}

		// The account page's control is made when the page is first opened; its account is then saved with
		// the treatment.
		private void C1DockingTab1_SelectedIndexChanging(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e)
		{
			// The page's control is created only on the first switch to page 3; a negative index
			// or any other page is ignored.
			if (e.NewIndex < 0 || C1DockingTab1.Tabs[e.NewIndex] != C1DockingTabPage3 || m_EkarteAccount != null)
			{
				return;
			}
			m_EkarteAccount = new UserCtrlEkarteAccount(-1, m_ConsultBasicForm.aao, m_KarteBasicForm, m_ConsultBasicForm);
			m_EkarteAccount.Dock = DockStyle.Fill;
			pnl_ekarte_account.Controls.Add(m_EkarteAccount);
			m_use_account = true;
		}

		private void cbbx_specselect_edit_disp_SelectedIndexChanged(object sender, EventArgs e)
		{
			ReloadSpecDetail();
		}

		private void cbbx_specselect_SelectedIndexChanged(object sender, EventArgs e)
		{
			ReloadSpecDetail();
		}

		private void c1fg_spec_detail_simple_MouseDoubleClick(object sender, MouseEventArgs e)
		{
			C1FlexGrid grid = (C1FlexGrid)sender;
			// HitTest gives the row under the mouse; header rows and points outside the grid (-1)
			// are ignored.
			int row = grid.HitTest(e.X, e.Y).Row;
			if (row >= grid.Rows.Fixed && row < grid.Rows.Count)
			{
				SetEditingRow(row);
			}
		}

		// The days and the doses are one or the other (as cbbx_dose_count_TextChanged keeps them).
		private void cbbx_dose_days_TextChanged(object sender, EventArgs e)
		{
			ComboBox cbbx = (ComboBox)sender;
			string text = cbbx.Text;
			if (text == "")
			{
				return;
			}
			Regex regex = new Regex((string)global::g.kk.aazn());
			if (regex.IsMatch(text))
			{
				text = regex.Replace(text, "");
				// The handler is detached while Text is rewritten so the assignment does not
				// re-enter it; the caret is then put back at the end.
				cbbx.TextChanged -= cbbx_dose_days_TextChanged;
				cbbx.Text = text;
				cbbx.SelectionStart = cbbx.Text.Length;
				cbbx.TextChanged += cbbx_dose_days_TextChanged;
			}
			// Text that is numeric, at least two characters long and starts with that prefix is
			// rewritten through an integer conversion.
			if (Versioned.IsNumeric(text) && text.Length >= 2 && text.StartsWith((string)global::g.kk.ylh()))
			{
				text = Conversions.ToString(Conversions.ToInteger(text));
				cbbx.TextChanged -= cbbx_dose_days_TextChanged;
				cbbx.Text = text;
				cbbx.SelectionStart = cbbx.Text.Length;
				cbbx.TextChanged += cbbx_dose_days_TextChanged;
			}
			// This check runs on the cleaned text, so input that became empty leaves the dose
			// count alone.
			if (text != "")
			{
				cbbx_dose_count.Text = "";
			}
		}

		private void cbbx_dose_days_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				tbx_comment.Focus();
			}
		}

		private void tbx_name_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				tbx_amount1.Focus();
			}
		}

		// The whole amount is kept as a number without leading zeros (the fraction has its own box).
		private void tbx_amount1_TextChanged(object sender, EventArgs e)
		{
			TextBox tbx = (TextBox)sender;
			string text = tbx.Text;
			if (text == "")
			{
				return;
			}
			// Unlike the days box, the replacement always runs, and Text is rewritten only when
			// the result differs, which avoids needless caret moves.
			text = new Regex((string)global::g.kk.aazn()).Replace(text, "");
			if (Versioned.IsNumeric(text) && text.Length >= 2 && text.StartsWith((string)global::g.kk.ylh()))
			{
				text = Conversions.ToString(Conversions.ToInteger(text));
			}
			if (text != tbx.Text)
			{
				tbx.TextChanged -= tbx_amount1_TextChanged;
				tbx.Text = text;
				tbx.SelectionStart = tbx.Text.Length;
				tbx.TextChanged += tbx_amount1_TextChanged;
			}
		}

		private void tbx_amount1_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				cbbx_amount2.Focus();
			}
		}

		// The input becomes a new item at the end of the consult's prescription.
		private void btn_add_Click(object sender, EventArgs e)
		{
			DataRow dr = m_dtPsItems.NewRow();
			StorePsInput(dr);
			// The order number is the item count plus one: with three items, the new one gets 4.
			dr[(string)global::g.kk.anrh()] = PsItems().Length + 1;
			m_dtPsItems.Rows.Add(dr);
			ClearPsInput();
			RefreshPsList();
			tbx_name.Focus();
		}

		// The double-clicked item is taken into the input to be edited.
		private void c1fg_prescription_list_DoubleClick(object sender, EventArgs e)
		{
			DataRow[] items = PsItems();
			if (m_edit_index < 0 || m_edit_index >= items.Length)
			{
				return;
			}
			LoadPsInputFromRow(items[m_edit_index]);
			SetInputMode(1);
		}

		// The item of the chosen pair of rows.
		private void c1fg_prescription_list_SelChange(object sender, EventArgs e)
		{
			C1FlexGrid grid = (C1FlexGrid)sender;
			if (!m_edit_mode)
			{
				// Each item takes two grid rows. With one fixed row, grid rows 1–2 give item 0 and
				// rows 3–4 give item 1. The index is frozen in edit mode so the item being edited
				// stays targeted.
				m_edit_index = grid.Row >= grid.Rows.Fixed ? (grid.Row - grid.Rows.Fixed) / 2 : -1;
			}
		}

		private void cbbx_medical_type_SelectedIndexChanged(object sender, EventArgs e)
		{
			ApplyMedicineFilter();
		}

		// Every medicine again: the search, efficacy and type are cleared.
		private void btn_all_Click(object sender, EventArgs e)
		{
			tbx_search.Text = "";
			if (cbbx_efficacy_type.Items.Count > 0)
			{
				// Resetting these indexes may already trigger filtering through
				// SelectedIndexChanged. The final call still filters when the indexes were already
				// 0 and no change event fired.
				cbbx_efficacy_type.SelectedIndex = 0;
			}
			if (cbbx_medical_type.Items.Count > 0)
			{
				cbbx_medical_type.SelectedIndex = 0;
			}
			ApplyMedicineFilter();
		}

		// The pet and consult in the title; the medicines, the pet's sets, the consult's items and treatment;
		// the karte's item list over the treatment box (its fee items go to the spec).
		private void DialogEkarte_ShokaiPsTreat_Load(object sender, EventArgs e)
		{
			SetFormTitle();
			LoadMedicineMaster();
			// Types are loaded only when the master load produced columns.
			if (m_dtMedicine.Columns.Count > 0)
			{
				LoadAllMedicalTypes();
			}
			RefreshPsSets();
			LoadPsItems();
			RefreshPsList();
			ClearPsInput();
			SetInputMode(0);
			LoadTreatText();
			// The handler is attached after LoadTreatText so that loading the text does not count
			// as an edit.
			tbx_treat.TextChanged += (s, a) => m_treat_edited = true;
			// The item list works on the treatment box and its two buttons, and the items it
			// raises go to AddSpecByCode.
			m_EkarteItemList = new UserCtrlEkarteItemList(m_ConsultBasicForm.w, m_PetID, tbx_treat, btn_treat_undo, btn_treat_last_do);
			m_EkarteItemList.AddSpecItem += AddSpecByCode;
			pnl_treat_items.Controls.Add(m_EkarteItemList);
		}

		private void DialogEkarte_ShokaiPsTreat_Shown(object sender, EventArgs e)
		{
			// Focus goes to this button so that no input box holds focus when the dialog first
			// shows.
			btn_dummy.Focus();
		}

		// The items of the pet's set, after the present ones.
		private void AddPsSet(int set_no)
		{
			// The filter string is the prefix followed by the set number.
			AddPsRows(m_dtPsSet.Select((string)global::g.kk.ypc() + Conversions.ToString(set_no)));
		}

		private void AddPsRows(DataRow[] rows)
		{
			// Numbering continues from the present count: with two items, three added rows get 3,
			// 4 and 5.
			int order = PsItems().Length;
			foreach (DataRow source in rows)
			{
				DataRow dr = m_dtPsItems.NewRow();
				foreach (object column in new object[] { global::g.kk.ypr(), global::g.kk.ahbq(), global::g.kk.ahbr(), global::g.kk.ahbs(), global::g.kk.ahbt(), global::g.kk.ahcc(), global::g.kk.ahcf(), global::g.kk.acnj(), global::g.kk.abqc() })
				{
					// Only the listed columns that exist in the source are copied; other columns
					// keep the new row's defaults.
					if (source.Table.Columns.Contains((string)column))
					{
						dr[(string)column] = source[(string)column];
					}
				}
				order++;
				dr[(string)global::g.kk.anrh()] = order;
				m_dtPsItems.Rows.Add(dr);
			}
			RefreshPsList();
		}
	}
}
