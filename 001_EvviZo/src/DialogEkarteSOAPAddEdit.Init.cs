/*
 * Builds the SOAP add/edit dialog's controls and wires their events, then routes text into the
 * SOAP boxes from four sources: phrase grids, the medicine panel, the pet's prescription sets, and
 * the pet's previous SOAP read from the database. Every insertion goes through InsertText, which
 * keeps one undo snapshot shared by all boxes in _undoBox, _undoText and _undoSelectionStart. The
 * previous SOAP and the set table are read lazily on first use and then kept in fields for later
 * calls. Numeric boxes share NumberKeyPress and KeepNumber, and the objective rich box keeps a
 * parallel line-number box in step through FU and F5.
 */
using System.Data;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogEkarteSOAPAddEdit
	{
		/// <summary>
		/// Layout is suspended on every container before properties are set and resumed with false
		/// at the end. The unit and route radio buttons are added to their own panels, so each
		/// panel is a separate exclusive group; CheckedCaption relies on this when it scans those
		/// panels. The four SOAP boxes share TextBox_Enter and TextBox_Validating. The category
		/// grids share PhraseCategory_SelChange, which tells them apart by sender. The two "one's
		/// own" boxes start disabled, and _measureRichTextBox is hidden.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_add = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.gbx_problemlist = new System.Windows.Forms.GroupBox();
			this.tbx_subjective = new System.Windows.Forms.TextBox();
			this.tbx_objective = new System.Windows.Forms.TextBox();
			this.tbx_assessment = new System.Windows.Forms.TextBox();
			this.tbx_plan = new System.Windows.Forms.TextBox();
			this.btn_problem_add = new System.Windows.Forms.Button();
			this.btn_problem_do_last = new System.Windows.Forms.Button();
			this.Label6 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.tbx_problem_co = new System.Windows.Forms.TextBox();
			this.c1fg_problem = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.tbx_bw = new System.Windows.Forms.TextBox();
			this.Label7 = new System.Windows.Forms.Label();
			this.tbx_bt = new System.Windows.Forms.TextBox();
			this.Label8 = new System.Windows.Forms.Label();
			this.Label9 = new System.Windows.Forms.Label();
			this.Label10 = new System.Windows.Forms.Label();
			this.tbx_r_rate = new System.Windows.Forms.TextBox();
			this.tbx_p_rate = new System.Windows.Forms.TextBox();
			this.Label11 = new System.Windows.Forms.Label();
			this.Label12 = new System.Windows.Forms.Label();
			this.Label13 = new System.Windows.Forms.Label();
			this.Label14 = new System.Windows.Forms.Label();
			this.Panel4 = new System.Windows.Forms.Panel();
			this.Panel5 = new System.Windows.Forms.Panel();
			this.Label17 = new System.Windows.Forms.Label();
			this.Label18 = new System.Windows.Forms.Label();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.Panel3 = new System.Windows.Forms.Panel();
			this.Label15 = new System.Windows.Forms.Label();
			this.Label16 = new System.Windows.Forms.Label();
			this.Panel6 = new System.Windows.Forms.Panel();
			this.Panel7 = new System.Windows.Forms.Panel();
			this.Label19 = new System.Windows.Forms.Label();
			this.Label20 = new System.Windows.Forms.Label();
			this.Panel8 = new System.Windows.Forms.Panel();
			this.Panel9 = new System.Windows.Forms.Panel();
			this.Label21 = new System.Windows.Forms.Label();
			this.Label22 = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.cbbx_doctor_name = new System.Windows.Forms.ComboBox();
			this.btn_edit = new System.Windows.Forms.Button();
			this.Panel11 = new System.Windows.Forms.Panel();
			this.Panel10 = new System.Windows.Forms.Panel();
			this.rtbx_objective = new System.Windows.Forms.RichTextBox();
			this.c1tbx_objective = new C1.Win.C1Input.C1TextBox();
			this.rtbx_objective_line_num = new System.Windows.Forms.RichTextBox();
			this.btn_undo_subject = new System.Windows.Forms.Button();
			this.btn_undo_plan = new System.Windows.Forms.Button();
			this.btn_undo_assessment = new System.Windows.Forms.Button();
			this.btn_undo_objective = new System.Windows.Forms.Button();
			this.pnl_ekarte_input = new System.Windows.Forms.Panel();
			this.C1DockingTab1 = new C1.Win.C1Command.C1DockingTab();
			this.C1DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			this.c1fg_cc_category = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_cc = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.C1DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			this.c1fg_sx_category = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_sx = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.C1DockingTabPage3 = new C1.Win.C1Command.C1DockingTabPage();
			this.c1fg_diag_category = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_diag = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.C1DockingTabPage4 = new C1.Win.C1Command.C1DockingTabPage();
			this.c1fg_treat = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_treat_category = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.C1DockingTabPage5 = new C1.Win.C1Command.C1DockingTabPage();
			this.Panel12 = new System.Windows.Forms.Panel();
			this.btn_medicine_add = new System.Windows.Forms.Button();
			this.lbl_admin = new System.Windows.Forms.Label();
			this.tbx_medicine_amount1 = new System.Windows.Forms.TextBox();
			this.cbbx_medicine_amount2 = new System.Windows.Forms.ComboBox();
			this.pnl_medicine_amount_unit = new System.Windows.Forms.Panel();
			this.rbtn_unit_user = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_drop = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_packet = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_TANNI = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_count = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_tablet = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_mg = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_ml = new System.Windows.Forms.RadioButton();
			this.tbx_medicine_unit_user = new System.Windows.Forms.TextBox();
			this.lbl_amount = new System.Windows.Forms.Label();
			this.tbx_medicine_name = new System.Windows.Forms.TextBox();
			this.lbl_name = new System.Windows.Forms.Label();
			this.Panel13 = new System.Windows.Forms.Panel();
			this.Label2 = new System.Windows.Forms.Label();
			this.btn_medicine_detail = new System.Windows.Forms.Button();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.lbl_medicine_admin_dose = new System.Windows.Forms.Label();
			this.lbl_medicine_efficacy = new System.Windows.Forms.Label();
			this.Label23 = new System.Windows.Forms.Label();
			this.Label24 = new System.Windows.Forms.Label();
			this.btn_medicine_all = new System.Windows.Forms.Button();
			this.Label25 = new System.Windows.Forms.Label();
			this.tbx_medicine_search = new System.Windows.Forms.TextBox();
			this.cbbx_efficacy_type = new System.Windows.Forms.ComboBox();
			this.cbbx_medical_type = new System.Windows.Forms.ComboBox();
			this.c1fg_medicine_list = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.pnl_admin_method = new System.Windows.Forms.Panel();
			this.rbtn_admin_IV = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_IM = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_ear = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_nose = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_eye = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_PO = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_SC = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_IVH = new System.Windows.Forms.RadioButton();
			this.Label26 = new System.Windows.Forms.Label();
			this.pnl_ps_set = new System.Windows.Forms.Panel();
			this.btn_ps_set3 = new System.Windows.Forms.Button();
			this.btn_ps_set1 = new System.Windows.Forms.Button();
			this.btn_ps_set2 = new System.Windows.Forms.Button();
			this.rbtn_admin_external = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_patch = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_rectum = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_inhalant = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_user = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_foreskin = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_vagina = new System.Windows.Forms.RadioButton();
			this.tbx_admin_user = new System.Windows.Forms.TextBox();
			this.btn_last_do_subject = new System.Windows.Forms.Button();
			this.btn_last_do_plan = new System.Windows.Forms.Button();
			this.btn_last_do_assessment = new System.Windows.Forms.Button();
			this.btn_last_do_objective = new System.Windows.Forms.Button();
			this.btn_last_do_all = new System.Windows.Forms.Button();
			this._measureRichTextBox = new System.Windows.Forms.RichTextBox();
			this.Panel1.SuspendLayout();
			this.gbx_problemlist.SuspendLayout();
			this.Panel4.SuspendLayout();
			this.Panel5.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.Panel3.SuspendLayout();
			this.Panel6.SuspendLayout();
			this.Panel7.SuspendLayout();
			this.Panel8.SuspendLayout();
			this.Panel9.SuspendLayout();
			this.Panel11.SuspendLayout();
			this.Panel10.SuspendLayout();
			this.pnl_ekarte_input.SuspendLayout();
			this.C1DockingTab1.SuspendLayout();
			this.C1DockingTabPage1.SuspendLayout();
			this.C1DockingTabPage2.SuspendLayout();
			this.C1DockingTabPage3.SuspendLayout();
			this.C1DockingTabPage4.SuspendLayout();
			this.C1DockingTabPage5.SuspendLayout();
			this.Panel12.SuspendLayout();
			this.pnl_medicine_amount_unit.SuspendLayout();
			this.Panel13.SuspendLayout();
			this.pnl_admin_method.SuspendLayout();
			this.pnl_ps_set.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(218, 12);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 1;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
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
			// gbx_problemlist
			//
			this.gbx_problemlist.Location = new System.Drawing.Point(406, 12);
			this.gbx_problemlist.Name = "gbx_problemlist";
			this.gbx_problemlist.Size = new System.Drawing.Size(200, 120);
			this.gbx_problemlist.TabStop = false;
			//
			// tbx_subjective
			//
			this.tbx_subjective.Location = new System.Drawing.Point(612, 12);
			this.tbx_subjective.Name = "tbx_subjective";
			this.tbx_subjective.Size = new System.Drawing.Size(160, 23);
			this.tbx_subjective.TabIndex = 4;
			this.tbx_subjective.Enter += new System.EventHandler(this.TextBox_Enter);
			this.tbx_subjective.Validating += new System.ComponentModel.CancelEventHandler(this.TextBox_Validating);
			//
			// tbx_objective
			//
			this.tbx_objective.Location = new System.Drawing.Point(12, 138);
			this.tbx_objective.Name = "tbx_objective";
			this.tbx_objective.Size = new System.Drawing.Size(160, 23);
			this.tbx_objective.TabIndex = 5;
			this.tbx_objective.Enter += new System.EventHandler(this.TextBox_Enter);
			this.tbx_objective.Validating += new System.ComponentModel.CancelEventHandler(this.TextBox_Validating);
			//
			// tbx_assessment
			//
			this.tbx_assessment.Location = new System.Drawing.Point(178, 138);
			this.tbx_assessment.Name = "tbx_assessment";
			this.tbx_assessment.Size = new System.Drawing.Size(160, 23);
			this.tbx_assessment.TabIndex = 6;
			this.tbx_assessment.Enter += new System.EventHandler(this.TextBox_Enter);
			this.tbx_assessment.Validating += new System.ComponentModel.CancelEventHandler(this.TextBox_Validating);
			//
			// tbx_plan
			//
			this.tbx_plan.Location = new System.Drawing.Point(344, 138);
			this.tbx_plan.Name = "tbx_plan";
			this.tbx_plan.Size = new System.Drawing.Size(160, 23);
			this.tbx_plan.TabIndex = 7;
			this.tbx_plan.Enter += new System.EventHandler(this.TextBox_Enter);
			this.tbx_plan.Validating += new System.ComponentModel.CancelEventHandler(this.TextBox_Validating);
			//
			// btn_problem_add
			//
			this.btn_problem_add.Location = new System.Drawing.Point(510, 138);
			this.btn_problem_add.Name = "btn_problem_add";
			this.btn_problem_add.Size = new System.Drawing.Size(88, 28);
			this.btn_problem_add.TabIndex = 8;
			this.btn_problem_add.UseVisualStyleBackColor = true;
			//
			// btn_problem_do_last
			//
			this.btn_problem_do_last.Location = new System.Drawing.Point(604, 138);
			this.btn_problem_do_last.Name = "btn_problem_do_last";
			this.btn_problem_do_last.Size = new System.Drawing.Size(88, 28);
			this.btn_problem_do_last.TabIndex = 9;
			this.btn_problem_do_last.UseVisualStyleBackColor = true;
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(698, 138);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(12, 172);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_problem_co
			//
			this.tbx_problem_co.Location = new System.Drawing.Point(118, 172);
			this.tbx_problem_co.Name = "tbx_problem_co";
			this.tbx_problem_co.Size = new System.Drawing.Size(160, 23);
			this.tbx_problem_co.TabIndex = 12;
			//
			// c1fg_problem
			//
			this.c1fg_problem.Location = new System.Drawing.Point(284, 172);
			this.c1fg_problem.Name = "c1fg_problem";
			this.c1fg_problem.Size = new System.Drawing.Size(400, 200);
			this.c1fg_problem.TabIndex = 13;
			//
			// tbx_bw
			//
			this.tbx_bw.Location = new System.Drawing.Point(12, 378);
			this.tbx_bw.Name = "tbx_bw";
			this.tbx_bw.Size = new System.Drawing.Size(160, 23);
			this.tbx_bw.TabIndex = 14;
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(178, 378);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_bt
			//
			this.tbx_bt.Location = new System.Drawing.Point(284, 378);
			this.tbx_bt.Name = "tbx_bt";
			this.tbx_bt.Size = new System.Drawing.Size(160, 23);
			this.tbx_bt.TabIndex = 16;
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(450, 378);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(556, 378);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(662, 378);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_r_rate
			//
			this.tbx_r_rate.Location = new System.Drawing.Point(12, 407);
			this.tbx_r_rate.Name = "tbx_r_rate";
			this.tbx_r_rate.Size = new System.Drawing.Size(160, 23);
			this.tbx_r_rate.TabIndex = 20;
			//
			// tbx_p_rate
			//
			this.tbx_p_rate.Location = new System.Drawing.Point(178, 407);
			this.tbx_p_rate.Name = "tbx_p_rate";
			this.tbx_p_rate.Size = new System.Drawing.Size(160, 23);
			this.tbx_p_rate.TabIndex = 21;
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(344, 407);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(100, 20);
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(450, 407);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(100, 20);
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(556, 407);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(662, 407);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// Panel4
			//
			this.Panel4.Location = new System.Drawing.Point(12, 436);
			this.Panel4.Name = "Panel4";
			this.Panel4.Size = new System.Drawing.Size(200, 120);
			//
			// Panel5
			//
			this.Panel5.Location = new System.Drawing.Point(218, 436);
			this.Panel5.Name = "Panel5";
			this.Panel5.Size = new System.Drawing.Size(200, 120);
			//
			// Label17
			//
			this.Label17.Location = new System.Drawing.Point(424, 436);
			this.Label17.Name = "Label17";
			this.Label17.Size = new System.Drawing.Size(100, 20);
			//
			// Label18
			//
			this.Label18.Location = new System.Drawing.Point(530, 436);
			this.Label18.Name = "Label18";
			this.Label18.Size = new System.Drawing.Size(100, 20);
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(12, 562);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// Panel3
			//
			this.Panel3.Location = new System.Drawing.Point(218, 562);
			this.Panel3.Name = "Panel3";
			this.Panel3.Size = new System.Drawing.Size(200, 120);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(424, 562);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// Label16
			//
			this.Label16.Location = new System.Drawing.Point(530, 562);
			this.Label16.Name = "Label16";
			this.Label16.Size = new System.Drawing.Size(100, 20);
			//
			// Panel6
			//
			this.Panel6.Location = new System.Drawing.Point(12, 688);
			this.Panel6.Name = "Panel6";
			this.Panel6.Size = new System.Drawing.Size(200, 120);
			//
			// Panel7
			//
			this.Panel7.Location = new System.Drawing.Point(218, 688);
			this.Panel7.Name = "Panel7";
			this.Panel7.Size = new System.Drawing.Size(200, 120);
			//
			// Label19
			//
			this.Label19.Location = new System.Drawing.Point(424, 688);
			this.Label19.Name = "Label19";
			this.Label19.Size = new System.Drawing.Size(100, 20);
			//
			// Label20
			//
			this.Label20.Location = new System.Drawing.Point(530, 688);
			this.Label20.Name = "Label20";
			this.Label20.Size = new System.Drawing.Size(100, 20);
			//
			// Panel8
			//
			this.Panel8.Location = new System.Drawing.Point(12, 814);
			this.Panel8.Name = "Panel8";
			this.Panel8.Size = new System.Drawing.Size(200, 120);
			//
			// Panel9
			//
			this.Panel9.Location = new System.Drawing.Point(218, 814);
			this.Panel9.Name = "Panel9";
			this.Panel9.Size = new System.Drawing.Size(200, 120);
			//
			// Label21
			//
			this.Label21.Location = new System.Drawing.Point(424, 814);
			this.Label21.Name = "Label21";
			this.Label21.Size = new System.Drawing.Size(100, 20);
			//
			// Label22
			//
			this.Label22.Location = new System.Drawing.Point(530, 814);
			this.Label22.Name = "Label22";
			this.Label22.Size = new System.Drawing.Size(100, 20);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(636, 814);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_doctor_name
			//
			this.cbbx_doctor_name.Location = new System.Drawing.Point(12, 940);
			this.cbbx_doctor_name.Name = "cbbx_doctor_name";
			this.cbbx_doctor_name.Size = new System.Drawing.Size(160, 23);
			this.cbbx_doctor_name.TabIndex = 43;
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(178, 940);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 44;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// Panel11
			//
			this.Panel11.Location = new System.Drawing.Point(272, 940);
			this.Panel11.Name = "Panel11";
			this.Panel11.Size = new System.Drawing.Size(200, 120);
			//
			// Panel10
			//
			this.Panel10.Location = new System.Drawing.Point(478, 940);
			this.Panel10.Name = "Panel10";
			this.Panel10.Size = new System.Drawing.Size(200, 120);
			//
			// rtbx_objective
			//
			this.rtbx_objective.Location = new System.Drawing.Point(12, 1066);
			this.rtbx_objective.Name = "rtbx_objective";
			this.rtbx_objective.Size = new System.Drawing.Size(300, 120);
			this.rtbx_objective.TabIndex = 47;
			//
			// c1tbx_objective
			//
			this.c1tbx_objective.Location = new System.Drawing.Point(318, 1066);
			this.c1tbx_objective.Name = "c1tbx_objective";
			this.c1tbx_objective.Size = new System.Drawing.Size(160, 23);
			this.c1tbx_objective.TabIndex = 48;
			//
			// rtbx_objective_line_num
			//
			this.rtbx_objective_line_num.Location = new System.Drawing.Point(484, 1066);
			this.rtbx_objective_line_num.Name = "rtbx_objective_line_num";
			this.rtbx_objective_line_num.Size = new System.Drawing.Size(300, 120);
			this.rtbx_objective_line_num.TabIndex = 49;
			//
			// btn_undo_subject
			//
			this.btn_undo_subject.Location = new System.Drawing.Point(12, 1192);
			this.btn_undo_subject.Name = "btn_undo_subject";
			this.btn_undo_subject.Size = new System.Drawing.Size(88, 28);
			this.btn_undo_subject.TabIndex = 50;
			this.btn_undo_subject.UseVisualStyleBackColor = true;
			//
			// btn_undo_plan
			//
			this.btn_undo_plan.Location = new System.Drawing.Point(106, 1192);
			this.btn_undo_plan.Name = "btn_undo_plan";
			this.btn_undo_plan.Size = new System.Drawing.Size(88, 28);
			this.btn_undo_plan.TabIndex = 51;
			this.btn_undo_plan.UseVisualStyleBackColor = true;
			//
			// btn_undo_assessment
			//
			this.btn_undo_assessment.Location = new System.Drawing.Point(200, 1192);
			this.btn_undo_assessment.Name = "btn_undo_assessment";
			this.btn_undo_assessment.Size = new System.Drawing.Size(88, 28);
			this.btn_undo_assessment.TabIndex = 52;
			this.btn_undo_assessment.UseVisualStyleBackColor = true;
			//
			// btn_undo_objective
			//
			this.btn_undo_objective.Location = new System.Drawing.Point(294, 1192);
			this.btn_undo_objective.Name = "btn_undo_objective";
			this.btn_undo_objective.Size = new System.Drawing.Size(88, 28);
			this.btn_undo_objective.TabIndex = 53;
			this.btn_undo_objective.UseVisualStyleBackColor = true;
			//
			// pnl_ekarte_input
			//
			this.pnl_ekarte_input.Location = new System.Drawing.Point(388, 1192);
			this.pnl_ekarte_input.Name = "pnl_ekarte_input";
			this.pnl_ekarte_input.Size = new System.Drawing.Size(200, 120);
			//
			// C1DockingTab1
			//
			this.C1DockingTab1.Location = new System.Drawing.Point(12, 1318);
			this.C1DockingTab1.Name = "C1DockingTab1";
			this.C1DockingTab1.Size = new System.Drawing.Size(780, 300);
			this.C1DockingTab1.TabIndex = 55;
			//
			// C1DockingTabPage1
			//
			this.C1DockingTabPage1.Name = "C1DockingTabPage1";
			//
			// c1fg_cc_category
			//
			this.c1fg_cc_category.Location = new System.Drawing.Point(12, 1624);
			this.c1fg_cc_category.Name = "c1fg_cc_category";
			this.c1fg_cc_category.SelChange += new System.EventHandler(this.PhraseCategory_SelChange);
			this.c1fg_cc_category.Size = new System.Drawing.Size(400, 200);
			this.c1fg_cc_category.TabIndex = 57;
			//
			// c1fg_cc
			//
			this.c1fg_cc.Location = new System.Drawing.Point(12, 1830);
			this.c1fg_cc.Name = "c1fg_cc";
			this.c1fg_cc.DoubleClick += new System.EventHandler(this.PhraseGrid_DoubleClick);
			this.c1fg_cc.Enter += new System.EventHandler(this.PhraseGrid_Enter);
			this.c1fg_cc.Leave += new System.EventHandler(this.PhraseGrid_Leave);
			this.c1fg_cc.Size = new System.Drawing.Size(400, 200);
			this.c1fg_cc.TabIndex = 58;
			//
			// C1DockingTabPage2
			//
			this.C1DockingTabPage2.Name = "C1DockingTabPage2";
			//
			// c1fg_sx_category
			//
			this.c1fg_sx_category.Location = new System.Drawing.Point(12, 2036);
			this.c1fg_sx_category.Name = "c1fg_sx_category";
			this.c1fg_sx_category.SelChange += new System.EventHandler(this.PhraseCategory_SelChange);
			this.c1fg_sx_category.Size = new System.Drawing.Size(400, 200);
			this.c1fg_sx_category.TabIndex = 60;
			//
			// c1fg_sx
			//
			this.c1fg_sx.Location = new System.Drawing.Point(12, 2242);
			this.c1fg_sx.Name = "c1fg_sx";
			this.c1fg_sx.DoubleClick += new System.EventHandler(this.PhraseGrid_DoubleClick);
			this.c1fg_sx.Enter += new System.EventHandler(this.PhraseGrid_Enter);
			this.c1fg_sx.Leave += new System.EventHandler(this.PhraseGrid_Leave);
			this.c1fg_sx.Size = new System.Drawing.Size(400, 200);
			this.c1fg_sx.TabIndex = 61;
			//
			// C1DockingTabPage3
			//
			this.C1DockingTabPage3.Name = "C1DockingTabPage3";
			//
			// c1fg_diag_category
			//
			this.c1fg_diag_category.Location = new System.Drawing.Point(12, 2448);
			this.c1fg_diag_category.Name = "c1fg_diag_category";
			this.c1fg_diag_category.SelChange += new System.EventHandler(this.PhraseCategory_SelChange);
			this.c1fg_diag_category.Size = new System.Drawing.Size(400, 200);
			this.c1fg_diag_category.TabIndex = 63;
			//
			// c1fg_diag
			//
			this.c1fg_diag.Location = new System.Drawing.Point(12, 2654);
			this.c1fg_diag.Name = "c1fg_diag";
			this.c1fg_diag.DoubleClick += new System.EventHandler(this.PhraseGrid_DoubleClick);
			this.c1fg_diag.Enter += new System.EventHandler(this.PhraseGrid_Enter);
			this.c1fg_diag.Leave += new System.EventHandler(this.PhraseGrid_Leave);
			this.c1fg_diag.Size = new System.Drawing.Size(400, 200);
			this.c1fg_diag.TabIndex = 64;
			//
			// C1DockingTabPage4
			//
			this.C1DockingTabPage4.Name = "C1DockingTabPage4";
			//
			// c1fg_treat
			//
			this.c1fg_treat.Location = new System.Drawing.Point(12, 2860);
			this.c1fg_treat.Name = "c1fg_treat";
			this.c1fg_treat.DoubleClick += new System.EventHandler(this.PhraseGrid_DoubleClick);
			this.c1fg_treat.Enter += new System.EventHandler(this.PhraseGrid_Enter);
			this.c1fg_treat.Leave += new System.EventHandler(this.PhraseGrid_Leave);
			this.c1fg_treat.Size = new System.Drawing.Size(400, 200);
			this.c1fg_treat.TabIndex = 66;
			//
			// c1fg_treat_category
			//
			this.c1fg_treat_category.Location = new System.Drawing.Point(12, 3066);
			this.c1fg_treat_category.Name = "c1fg_treat_category";
			this.c1fg_treat_category.SelChange += new System.EventHandler(this.PhraseCategory_SelChange);
			this.c1fg_treat_category.Size = new System.Drawing.Size(400, 200);
			this.c1fg_treat_category.TabIndex = 67;
			//
			// C1DockingTabPage5
			//
			this.C1DockingTabPage5.Name = "C1DockingTabPage5";
			//
			// Panel12
			//
			this.Panel12.Location = new System.Drawing.Point(418, 3066);
			this.Panel12.Name = "Panel12";
			this.Panel12.Size = new System.Drawing.Size(200, 120);
			//
			// btn_medicine_add
			//
			this.btn_medicine_add.Location = new System.Drawing.Point(624, 3066);
			this.btn_medicine_add.Name = "btn_medicine_add";
			this.btn_medicine_add.Size = new System.Drawing.Size(88, 28);
			this.btn_medicine_add.TabIndex = 70;
			this.btn_medicine_add.UseVisualStyleBackColor = true;
			//
			// lbl_admin
			//
			this.lbl_admin.Location = new System.Drawing.Point(12, 3272);
			this.lbl_admin.Name = "lbl_admin";
			this.lbl_admin.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_medicine_amount1
			//
			this.tbx_medicine_amount1.Location = new System.Drawing.Point(118, 3272);
			this.tbx_medicine_amount1.Name = "tbx_medicine_amount1";
			this.tbx_medicine_amount1.Size = new System.Drawing.Size(160, 23);
			this.tbx_medicine_amount1.TabIndex = 72;
			//
			// cbbx_medicine_amount2
			//
			this.cbbx_medicine_amount2.Location = new System.Drawing.Point(284, 3272);
			this.cbbx_medicine_amount2.Name = "cbbx_medicine_amount2";
			this.cbbx_medicine_amount2.Size = new System.Drawing.Size(160, 23);
			this.cbbx_medicine_amount2.TabIndex = 73;
			//
			// pnl_medicine_amount_unit
			//
			this.pnl_medicine_amount_unit.Location = new System.Drawing.Point(450, 3272);
			this.pnl_medicine_amount_unit.Name = "pnl_medicine_amount_unit";
			this.pnl_medicine_amount_unit.Size = new System.Drawing.Size(438, 56);
			this.pnl_medicine_amount_unit.Controls.Add(this.rbtn_unit_ml);
			this.pnl_medicine_amount_unit.Controls.Add(this.rbtn_unit_mg);
			this.pnl_medicine_amount_unit.Controls.Add(this.rbtn_unit_tablet);
			this.pnl_medicine_amount_unit.Controls.Add(this.rbtn_unit_count);
			this.pnl_medicine_amount_unit.Controls.Add(this.rbtn_unit_TANNI);
			this.pnl_medicine_amount_unit.Controls.Add(this.rbtn_unit_packet);
			this.pnl_medicine_amount_unit.Controls.Add(this.rbtn_unit_drop);
			this.pnl_medicine_amount_unit.Controls.Add(this.rbtn_unit_user);
			this.pnl_medicine_amount_unit.Controls.Add(this.tbx_medicine_unit_user);
			//
			// rbtn_unit_user
			//
			this.rbtn_unit_user.Location = new System.Drawing.Point(176, 28);
			this.rbtn_unit_user.Name = "rbtn_unit_user";
			this.rbtn_unit_user.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_user.TabIndex = 75;
			this.rbtn_unit_user.Text = "その他";
			this.rbtn_unit_user.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_drop
			//
			this.rbtn_unit_drop.Location = new System.Drawing.Point(90, 28);
			this.rbtn_unit_drop.Name = "rbtn_unit_drop";
			this.rbtn_unit_drop.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_drop.TabIndex = 76;
			this.rbtn_unit_drop.Text = "滴";
			this.rbtn_unit_drop.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_packet
			//
			this.rbtn_unit_packet.Location = new System.Drawing.Point(4, 28);
			this.rbtn_unit_packet.Name = "rbtn_unit_packet";
			this.rbtn_unit_packet.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_packet.TabIndex = 77;
			this.rbtn_unit_packet.Text = "包";
			this.rbtn_unit_packet.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_TANNI
			//
			this.rbtn_unit_TANNI.Location = new System.Drawing.Point(348, 4);
			this.rbtn_unit_TANNI.Name = "rbtn_unit_TANNI";
			this.rbtn_unit_TANNI.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_TANNI.TabIndex = 78;
			this.rbtn_unit_TANNI.Text = "単位";
			this.rbtn_unit_TANNI.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_count
			//
			this.rbtn_unit_count.Location = new System.Drawing.Point(262, 4);
			this.rbtn_unit_count.Name = "rbtn_unit_count";
			this.rbtn_unit_count.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_count.TabIndex = 79;
			this.rbtn_unit_count.Text = "個";
			this.rbtn_unit_count.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_tablet
			//
			this.rbtn_unit_tablet.Location = new System.Drawing.Point(176, 4);
			this.rbtn_unit_tablet.Name = "rbtn_unit_tablet";
			this.rbtn_unit_tablet.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_tablet.TabIndex = 80;
			this.rbtn_unit_tablet.Text = "錠";
			this.rbtn_unit_tablet.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_mg
			//
			this.rbtn_unit_mg.Location = new System.Drawing.Point(90, 4);
			this.rbtn_unit_mg.Name = "rbtn_unit_mg";
			this.rbtn_unit_mg.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_mg.TabIndex = 81;
			this.rbtn_unit_mg.Text = "mg";
			this.rbtn_unit_mg.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_ml
			//
			this.rbtn_unit_ml.Location = new System.Drawing.Point(4, 4);
			this.rbtn_unit_ml.Name = "rbtn_unit_ml";
			this.rbtn_unit_ml.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_ml.TabIndex = 82;
			this.rbtn_unit_ml.Text = "ml";
			this.rbtn_unit_ml.UseVisualStyleBackColor = true;
			//
			// tbx_medicine_unit_user
			//
			this.tbx_medicine_unit_user.Location = new System.Drawing.Point(262, 28);
			this.tbx_medicine_unit_user.Name = "tbx_medicine_unit_user";
			this.tbx_medicine_unit_user.Size = new System.Drawing.Size(160, 23);
			this.tbx_medicine_unit_user.TabIndex = 83;
			this.tbx_medicine_unit_user.Enabled = false;
			//
			// lbl_amount
			//
			this.lbl_amount.Location = new System.Drawing.Point(304, 3424);
			this.lbl_amount.Name = "lbl_amount";
			this.lbl_amount.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_medicine_name
			//
			this.tbx_medicine_name.Location = new System.Drawing.Point(410, 3424);
			this.tbx_medicine_name.Name = "tbx_medicine_name";
			this.tbx_medicine_name.Size = new System.Drawing.Size(160, 23);
			this.tbx_medicine_name.TabIndex = 85;
			//
			// lbl_name
			//
			this.lbl_name.Location = new System.Drawing.Point(576, 3424);
			this.lbl_name.Name = "lbl_name";
			this.lbl_name.Size = new System.Drawing.Size(100, 20);
			//
			// Panel13
			//
			this.Panel13.Location = new System.Drawing.Point(12, 3453);
			this.Panel13.Name = "Panel13";
			this.Panel13.Size = new System.Drawing.Size(200, 120);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(218, 3453);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// btn_medicine_detail
			//
			this.btn_medicine_detail.Location = new System.Drawing.Point(324, 3453);
			this.btn_medicine_detail.Name = "btn_medicine_detail";
			this.btn_medicine_detail.Size = new System.Drawing.Size(88, 28);
			this.btn_medicine_detail.TabIndex = 89;
			this.btn_medicine_detail.UseVisualStyleBackColor = true;
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(418, 3453);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(524, 3453);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_medicine_admin_dose
			//
			this.lbl_medicine_admin_dose.Location = new System.Drawing.Point(630, 3453);
			this.lbl_medicine_admin_dose.Name = "lbl_medicine_admin_dose";
			this.lbl_medicine_admin_dose.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_medicine_efficacy
			//
			this.lbl_medicine_efficacy.Location = new System.Drawing.Point(12, 3579);
			this.lbl_medicine_efficacy.Name = "lbl_medicine_efficacy";
			this.lbl_medicine_efficacy.Size = new System.Drawing.Size(100, 20);
			//
			// Label23
			//
			this.Label23.Location = new System.Drawing.Point(118, 3579);
			this.Label23.Name = "Label23";
			this.Label23.Size = new System.Drawing.Size(100, 20);
			//
			// Label24
			//
			this.Label24.Location = new System.Drawing.Point(224, 3579);
			this.Label24.Name = "Label24";
			this.Label24.Size = new System.Drawing.Size(100, 20);
			//
			// btn_medicine_all
			//
			this.btn_medicine_all.Location = new System.Drawing.Point(330, 3579);
			this.btn_medicine_all.Name = "btn_medicine_all";
			this.btn_medicine_all.Size = new System.Drawing.Size(88, 28);
			this.btn_medicine_all.TabIndex = 96;
			this.btn_medicine_all.UseVisualStyleBackColor = true;
			//
			// Label25
			//
			this.Label25.Location = new System.Drawing.Point(424, 3579);
			this.Label25.Name = "Label25";
			this.Label25.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_medicine_search
			//
			this.tbx_medicine_search.Location = new System.Drawing.Point(530, 3579);
			this.tbx_medicine_search.Name = "tbx_medicine_search";
			this.tbx_medicine_search.Size = new System.Drawing.Size(160, 23);
			this.tbx_medicine_search.TabIndex = 98;
			//
			// cbbx_efficacy_type
			//
			this.cbbx_efficacy_type.Location = new System.Drawing.Point(12, 3613);
			this.cbbx_efficacy_type.Name = "cbbx_efficacy_type";
			this.cbbx_efficacy_type.Size = new System.Drawing.Size(160, 23);
			this.cbbx_efficacy_type.TabIndex = 99;
			//
			// cbbx_medical_type
			//
			this.cbbx_medical_type.Location = new System.Drawing.Point(178, 3613);
			this.cbbx_medical_type.Name = "cbbx_medical_type";
			this.cbbx_medical_type.Size = new System.Drawing.Size(160, 23);
			this.cbbx_medical_type.TabIndex = 100;
			//
			// c1fg_medicine_list
			//
			this.c1fg_medicine_list.Location = new System.Drawing.Point(344, 3613);
			this.c1fg_medicine_list.Name = "c1fg_medicine_list";
			this.c1fg_medicine_list.Size = new System.Drawing.Size(400, 200);
			this.c1fg_medicine_list.TabIndex = 101;
			//
			// pnl_admin_method
			//
			this.pnl_admin_method.Location = new System.Drawing.Point(12, 3819);
			this.pnl_admin_method.Name = "pnl_admin_method";
			this.pnl_admin_method.Size = new System.Drawing.Size(524, 80);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_PO);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_SC);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_IV);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_IM);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_IVH);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_eye);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_nose);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_ear);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_external);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_patch);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_rectum);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_inhalant);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_foreskin);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_vagina);
			this.pnl_admin_method.Controls.Add(this.rbtn_admin_user);
			this.pnl_admin_method.Controls.Add(this.tbx_admin_user);
			//
			// rbtn_admin_IV
			//
			this.rbtn_admin_IV.Location = new System.Drawing.Point(176, 4);
			this.rbtn_admin_IV.Name = "rbtn_admin_IV";
			this.rbtn_admin_IV.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_IV.TabIndex = 103;
			this.rbtn_admin_IV.Text = "IV";
			this.rbtn_admin_IV.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_IM
			//
			this.rbtn_admin_IM.Location = new System.Drawing.Point(262, 4);
			this.rbtn_admin_IM.Name = "rbtn_admin_IM";
			this.rbtn_admin_IM.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_IM.TabIndex = 104;
			this.rbtn_admin_IM.Text = "IM";
			this.rbtn_admin_IM.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_ear
			//
			this.rbtn_admin_ear.Location = new System.Drawing.Point(90, 28);
			this.rbtn_admin_ear.Name = "rbtn_admin_ear";
			this.rbtn_admin_ear.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_ear.TabIndex = 105;
			this.rbtn_admin_ear.Text = "点耳";
			this.rbtn_admin_ear.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_nose
			//
			this.rbtn_admin_nose.Location = new System.Drawing.Point(4, 28);
			this.rbtn_admin_nose.Name = "rbtn_admin_nose";
			this.rbtn_admin_nose.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_nose.TabIndex = 106;
			this.rbtn_admin_nose.Text = "点鼻";
			this.rbtn_admin_nose.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_eye
			//
			this.rbtn_admin_eye.Location = new System.Drawing.Point(434, 4);
			this.rbtn_admin_eye.Name = "rbtn_admin_eye";
			this.rbtn_admin_eye.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_eye.TabIndex = 107;
			this.rbtn_admin_eye.Text = "点眼";
			this.rbtn_admin_eye.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_PO
			//
			this.rbtn_admin_PO.Location = new System.Drawing.Point(4, 4);
			this.rbtn_admin_PO.Name = "rbtn_admin_PO";
			this.rbtn_admin_PO.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_PO.TabIndex = 108;
			this.rbtn_admin_PO.Text = "PO";
			this.rbtn_admin_PO.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_SC
			//
			this.rbtn_admin_SC.Location = new System.Drawing.Point(90, 4);
			this.rbtn_admin_SC.Name = "rbtn_admin_SC";
			this.rbtn_admin_SC.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_SC.TabIndex = 109;
			this.rbtn_admin_SC.Text = "SC";
			this.rbtn_admin_SC.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_IVH
			//
			this.rbtn_admin_IVH.Location = new System.Drawing.Point(348, 4);
			this.rbtn_admin_IVH.Name = "rbtn_admin_IVH";
			this.rbtn_admin_IVH.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_IVH.TabIndex = 110;
			this.rbtn_admin_IVH.Text = "IVH";
			this.rbtn_admin_IVH.UseVisualStyleBackColor = true;
			//
			// Label26
			//
			this.Label26.Location = new System.Drawing.Point(516, 3945);
			this.Label26.Name = "Label26";
			this.Label26.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_ps_set
			//
			this.pnl_ps_set.Location = new System.Drawing.Point(12, 3971);
			this.pnl_ps_set.Name = "pnl_ps_set";
			this.pnl_ps_set.Size = new System.Drawing.Size(200, 120);
			//
			// btn_ps_set3
			//
			this.btn_ps_set3.Location = new System.Drawing.Point(218, 3971);
			this.btn_ps_set3.Name = "btn_ps_set3";
			this.btn_ps_set3.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set3.TabIndex = 113;
			this.btn_ps_set3.UseVisualStyleBackColor = true;
			//
			// btn_ps_set1
			//
			this.btn_ps_set1.Location = new System.Drawing.Point(312, 3971);
			this.btn_ps_set1.Name = "btn_ps_set1";
			this.btn_ps_set1.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set1.TabIndex = 114;
			this.btn_ps_set1.UseVisualStyleBackColor = true;
			//
			// btn_ps_set2
			//
			this.btn_ps_set2.Location = new System.Drawing.Point(406, 3971);
			this.btn_ps_set2.Name = "btn_ps_set2";
			this.btn_ps_set2.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set2.TabIndex = 115;
			this.btn_ps_set2.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_external
			//
			this.rbtn_admin_external.Location = new System.Drawing.Point(176, 28);
			this.rbtn_admin_external.Name = "rbtn_admin_external";
			this.rbtn_admin_external.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_external.TabIndex = 116;
			this.rbtn_admin_external.Text = "外用";
			this.rbtn_admin_external.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_patch
			//
			this.rbtn_admin_patch.Location = new System.Drawing.Point(262, 28);
			this.rbtn_admin_patch.Name = "rbtn_admin_patch";
			this.rbtn_admin_patch.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_patch.TabIndex = 117;
			this.rbtn_admin_patch.Text = "貼付";
			this.rbtn_admin_patch.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_rectum
			//
			this.rbtn_admin_rectum.Location = new System.Drawing.Point(348, 28);
			this.rbtn_admin_rectum.Name = "rbtn_admin_rectum";
			this.rbtn_admin_rectum.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_rectum.TabIndex = 118;
			this.rbtn_admin_rectum.Text = "直腸";
			this.rbtn_admin_rectum.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_inhalant
			//
			this.rbtn_admin_inhalant.Location = new System.Drawing.Point(434, 28);
			this.rbtn_admin_inhalant.Name = "rbtn_admin_inhalant";
			this.rbtn_admin_inhalant.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_inhalant.TabIndex = 119;
			this.rbtn_admin_inhalant.Text = "吸入";
			this.rbtn_admin_inhalant.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_user
			//
			this.rbtn_admin_user.Location = new System.Drawing.Point(176, 52);
			this.rbtn_admin_user.Name = "rbtn_admin_user";
			this.rbtn_admin_user.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_user.TabIndex = 120;
			this.rbtn_admin_user.Text = "その他";
			this.rbtn_admin_user.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_foreskin
			//
			this.rbtn_admin_foreskin.Location = new System.Drawing.Point(4, 52);
			this.rbtn_admin_foreskin.Name = "rbtn_admin_foreskin";
			this.rbtn_admin_foreskin.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_foreskin.TabIndex = 121;
			this.rbtn_admin_foreskin.Text = "包皮";
			this.rbtn_admin_foreskin.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_vagina
			//
			this.rbtn_admin_vagina.Location = new System.Drawing.Point(90, 52);
			this.rbtn_admin_vagina.Name = "rbtn_admin_vagina";
			this.rbtn_admin_vagina.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_vagina.TabIndex = 122;
			this.rbtn_admin_vagina.Text = "膣";
			this.rbtn_admin_vagina.UseVisualStyleBackColor = true;
			//
			// tbx_admin_user
			//
			this.tbx_admin_user.Location = new System.Drawing.Point(262, 52);
			this.tbx_admin_user.Name = "tbx_admin_user";
			this.tbx_admin_user.Size = new System.Drawing.Size(160, 23);
			this.tbx_admin_user.TabIndex = 123;
			this.tbx_admin_user.Enabled = false;
			//
			// btn_last_do_subject
			//
			this.btn_last_do_subject.Location = new System.Drawing.Point(178, 4123);
			this.btn_last_do_subject.Name = "btn_last_do_subject";
			this.btn_last_do_subject.Size = new System.Drawing.Size(88, 28);
			this.btn_last_do_subject.TabIndex = 124;
			this.btn_last_do_subject.UseVisualStyleBackColor = true;
			//
			// btn_last_do_plan
			//
			this.btn_last_do_plan.Location = new System.Drawing.Point(272, 4123);
			this.btn_last_do_plan.Name = "btn_last_do_plan";
			this.btn_last_do_plan.Size = new System.Drawing.Size(88, 28);
			this.btn_last_do_plan.TabIndex = 125;
			this.btn_last_do_plan.UseVisualStyleBackColor = true;
			//
			// btn_last_do_assessment
			//
			this.btn_last_do_assessment.Location = new System.Drawing.Point(366, 4123);
			this.btn_last_do_assessment.Name = "btn_last_do_assessment";
			this.btn_last_do_assessment.Size = new System.Drawing.Size(88, 28);
			this.btn_last_do_assessment.TabIndex = 126;
			this.btn_last_do_assessment.UseVisualStyleBackColor = true;
			//
			// btn_last_do_objective
			//
			this.btn_last_do_objective.Location = new System.Drawing.Point(460, 4123);
			this.btn_last_do_objective.Name = "btn_last_do_objective";
			this.btn_last_do_objective.Size = new System.Drawing.Size(88, 28);
			this.btn_last_do_objective.TabIndex = 127;
			this.btn_last_do_objective.UseVisualStyleBackColor = true;
			//
			// btn_last_do_all
			//
			this.btn_last_do_all.Location = new System.Drawing.Point(554, 4123);
			this.btn_last_do_all.Name = "btn_last_do_all";
			this.btn_last_do_all.Size = new System.Drawing.Size(88, 28);
			this.btn_last_do_all.TabIndex = 128;
			this.btn_last_do_all.UseVisualStyleBackColor = true;
			//
			// _measureRichTextBox
			//
			this._measureRichTextBox.Location = new System.Drawing.Point(318, 4157);
			this._measureRichTextBox.Name = "_measureRichTextBox";
			this._measureRichTextBox.Size = new System.Drawing.Size(300, 120);
			this._measureRichTextBox.TabIndex = 130;
			this._measureRichTextBox.Visible = false;
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage1);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage2);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage3);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage4);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage5);
			//
			// DialogEkarteSOAPAddEdit
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.AutoScroll = true;
			this.ClientSize = new System.Drawing.Size(820, 700);
			this.Controls.Add(this._measureRichTextBox);
			this.Controls.Add(this.btn_last_do_all);
			this.Controls.Add(this.btn_last_do_objective);
			this.Controls.Add(this.btn_last_do_assessment);
			this.Controls.Add(this.btn_last_do_plan);
			this.Controls.Add(this.btn_last_do_subject);
			this.Controls.Add(this.btn_ps_set2);
			this.Controls.Add(this.btn_ps_set1);
			this.Controls.Add(this.btn_ps_set3);
			this.Controls.Add(this.pnl_ps_set);
			this.Controls.Add(this.Label26);
			this.Controls.Add(this.pnl_admin_method);
			this.Controls.Add(this.c1fg_medicine_list);
			this.Controls.Add(this.cbbx_medical_type);
			this.Controls.Add(this.cbbx_efficacy_type);
			this.Controls.Add(this.tbx_medicine_search);
			this.Controls.Add(this.Label25);
			this.Controls.Add(this.btn_medicine_all);
			this.Controls.Add(this.Label24);
			this.Controls.Add(this.Label23);
			this.Controls.Add(this.lbl_medicine_efficacy);
			this.Controls.Add(this.lbl_medicine_admin_dose);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.btn_medicine_detail);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Panel13);
			this.Controls.Add(this.lbl_name);
			this.Controls.Add(this.tbx_medicine_name);
			this.Controls.Add(this.lbl_amount);
			this.Controls.Add(this.pnl_medicine_amount_unit);
			this.Controls.Add(this.cbbx_medicine_amount2);
			this.Controls.Add(this.tbx_medicine_amount1);
			this.Controls.Add(this.lbl_admin);
			this.Controls.Add(this.btn_medicine_add);
			this.Controls.Add(this.Panel12);
			this.Controls.Add(this.c1fg_treat_category);
			this.Controls.Add(this.c1fg_treat);
			this.Controls.Add(this.c1fg_diag);
			this.Controls.Add(this.c1fg_diag_category);
			this.Controls.Add(this.c1fg_sx);
			this.Controls.Add(this.c1fg_sx_category);
			this.Controls.Add(this.c1fg_cc);
			this.Controls.Add(this.c1fg_cc_category);
			this.Controls.Add(this.C1DockingTab1);
			this.Controls.Add(this.pnl_ekarte_input);
			this.Controls.Add(this.btn_undo_objective);
			this.Controls.Add(this.btn_undo_assessment);
			this.Controls.Add(this.btn_undo_plan);
			this.Controls.Add(this.btn_undo_subject);
			this.Controls.Add(this.rtbx_objective_line_num);
			this.Controls.Add(this.c1tbx_objective);
			this.Controls.Add(this.rtbx_objective);
			this.Controls.Add(this.Panel10);
			this.Controls.Add(this.Panel11);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.cbbx_doctor_name);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label22);
			this.Controls.Add(this.Label21);
			this.Controls.Add(this.Panel9);
			this.Controls.Add(this.Panel8);
			this.Controls.Add(this.Label20);
			this.Controls.Add(this.Label19);
			this.Controls.Add(this.Panel7);
			this.Controls.Add(this.Panel6);
			this.Controls.Add(this.Label16);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Panel3);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.Label18);
			this.Controls.Add(this.Label17);
			this.Controls.Add(this.Panel5);
			this.Controls.Add(this.Panel4);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.tbx_p_rate);
			this.Controls.Add(this.tbx_r_rate);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.tbx_bt);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.tbx_bw);
			this.Controls.Add(this.c1fg_problem);
			this.Controls.Add(this.tbx_problem_co);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.btn_problem_do_last);
			this.Controls.Add(this.btn_problem_add);
			this.Controls.Add(this.tbx_plan);
			this.Controls.Add(this.tbx_assessment);
			this.Controls.Add(this.tbx_objective);
			this.Controls.Add(this.tbx_subjective);
			this.Controls.Add(this.gbx_problemlist);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteSOAPAddEdit";
			this.Panel1.ResumeLayout(false);
			this.gbx_problemlist.ResumeLayout(false);
			this.Panel4.ResumeLayout(false);
			this.Panel5.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.Panel3.ResumeLayout(false);
			this.Panel6.ResumeLayout(false);
			this.Panel7.ResumeLayout(false);
			this.Panel8.ResumeLayout(false);
			this.Panel9.ResumeLayout(false);
			this.Panel11.ResumeLayout(false);
			this.Panel10.ResumeLayout(false);
			this.pnl_ekarte_input.ResumeLayout(false);
			this.C1DockingTab1.ResumeLayout(false);
			this.C1DockingTabPage1.ResumeLayout(false);
			this.C1DockingTabPage2.ResumeLayout(false);
			this.C1DockingTabPage3.ResumeLayout(false);
			this.C1DockingTabPage4.ResumeLayout(false);
			this.C1DockingTabPage5.ResumeLayout(false);
			this.Panel12.ResumeLayout(false);
			this.pnl_medicine_amount_unit.ResumeLayout(false);
			this.Panel13.ResumeLayout(false);
			this.pnl_admin_method.ResumeLayout(false);
			this.pnl_ps_set.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// The medicine panel: the chosen medicine, its amount, unit and route go into the entry box.
		private void FY(object sender, EventArgs e)
		{
			// Adds whatever the name box holds now, because the chosen row is not read again here,
			// unlike FZ.
			AddMedicine();
		}

		private void A(object sender, KeyPressEventArgs e)
		{
			NumberKeyPress(sender, e);
		}

		// What is pasted into the amount keeps only its digits and point.
		private void gK(object sender, EventArgs e)
		{
			// Example: a pasted "1a2.3.4" becomes "12.34".
			KeepNumber(tbx_medicine_amount1);
		}

		// The amount's fraction: digits, the slash and the point.
		private void j(object sender, KeyPressEventArgs e)
		{
			// Control characters pass so Backspace still works, and Enter is not handled here,
			// unlike NumberKeyPress; "1/2" and "0.5" can both be typed.
			if (!char.IsControl(e.KeyChar) && !char.IsDigit(e.KeyChar) && e.KeyChar != '/' && e.KeyChar != '.')
			{
				e.Handled = true;
			}
		}

		// The unit of one's own is written in its box, open while its button is chosen.
		private void gq(object sender, EventArgs e)
		{
			// The box takes the focus only once gz has enabled it, because a disabled control
			// cannot receive focus.
			tbx_medicine_unit_user.Focus();
		}

		private void gz(object sender, EventArgs e)
		{
			// Keeps the box's Enabled in step with the button, so its text is editable only while
			// CheckedCaption would read it.
			tbx_medicine_unit_user.Enabled = rbtn_unit_user.Checked;
		}

		// The chosen medicine's page of the medicine database.
		private void gr(object sender, EventArgs e)
		{
			DataRow row = SelectedMedicine();
			// With no chosen row, or no such column, the web dialog is opened with an empty code.
			string code = row != null && row.Table.Columns.Contains(global::w.ac.MEDICINE_CODE) ? Conversions.ToString(row[global::w.ac.MEDICINE_CODE]) : "";
			using (DialogEkarteMedicalDB_Web dialog = new DialogEkarteMedicalDB_Web(code))
			{
				dialog.ShowDialog(this);
			}
		}

		// Every medicine again: no search word, all kinds.
		private void gH(object sender, EventArgs e)
		{
			tbx_medicine_search.Text = "";
			// These guards matter because setting SelectedIndex to 0 on an empty combo throws.
			if (cbbx_medical_type.Items.Count > 0)
			{
				cbbx_medical_type.SelectedIndex = 0;
			}
			if (cbbx_efficacy_type.Items.Count > 0)
			{
				cbbx_efficacy_type.SelectedIndex = 0;
			}
			FillMedicineList();
		}

		// The medicines whose entries hold the search word.
		private void xZ(object sender, EventArgs e)
		{
			// The trimmed word is kept in _searchText, and FillMedicineList treats an empty word
			// as no filter.
			_searchText = tbx_medicine_search.Text.Trim();
			FillMedicineList();
		}

		// The efficacy kinds of the chosen medical type (all for the first entry).
		private void gv(object sender, EventArgs e)
		{
			// Returns before the medicine table has been read, so nothing is listed against a null
			// table.
			if (_medicineTable == null)
			{
				return;
			}
			// An index of 0 (the first entry) or -1 (nothing chosen) both mean every kind.
			if (cbbx_medical_type.SelectedIndex <= 0)
			{
				LoadEfficacyList();
			}
			else
			{
				LoadEfficacyList(cbbx_medical_type.Text);
			}
		}

		// The list marks the entry box while it has the focus, as the phrase lists do.
		private void gW(object sender, EventArgs e)
		{
			PhraseGrid_Enter(sender, e);
		}

		// The chosen medicine: its name (the cell chosen) and its efficacy.
		private void FI(object sender, EventArgs e)
		{
			DataRow row = SelectedMedicine();
			if (row == null)
			{
				return;
			}
			// Col is clamped up to the first non-fixed column, so a selection of -1 or a header
			// column still yields a data cell.
			int col = Math.Max(c1fg_medicine_list.Col, c1fg_medicine_list.Cols.Fixed);
			tbx_medicine_name.Text = Conversions.ToString(c1fg_medicine_list[c1fg_medicine_list.Row, col]).Trim();
			// The efficacy is left blank when the row's table lacks that column.
			lbl_medicine_efficacy.Text = row.Table.Columns.Contains((string)global::g.kk.yqm()) ? Conversions.ToString(row[(string)global::g.kk.yqm()]).Trim() : "";
		}

		// A double click chooses the medicine and adds it.
		private void FZ(object sender, EventArgs e)
		{
			// MouseRow is -1 below the last row and smaller than Rows.Fixed on the header, so
			// those clicks add nothing.
			if (c1fg_medicine_list.MouseRow < c1fg_medicine_list.Rows.Fixed)
			{
				return;
			}
			// FI runs first so the name box holds the clicked row before AddMedicine reads it.
			FI(sender, e);
			AddMedicine();
		}

		private void Fp(object sender, EventArgs e)
		{
			PhraseGrid_Leave(sender, e);
		}

		// The prescription sets 1-3 of the pet.
		private void gE(object sender, EventArgs e)
		{
			AddPsSet(3);
		}

		private void gt(object sender, EventArgs e)
		{
			AddPsSet(1);
		}

		private void gM(object sender, EventArgs e)
		{
			AddPsSet(2);
		}

		// The route of one's own is written in its box, open while its button is chosen.
		private void g1(object sender, EventArgs e)
		{
			tbx_admin_user.Focus();
		}

		private void gy(object sender, EventArgs e)
		{
			tbx_admin_user.Enabled = rbtn_admin_user.Checked;
		}

		// Last do: the pet's previous SOAP into its box (all four boxes for all).
		private void F4(object sender, EventArgs e)
		{
			LastDo(DialogEkarteLastDo.DispMode.SOAP_Subject);
		}

		private void Fu(object sender, EventArgs e)
		{
			LastDo(DialogEkarteLastDo.DispMode.SOAP_Plan);
		}

		private void Fl(object sender, EventArgs e)
		{
			LastDo(DialogEkarteLastDo.DispMode.SOAP_Assessment);
		}

		private void Fi(object sender, EventArgs e)
		{
			LastDo(DialogEkarteLastDo.DispMode.SOAP_Objective);
		}

		private void Fm(object sender, EventArgs e)
		{
			LastDo(DialogEkarteLastDo.DispMode.SOAP_All);
		}

		private void __n5feceb66ffc86f38d952786c(object sender, EventArgs e)
		{
			SaveSoap();
		}

		// The vital signs take numbers only.
		private void V(object sender, KeyPressEventArgs e)
		{
			NumberKeyPress(sender, e);
		}

		private void D(object sender, KeyPressEventArgs e)
		{
			NumberKeyPress(sender, e);
		}

		private void __ne7f6c011776e8db7cd330b54(object sender, KeyPressEventArgs e)
		{
			NumberKeyPress(sender, e);
		}

		private void R(object sender, KeyPressEventArgs e)
		{
			NumberKeyPress(sender, e);
		}

		// Enter after the doctor goes on to the next entry.
		private void T(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				// Enter is swallowed and the text from MainModule.Common.GetSendKeyText is sent in
				// its place.
				SendKeys.Send(MainModule.Common.GetSendKeyText());
			}
		}

		private void __n4e07408562bedb8b60ce05c1(object sender, EventArgs e)
		{
			SaveSoap();
		}

		// The objective's line numbers follow its scrolling.
		private void F5(object sender, EventArgs e)
		{
			// The character at client point (1,1) is the first one shown, so its line is the
			// topmost visible line; the cached _firstVisibleLine skips the scroll when that line
			// has not changed.
			int first = rtbx_objective.GetLineFromCharIndex(rtbx_objective.GetCharIndexFromPosition(new System.Drawing.Point(1, 1)));
			if (first == _firstVisibleLine)
			{
				return;
			}
			_firstVisibleLine = first;
			// GetFirstCharIndexFromLine returns -1 when the number box has fewer lines, and then
			// no scroll is done.
			int index = rtbx_objective_line_num.GetFirstCharIndexFromLine(first);
			if (index >= 0)
			{
				rtbx_objective_line_num.SelectionStart = index;
				rtbx_objective_line_num.ScrollToCaret();
			}
		}

		// The line numbers follow the objective's lines.
		private void FU(object sender, EventArgs e)
		{
			// The numbers are rebuilt only when the count changes; for a count of 3 the box gets
			// "1\n2\n3".
			int count = GetLineCount(rtbx_objective.Text);
			if (count != _lineCount)
			{
				_lineCount = count;
				System.Text.StringBuilder numbers = new System.Text.StringBuilder();
				for (int line = 1; line <= count; line++)
				{
					numbers.Append(line == 1 ? "" : "\n").Append(line);
				}
				rtbx_objective_line_num.Text = numbers.ToString();
			}
			// Resetting the cache to -1 makes F5 scroll the numbers even when the top line is
			// unchanged, because new text may have moved them.
			_firstVisibleLine = -1;
			F5(sender, e);
		}

		// The line numbers are not written in: the focus goes on to the objective.
		private void Fo(object sender, EventArgs e)
		{
			rtbx_objective.Focus();
		}

		// Undo: each box goes back to its text before the last insertion into it.
		private void Fn(object sender, EventArgs e)
		{
			// Each button undoes only if its own box took the most recent insertion; otherwise it
			// just focuses the box.
			UndoBox(tbx_subjective);
		}

		private void FC(object sender, EventArgs e)
		{
			UndoBox(tbx_plan);
		}

		private void Ff(object sender, EventArgs e)
		{
			UndoBox(tbx_assessment);
		}

		private void Fk(object sender, EventArgs e)
		{
			UndoBox(tbx_objective);
		}

		// The box of the last insertion and its text before it.
		private TextBoxBase _undoBox;

		// The box the medicines and sets go into: the box entered last, else the plan.
		private TextBoxBase EntryBox()
		{
			// A rich box entered last wins over a text box; with neither set, insertions land in
			// the plan.
			if (_activeRichTextBox != null)
			{
				return _activeRichTextBox;
			}
			return _activeTextBox != null ? (TextBoxBase)_activeTextBox : tbx_plan;
		}

		// The text goes in at the box's caret; the box's text before it is kept for its undo button.
		private void InsertText(TextBoxBase box, string text)
		{
			box.Focus();
			// There is one snapshot for all boxes, so an insertion into any box replaces the
			// earlier box's undo.
			_undoBox = box;
			_undoText = box.Text;
			_undoSelectionStart = box.SelectionStart;
			// SelectedText replaces any selected text, or inserts at the caret when nothing is
			// selected.
			box.SelectedText = text;
		}

		private void UndoBox(TextBoxBase box)
		{
			box.Focus();
			// The snapshot is used once and cleared, so a second click leaves the text as it is.
			if (_undoText != null && _undoBox == box)
			{
				box.Text = _undoText;
				// Clamped because the caret saved before the insertion can lie past the end of
				// other restored text.
				box.SelectionStart = Math.Min(_undoSelectionStart, box.TextLength);
				_undoText = null;
				_undoBox = null;
			}
		}

		// The chosen medicine with its amount, unit and route, as one entry.
		private void AddMedicine()
		{
			// Example: name "A", amount "1", fraction "/2", unit mg, route PO gives "A 1/2mg PO";
			// with no unit or route chosen, Trim drops the trailing space.
			string entry = tbx_medicine_name.Text.Trim() + " " + tbx_medicine_amount1.Text + cbbx_medicine_amount2.Text
				+ CheckedCaption(pnl_medicine_amount_unit, tbx_medicine_unit_user) + " " + CheckedCaption(pnl_admin_method, tbx_admin_user);
			InsertText(EntryBox(), entry.Trim());
		}

		// The chosen button's caption of a panel (the box's text for the button of one's own).
		internal static string CheckedCaption(Control panel, TextBox userBox)
		{
			// The first checked button in Controls order is used; a panel with none checked gives
			// "".
			foreach (Control control in panel.Controls)
			{
				RadioButton radio = control as RadioButton;
				if (radio != null && radio.Checked)
				{
					// A button whose Name ends in "_user" stands for free text, so the box's
					// trimmed text is used in place of the caption.
					return radio.Name.EndsWith("_user") ? userBox.Text.Trim() : radio.Text;
				}
			}
			return "";
		}

		// Digits and one point; Enter goes on to the next entry, other keys are refused.
		internal static void NumberKeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				SendKeys.Send(MainModule.Common.GetSendKeyText());
				return;
			}
			if (char.IsControl(e.KeyChar) || char.IsDigit(e.KeyChar))
			{
				return;
			}
			// A point is refused once the text already holds one, including a point inside
			// selected text that the key would replace: with "3.5", typing "." is refused.
			e.Handled = e.KeyChar != '.' || ((Control)sender).Text.Contains(".");
		}

		internal static void KeepNumber(TextBox box)
		{
			string number = "";
			foreach (char c in box.Text)
			{
				// Only the first point survives; later points and every non-digit are dropped.
				if (char.IsDigit(c) || (c == '.' && !number.Contains(".")))
				{
					number += c;
				}
			}
			// The box is written only on a change, so an unchanged box keeps its caret; after
			// stripping, the caret goes to the end.
			if (Operators.CompareString(number, box.Text, false) != 0)
			{
				box.Text = number;
				box.SelectionStart = number.Length;
			}
		}

		// The medicine of the list's chosen row.
		private DataRow SelectedMedicine()
		{
			int row = c1fg_medicine_list.Row;
			// Fixed header rows, rows out of range and rows whose UserData is not a DataRow all
			// give null.
			return row >= c1fg_medicine_list.Rows.Fixed && row < c1fg_medicine_list.Rows.Count ? c1fg_medicine_list.Rows[row].UserData as DataRow : null;
		}

		// The set's items (the pet's prescription sets, read as the treatment dialog reads them) go
		// into the entry box.
		private void AddPsSet(int set_no)
		{
			// The set table is read on first use and kept; the code below expects it to be
			// non-null afterwards.
			if (_lastSoapTable == null)
			{
				LoadLastSoapTable();
			}
			if (_lastSoapTable.Rows.Count == 0)
			{
				return;
			}
			// Columns missing from the table are skipped, so a row gives only the parts it has.
			string[] columns = { (string)global::g.kk.ahbq(), (string)global::g.kk.ahbr(), (string)global::g.kk.ahbs(), (string)global::g.kk.ahbt() };
			List<string> items = new List<string>();
			foreach (DataRow row in _lastSoapTable.Select((string)global::g.kk.ypc() + Conversions.ToString(set_no)))
			{
				List<string> parts = new List<string>();
				foreach (string column in columns)
				{
					if (row.Table.Columns.Contains(column))
					{
						parts.Add(Conversions.ToString(row[column]).Trim());
					}
				}
				// A row with none of these columns adds an empty line.
				items.Add(string.Join(" ", parts.ToArray()).Trim());
			}
			if (items.Count > 0)
			{
				// The whole set goes in as one insertion, one row per line, so a single undo
				// removes it all.
				InsertText(EntryBox(), string.Join("\r\n", items.ToArray()));
			}
		}

		// The pet's latest SOAP of another consult, as SaveSoap writes it.
		private bool LoadLastSoap()
		{
			DataTable table = new DataTable();
			try
			{
				using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					// Ids are passed as parameters; TOP 1 with ORDER BY upd_date DESC takes the
					// newest record for the pet, excluding the current history id.
					command.CommandText = "SELECT TOP 1 subjective, objective, assessment, plan FROM " + global::w.ac.TBL_SOAP
						+ " WHERE " + (string)global::g.kk.yha() + " = @pet_id AND " + (string)global::g.kk.ahax() + " <> @history_id ORDER BY upd_date DESC";
					command.Parameters.AddWithValue("@pet_id", _patientId);
					command.Parameters.AddWithValue("@history_id", _historyId);
					table.Load(command.ExecuteReader());
				}
			}
			catch (Exception ex)
			{
				// On any error the message is shown and false is returned, so LastDo inserts
				// nothing.
				MessageBox.Show((string)global::g.kk.yqb() + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return false;
			}
			// When the pet has no other SOAP, _lastSubjective stays null and the next call queries
			// again.
			if (table.Rows.Count == 0)
			{
				return false;
			}
			DataRow last = table.Rows[0];
			_lastSubjective = Conversions.ToString(last["subjective"]);
			_lastObjective = Conversions.ToString(last["objective"]);
			_lastAssessment = Conversions.ToString(last["assessment"]);
			_lastPlan = Conversions.ToString(last["plan"]);
			return true;
		}

		// The previous SOAP goes into its boxes; boxes that hold text ask first whether it replaces
		// their text or is added at the caret.
		private void LastDo(DialogEkarteLastDo.DispMode mode)
		{
			// _lastSubjective doubles as the loaded flag; once set, the four texts are reused for
			// the dialog's lifetime.
			if (_lastSubjective == null && !LoadLastSoap())
			{
				return;
			}
			List<TextBox> boxes = new List<TextBox>();
			List<string> texts = new List<string>();
			// boxes and texts are paired by index; for All the order is subjective, objective,
			// assessment, plan.
			if (mode == DialogEkarteLastDo.DispMode.SOAP_Subject || mode == DialogEkarteLastDo.DispMode.SOAP_All)
			{
				boxes.Add(tbx_subjective);
				texts.Add(_lastSubjective);
			}
			if (mode == DialogEkarteLastDo.DispMode.SOAP_Objective || mode == DialogEkarteLastDo.DispMode.SOAP_All)
			{
				boxes.Add(tbx_objective);
				texts.Add(_lastObjective);
			}
			if (mode == DialogEkarteLastDo.DispMode.SOAP_Assessment || mode == DialogEkarteLastDo.DispMode.SOAP_All)
			{
				boxes.Add(tbx_assessment);
				texts.Add(_lastAssessment);
			}
			if (mode == DialogEkarteLastDo.DispMode.SOAP_Plan || mode == DialogEkarteLastDo.DispMode.SOAP_All)
			{
				boxes.Add(tbx_plan);
				texts.Add(_lastPlan);
			}
			bool overwrite = false;
			// The choice dialog appears only if some target box already holds text; cancelling it
			// leaves every box unchanged.
			if (boxes.Exists(box => Operators.CompareString(box.Text, "", false) != 0))
			{
				using (DialogEkarteLastDo dialog = new DialogEkarteLastDo(mode))
				{
					if (dialog.ShowDialog(this) != DialogResult.OK)
					{
						return;
					}
					overwrite = dialog.IsOverwrite;
				}
			}
			for (int i = 0; i < boxes.Count; i++)
			{
				// Overwriting bypasses InsertText and takes no undo snapshot; on the insert path,
				// each box replaces the snapshot, so after All only the plan can be undone.
				if (overwrite)
				{
					boxes[i].Text = texts[i];
				}
				else
				{
					InsertText(boxes[i], texts[i]);
				}
			}
		}

		// The load steps of the form: phrases (each section's categories listed on its tab, when the
		// phrase tables were read), medicines, then their efficacy kinds.
		private void LoadPhraseCategories()
		{
			LoadPhraseTables();
			// A category table with no columns is taken as a failed read, and all four category
			// grids stay empty.
			if (_categoryTable.Columns.Count == 0)
			{
				return;
			}
			FillCategoryGrid(c1fg_cc_category, _categoryCc);
			FillCategoryGrid(c1fg_sx_category, _categorySx);
			FillCategoryGrid(c1fg_diag_category, _categoryDiag);
			FillCategoryGrid(c1fg_treat_category, _categoryTreat);
		}

		// The chosen category's phrases in the list of its tab.
		private void PhraseCategory_SelChange(object sender, EventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			// Header rows and rows without a numeric id in column 0 are ignored.
			if (grid.Row < grid.Rows.Fixed || !Information.IsNumeric(grid[grid.Row, 0]))
			{
				return;
			}
			int sub = Conversions.ToInteger(grid[grid.Row, 0]);
			// Any grid that is not one of the first three is treated as the treatment grid.
			if (grid == c1fg_cc_category)
				FillPhraseGrid(c1fg_cc, _categoryCc, sub);
			else if (grid == c1fg_sx_category)
				FillPhraseGrid(c1fg_sx, _categorySx, sub);
			else if (grid == c1fg_diag_category)
				FillPhraseGrid(c1fg_diag, _categoryDiag, sub);
			else
				FillPhraseGrid(c1fg_treat, _categoryTreat, sub);
		}

		private void wct()
		{
			LoadMedicineTable();
		}

		private void wcp()
		{
			LoadEfficacyList();
		}

		// The efficacy kinds offered, the first (all) selected.
		private void SetEfficacyTypes(List<string> efficacyList)
		{
			// Index 0 is selected after the refill, which FillMedicineList reads as every efficacy
			// kind.
			cbbx_efficacy_type.Items.Clear();
			cbbx_efficacy_type.Items.AddRange(efficacyList.ToArray());
			if (cbbx_efficacy_type.Items.Count > 0)
			{
				cbbx_efficacy_type.SelectedIndex = 0;
			}
		}

		/// <summary>
		/// The medicine list shows the medicines of the chosen efficacy (all for the first entry) that
		/// hold the search word.
		/// </summary>
		private void FillMedicineList()
		{
			if (_medicineTable == null)
			{
				return;
			}
			// Single quotes are doubled so a kind containing ' still forms a valid Select
			// expression.
			DataRow[] rows = cbbx_efficacy_type.SelectedIndex <= 0
				? _medicineTable.Select(null, (string)global::g.kk.yqm())
				: _medicineTable.Select((string)global::g.kk.yqm() + " = '" + cbbx_efficacy_type.Text.Replace("'", "''") + "'", (string)global::g.kk.yqm());
			if (!string.IsNullOrEmpty(_searchText))
			{
				// A row matches when any column's text contains the word, with a case-sensitive
				// comparison.
				rows = Array.FindAll(rows, row => Array.Exists(row.ItemArray, value => Conversions.ToString(value).Contains(_searchText)));
			}
			// Rows are sized exactly to the result, and columns only ever grow, so columns from a
			// wider earlier table remain.
			c1fg_medicine_list.Rows.Count = c1fg_medicine_list.Rows.Fixed + rows.Length;
			c1fg_medicine_list.Cols.Count = Math.Max(c1fg_medicine_list.Cols.Count, _medicineTable.Columns.Count);
			for (int r = 0; r < rows.Length; r++)
			{
				// UserData keeps the DataRow so SelectedMedicine and FI can read columns the grid
				// does not show.
				c1fg_medicine_list.Rows[r + c1fg_medicine_list.Rows.Fixed].UserData = rows[r];
				for (int c = 0; c < _medicineTable.Columns.Count; c++)
				{
					// Table column c goes to grid column c, so the grid's fixed columns also
					// receive table data.
					c1fg_medicine_list[r + c1fg_medicine_list.Rows.Fixed, c] = rows[r][c];
				}
			}
		}

		// The phrase of the chosen row (FillPhraseGrid's third column) goes into the box at its caret;
		// the box's text before it is kept for its undo button.
		private void InsertChosenPhrase(C1.Win.C1FlexGrid.C1FlexGrid grid, TextBoxBase box)
		{
			// A null box means no entry box is known, and header rows carry no phrase.
			if (box == null || grid.Row < grid.Rows.Fixed)
			{
				return;
			}
			InsertText(box, Conversions.ToString(grid[grid.Row, 2]));
		}

		// EM_GETLINECOUNT of the measuring box: its number of lines.
		private static int SendMessage(IntPtr handle, int msg, int wParam, int lParam)
		{
			// Handles that are not text boxes, and any other message, give 0.
			TextBoxBase box = Control.FromHandle(handle) as TextBoxBase;
			if (box == null || msg != EM_GETLINECOUNT)
			{
				return 0;
			}
			return box.GetLineFromCharIndex(box.TextLength) + 1;
		}
	}
}
