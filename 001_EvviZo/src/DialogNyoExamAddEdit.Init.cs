/*
 * Lays out the exam dialog's value boxes, result combo boxes and panels, with the pH, ALB, UPC and
 * CRE inputs held in their own panels. The handlers trim combo box text, show the exam date and
 * choose the add or edit button.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogNyoExamAddEdit
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.btn_add = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.rbtn_abnormal = new System.Windows.Forms.RadioButton();
			this.rbtn_normal = new System.Windows.Forms.RadioButton();
			this.btn_edit = new System.Windows.Forms.Button();
			this.cbbx_ph_val = new System.Windows.Forms.ComboBox();
			this.cbbx_spg = new System.Windows.Forms.ComboBox();
			this.Label9 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label7 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.Label10 = new System.Windows.Forms.Label();
			this.Label12 = new System.Windows.Forms.Label();
			this.Label13 = new System.Windows.Forms.Label();
			this.cbbx_color = new System.Windows.Forms.ComboBox();
			this.pnl_occultblood = new System.Windows.Forms.Panel();
			this.Panel9 = new System.Windows.Forms.Panel();
			this.lbl_nyo_exam_date = new System.Windows.Forms.Label();
			this.Label15 = new System.Windows.Forms.Label();
			this.pnl_protein = new System.Windows.Forms.Panel();
			this.pnl_glucose = new System.Windows.Forms.Panel();
			this.pnl_urobilinogen = new System.Windows.Forms.Panel();
			this.pnl_bilirubin = new System.Windows.Forms.Panel();
			this.pnl_ketonebody = new System.Windows.Forms.Panel();
			this.pnl_wbc = new System.Windows.Forms.Panel();
			this.cbbx_sampling = new System.Windows.Forms.ComboBox();
			this.Label16 = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.tbx_comment = new System.Windows.Forms.TextBox();
			this.Label17 = new System.Windows.Forms.Label();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.pnl_nitrite = new System.Windows.Forms.Panel();
			this.Label20 = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.tbx_sed1_co = new System.Windows.Forms.TextBox();
			this.cbbx_sed1_result = new System.Windows.Forms.ComboBox();
			this.tbx_sed4_co = new System.Windows.Forms.TextBox();
			this.tbx_sed3_co = new System.Windows.Forms.TextBox();
			this.tbx_sed2_co = new System.Windows.Forms.TextBox();
			this.cbbx_sed4_result = new System.Windows.Forms.ComboBox();
			this.cbbx_sed3_result = new System.Windows.Forms.ComboBox();
			this.cbbx_sed2_result = new System.Windows.Forms.ComboBox();
			this.tbx_sed5_co = new System.Windows.Forms.TextBox();
			this.cbbx_sed5_result = new System.Windows.Forms.ComboBox();
			this.Label31 = new System.Windows.Forms.Label();
			this.Label18 = new System.Windows.Forms.Label();
			this.Label33 = new System.Windows.Forms.Label();
			this.Label23 = new System.Windows.Forms.Label();
			this.Label21 = new System.Windows.Forms.Label();
			this.Label19 = new System.Windows.Forms.Label();
			this.Label14 = new System.Windows.Forms.Label();
			this.tbx_sed6_co = new System.Windows.Forms.TextBox();
			this.cbbx_sed6_result = new System.Windows.Forms.ComboBox();
			this.Label32 = new System.Windows.Forms.Label();
			this.tbx_BLD_val = new System.Windows.Forms.TextBox();
			this.tbx_BIL_val = new System.Windows.Forms.TextBox();
			this.tbx_KET_val = new System.Windows.Forms.TextBox();
			this.tbx_LEU_val = new System.Windows.Forms.TextBox();
			this.tbx_NIT_val = new System.Windows.Forms.TextBox();
			this.tbx_GLU_val = new System.Windows.Forms.TextBox();
			this.tbx_PRO_val = new System.Windows.Forms.TextBox();
			this.tbx_URO_val = new System.Windows.Forms.TextBox();
			this.Label35 = new System.Windows.Forms.Label();
			this.Label34 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.pnl_alb = new System.Windows.Forms.Panel();
			this.tbx_ALB_val = new System.Windows.Forms.TextBox();
			this.pnl_upc = new System.Windows.Forms.Panel();
			this.tbx_UPC_val = new System.Windows.Forms.TextBox();
			this.pnl_cre = new System.Windows.Forms.Panel();
			this.tbx_CRE_val = new System.Windows.Forms.TextBox();
			this.cbbx_GLU_result = new System.Windows.Forms.ComboBox();
			this.cbbx_UPC_result = new System.Windows.Forms.ComboBox();
			this.cbbx_LEU_result = new System.Windows.Forms.ComboBox();
			this.cbbx_NIT_result = new System.Windows.Forms.ComboBox();
			this.cbbx_KET_result = new System.Windows.Forms.ComboBox();
			this.cbbx_BLD_result = new System.Windows.Forms.ComboBox();
			this.cbbx_CRE_result = new System.Windows.Forms.ComboBox();
			this.cbbx_BIL_result = new System.Windows.Forms.ComboBox();
			this.cbbx_ALB_result = new System.Windows.Forms.ComboBox();
			this.cbbx_PRO_result = new System.Windows.Forms.ComboBox();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.Label11 = new System.Windows.Forms.Label();
			this.pnl_ph = new System.Windows.Forms.Panel();
			this.Label40 = new System.Windows.Forms.Label();
			this.Label39 = new System.Windows.Forms.Label();
			this.cbbx_URO_result = new System.Windows.Forms.ComboBox();
			this.Label41 = new System.Windows.Forms.Label();
			this.Label42 = new System.Windows.Forms.Label();
			this.Label43 = new System.Windows.Forms.Label();
			this.Label44 = new System.Windows.Forms.Label();
			this.Label45 = new System.Windows.Forms.Label();
			this.Label46 = new System.Windows.Forms.Label();
			this.Label47 = new System.Windows.Forms.Label();
			this.Label48 = new System.Windows.Forms.Label();
			this.Label49 = new System.Windows.Forms.Label();
			this.Label51 = new System.Windows.Forms.Label();
			this.Label50 = new System.Windows.Forms.Label();
			this.Label52 = new System.Windows.Forms.Label();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.GroupBox2 = new System.Windows.Forms.GroupBox();
			this.Label22 = new System.Windows.Forms.Label();
			this.pnl_occultblood.SuspendLayout();
			this.Panel9.SuspendLayout();
			this.pnl_protein.SuspendLayout();
			this.pnl_glucose.SuspendLayout();
			this.pnl_urobilinogen.SuspendLayout();
			this.pnl_bilirubin.SuspendLayout();
			this.pnl_ketonebody.SuspendLayout();
			this.pnl_wbc.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			this.pnl_nitrite.SuspendLayout();
			this.pnl_alb.SuspendLayout();
			this.pnl_upc.SuspendLayout();
			this.pnl_cre.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.pnl_ph.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.GroupBox2.SuspendLayout();
			this.SuspendLayout();
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(12, 12);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 0;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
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
			// rbtn_abnormal
			//
			this.rbtn_abnormal.Location = new System.Drawing.Point(200, 12);
			this.rbtn_abnormal.Name = "rbtn_abnormal";
			this.rbtn_abnormal.Size = new System.Drawing.Size(120, 20);
			this.rbtn_abnormal.TabIndex = 2;
			this.rbtn_abnormal.UseVisualStyleBackColor = true;
			//
			// rbtn_normal
			//
			this.rbtn_normal.Location = new System.Drawing.Point(326, 12);
			this.rbtn_normal.Name = "rbtn_normal";
			this.rbtn_normal.Size = new System.Drawing.Size(120, 20);
			this.rbtn_normal.TabIndex = 3;
			this.rbtn_normal.UseVisualStyleBackColor = true;
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(452, 12);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 4;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// cbbx_ph_val
			//
			this.cbbx_ph_val.Location = new System.Drawing.Point(6, 18);
			this.cbbx_ph_val.Name = "cbbx_ph_val";
			this.cbbx_ph_val.Size = new System.Drawing.Size(160, 23);
			this.cbbx_ph_val.TabIndex = 5;
			//
			// cbbx_spg
			//
			this.cbbx_spg.Location = new System.Drawing.Point(546, 12);
			this.cbbx_spg.Name = "cbbx_spg";
			this.cbbx_spg.Size = new System.Drawing.Size(160, 23);
			this.cbbx_spg.TabIndex = 6;
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(12, 46);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(118, 46);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(224, 46);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(330, 46);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(436, 46);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(542, 46);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(648, 46);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(12, 72);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(100, 20);
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(118, 72);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_color
			//
			this.cbbx_color.Location = new System.Drawing.Point(224, 72);
			this.cbbx_color.Name = "cbbx_color";
			this.cbbx_color.Size = new System.Drawing.Size(160, 23);
			this.cbbx_color.TabIndex = 16;
			//
			// pnl_occultblood
			//
			this.pnl_occultblood.Location = new System.Drawing.Point(390, 72);
			this.pnl_occultblood.Name = "pnl_occultblood";
			this.pnl_occultblood.Size = new System.Drawing.Size(200, 120);
			//
			// Panel9
			//
			this.Panel9.Location = new System.Drawing.Point(596, 72);
			this.Panel9.Name = "Panel9";
			this.Panel9.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_nyo_exam_date
			//
			this.lbl_nyo_exam_date.Location = new System.Drawing.Point(12, 198);
			this.lbl_nyo_exam_date.Name = "lbl_nyo_exam_date";
			this.lbl_nyo_exam_date.Size = new System.Drawing.Size(100, 20);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(118, 198);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_protein
			//
			this.pnl_protein.Location = new System.Drawing.Point(224, 198);
			this.pnl_protein.Name = "pnl_protein";
			this.pnl_protein.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_glucose
			//
			this.pnl_glucose.Location = new System.Drawing.Point(430, 198);
			this.pnl_glucose.Name = "pnl_glucose";
			this.pnl_glucose.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_urobilinogen
			//
			this.pnl_urobilinogen.Location = new System.Drawing.Point(12, 324);
			this.pnl_urobilinogen.Name = "pnl_urobilinogen";
			this.pnl_urobilinogen.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_bilirubin
			//
			this.pnl_bilirubin.Location = new System.Drawing.Point(218, 324);
			this.pnl_bilirubin.Name = "pnl_bilirubin";
			this.pnl_bilirubin.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_ketonebody
			//
			this.pnl_ketonebody.Location = new System.Drawing.Point(424, 324);
			this.pnl_ketonebody.Name = "pnl_ketonebody";
			this.pnl_ketonebody.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_wbc
			//
			this.pnl_wbc.Location = new System.Drawing.Point(12, 450);
			this.pnl_wbc.Name = "pnl_wbc";
			this.pnl_wbc.Size = new System.Drawing.Size(200, 120);
			//
			// cbbx_sampling
			//
			this.cbbx_sampling.Location = new System.Drawing.Point(218, 450);
			this.cbbx_sampling.Name = "cbbx_sampling";
			this.cbbx_sampling.Size = new System.Drawing.Size(160, 23);
			this.cbbx_sampling.TabIndex = 27;
			//
			// Label16
			//
			this.Label16.Location = new System.Drawing.Point(384, 450);
			this.Label16.Name = "Label16";
			this.Label16.Size = new System.Drawing.Size(100, 20);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(490, 450);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_comment
			//
			this.tbx_comment.Location = new System.Drawing.Point(596, 450);
			this.tbx_comment.Name = "tbx_comment";
			this.tbx_comment.Size = new System.Drawing.Size(160, 23);
			this.tbx_comment.TabIndex = 30;
			//
			// Label17
			//
			this.Label17.Location = new System.Drawing.Point(12, 576);
			this.Label17.Name = "Label17";
			this.Label17.Size = new System.Drawing.Size(100, 20);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(118, 576);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(200, 120);
			this.GroupBox1.TabStop = false;
			//
			// pnl_nitrite
			//
			this.pnl_nitrite.Location = new System.Drawing.Point(324, 576);
			this.pnl_nitrite.Name = "pnl_nitrite";
			this.pnl_nitrite.Size = new System.Drawing.Size(200, 120);
			//
			// Label20
			//
			this.Label20.Location = new System.Drawing.Point(530, 576);
			this.Label20.Name = "Label20";
			this.Label20.Size = new System.Drawing.Size(100, 20);
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(636, 576);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_sed1_co
			//
			this.tbx_sed1_co.Location = new System.Drawing.Point(12, 702);
			this.tbx_sed1_co.Name = "tbx_sed1_co";
			this.tbx_sed1_co.Size = new System.Drawing.Size(160, 23);
			this.tbx_sed1_co.TabIndex = 36;
			//
			// cbbx_sed1_result
			//
			this.cbbx_sed1_result.Location = new System.Drawing.Point(178, 702);
			this.cbbx_sed1_result.Name = "cbbx_sed1_result";
			this.cbbx_sed1_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_sed1_result.TabIndex = 37;
			//
			// tbx_sed4_co
			//
			this.tbx_sed4_co.Location = new System.Drawing.Point(344, 702);
			this.tbx_sed4_co.Name = "tbx_sed4_co";
			this.tbx_sed4_co.Size = new System.Drawing.Size(160, 23);
			this.tbx_sed4_co.TabIndex = 38;
			//
			// tbx_sed3_co
			//
			this.tbx_sed3_co.Location = new System.Drawing.Point(510, 702);
			this.tbx_sed3_co.Name = "tbx_sed3_co";
			this.tbx_sed3_co.Size = new System.Drawing.Size(160, 23);
			this.tbx_sed3_co.TabIndex = 39;
			//
			// tbx_sed2_co
			//
			this.tbx_sed2_co.Location = new System.Drawing.Point(12, 731);
			this.tbx_sed2_co.Name = "tbx_sed2_co";
			this.tbx_sed2_co.Size = new System.Drawing.Size(160, 23);
			this.tbx_sed2_co.TabIndex = 40;
			//
			// cbbx_sed4_result
			//
			this.cbbx_sed4_result.Location = new System.Drawing.Point(178, 731);
			this.cbbx_sed4_result.Name = "cbbx_sed4_result";
			this.cbbx_sed4_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_sed4_result.TabIndex = 41;
			//
			// cbbx_sed3_result
			//
			this.cbbx_sed3_result.Location = new System.Drawing.Point(344, 731);
			this.cbbx_sed3_result.Name = "cbbx_sed3_result";
			this.cbbx_sed3_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_sed3_result.TabIndex = 42;
			//
			// cbbx_sed2_result
			//
			this.cbbx_sed2_result.Location = new System.Drawing.Point(510, 731);
			this.cbbx_sed2_result.Name = "cbbx_sed2_result";
			this.cbbx_sed2_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_sed2_result.TabIndex = 43;
			//
			// tbx_sed5_co
			//
			this.tbx_sed5_co.Location = new System.Drawing.Point(12, 760);
			this.tbx_sed5_co.Name = "tbx_sed5_co";
			this.tbx_sed5_co.Size = new System.Drawing.Size(160, 23);
			this.tbx_sed5_co.TabIndex = 44;
			//
			// cbbx_sed5_result
			//
			this.cbbx_sed5_result.Location = new System.Drawing.Point(178, 760);
			this.cbbx_sed5_result.Name = "cbbx_sed5_result";
			this.cbbx_sed5_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_sed5_result.TabIndex = 45;
			//
			// Label31
			//
			this.Label31.Location = new System.Drawing.Point(344, 760);
			this.Label31.Name = "Label31";
			this.Label31.Size = new System.Drawing.Size(100, 20);
			//
			// Label18
			//
			this.Label18.Location = new System.Drawing.Point(450, 760);
			this.Label18.Name = "Label18";
			this.Label18.Size = new System.Drawing.Size(100, 20);
			//
			// Label33
			//
			this.Label33.Location = new System.Drawing.Point(556, 760);
			this.Label33.Name = "Label33";
			this.Label33.Size = new System.Drawing.Size(100, 20);
			//
			// Label23
			//
			this.Label23.Location = new System.Drawing.Point(662, 760);
			this.Label23.Name = "Label23";
			this.Label23.Size = new System.Drawing.Size(100, 20);
			//
			// Label21
			//
			this.Label21.Location = new System.Drawing.Point(12, 789);
			this.Label21.Name = "Label21";
			this.Label21.Size = new System.Drawing.Size(100, 20);
			//
			// Label19
			//
			this.Label19.Location = new System.Drawing.Point(118, 789);
			this.Label19.Name = "Label19";
			this.Label19.Size = new System.Drawing.Size(100, 20);
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(224, 789);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_sed6_co
			//
			this.tbx_sed6_co.Location = new System.Drawing.Point(330, 789);
			this.tbx_sed6_co.Name = "tbx_sed6_co";
			this.tbx_sed6_co.Size = new System.Drawing.Size(160, 23);
			this.tbx_sed6_co.TabIndex = 53;
			//
			// cbbx_sed6_result
			//
			this.cbbx_sed6_result.Location = new System.Drawing.Point(496, 789);
			this.cbbx_sed6_result.Name = "cbbx_sed6_result";
			this.cbbx_sed6_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_sed6_result.TabIndex = 54;
			//
			// Label32
			//
			this.Label32.Location = new System.Drawing.Point(662, 789);
			this.Label32.Name = "Label32";
			this.Label32.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_BLD_val
			//
			this.tbx_BLD_val.Location = new System.Drawing.Point(12, 818);
			this.tbx_BLD_val.Name = "tbx_BLD_val";
			this.tbx_BLD_val.Size = new System.Drawing.Size(160, 23);
			this.tbx_BLD_val.TabIndex = 56;
			//
			// tbx_BIL_val
			//
			this.tbx_BIL_val.Location = new System.Drawing.Point(178, 818);
			this.tbx_BIL_val.Name = "tbx_BIL_val";
			this.tbx_BIL_val.Size = new System.Drawing.Size(160, 23);
			this.tbx_BIL_val.TabIndex = 57;
			//
			// tbx_KET_val
			//
			this.tbx_KET_val.Location = new System.Drawing.Point(344, 818);
			this.tbx_KET_val.Name = "tbx_KET_val";
			this.tbx_KET_val.Size = new System.Drawing.Size(160, 23);
			this.tbx_KET_val.TabIndex = 58;
			//
			// tbx_LEU_val
			//
			this.tbx_LEU_val.Location = new System.Drawing.Point(510, 818);
			this.tbx_LEU_val.Name = "tbx_LEU_val";
			this.tbx_LEU_val.Size = new System.Drawing.Size(160, 23);
			this.tbx_LEU_val.TabIndex = 59;
			//
			// tbx_NIT_val
			//
			this.tbx_NIT_val.Location = new System.Drawing.Point(12, 847);
			this.tbx_NIT_val.Name = "tbx_NIT_val";
			this.tbx_NIT_val.Size = new System.Drawing.Size(160, 23);
			this.tbx_NIT_val.TabIndex = 60;
			//
			// tbx_GLU_val
			//
			this.tbx_GLU_val.Location = new System.Drawing.Point(178, 847);
			this.tbx_GLU_val.Name = "tbx_GLU_val";
			this.tbx_GLU_val.Size = new System.Drawing.Size(160, 23);
			this.tbx_GLU_val.TabIndex = 61;
			//
			// tbx_PRO_val
			//
			this.tbx_PRO_val.Location = new System.Drawing.Point(344, 847);
			this.tbx_PRO_val.Name = "tbx_PRO_val";
			this.tbx_PRO_val.Size = new System.Drawing.Size(160, 23);
			this.tbx_PRO_val.TabIndex = 62;
			//
			// tbx_URO_val
			//
			this.tbx_URO_val.Location = new System.Drawing.Point(510, 847);
			this.tbx_URO_val.Name = "tbx_URO_val";
			this.tbx_URO_val.Size = new System.Drawing.Size(160, 23);
			this.tbx_URO_val.TabIndex = 63;
			//
			// Label35
			//
			this.Label35.Location = new System.Drawing.Point(676, 847);
			this.Label35.Name = "Label35";
			this.Label35.Size = new System.Drawing.Size(100, 20);
			//
			// Label34
			//
			this.Label34.Location = new System.Drawing.Point(12, 876);
			this.Label34.Name = "Label34";
			this.Label34.Size = new System.Drawing.Size(100, 20);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(118, 876);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_alb
			//
			this.pnl_alb.Location = new System.Drawing.Point(224, 876);
			this.pnl_alb.Name = "pnl_alb";
			this.pnl_alb.Size = new System.Drawing.Size(372, 47);
			//
			// tbx_ALB_val
			//
			this.tbx_ALB_val.Location = new System.Drawing.Point(6, 18);
			this.tbx_ALB_val.Name = "tbx_ALB_val";
			this.tbx_ALB_val.Size = new System.Drawing.Size(160, 23);
			this.tbx_ALB_val.TabIndex = 68;
			//
			// pnl_upc
			//
			this.pnl_upc.Location = new System.Drawing.Point(12, 929);
			this.pnl_upc.Name = "pnl_upc";
			this.pnl_upc.Size = new System.Drawing.Size(372, 47);
			//
			// tbx_UPC_val
			//
			this.tbx_UPC_val.Location = new System.Drawing.Point(6, 18);
			this.tbx_UPC_val.Name = "tbx_UPC_val";
			this.tbx_UPC_val.Size = new System.Drawing.Size(160, 23);
			this.tbx_UPC_val.TabIndex = 70;
			//
			// pnl_cre
			//
			this.pnl_cre.Location = new System.Drawing.Point(390, 929);
			this.pnl_cre.Name = "pnl_cre";
			this.pnl_cre.Size = new System.Drawing.Size(372, 47);
			//
			// tbx_CRE_val
			//
			this.tbx_CRE_val.Location = new System.Drawing.Point(6, 18);
			this.tbx_CRE_val.Name = "tbx_CRE_val";
			this.tbx_CRE_val.Size = new System.Drawing.Size(160, 23);
			this.tbx_CRE_val.TabIndex = 72;
			//
			// cbbx_GLU_result
			//
			this.cbbx_GLU_result.Location = new System.Drawing.Point(12, 982);
			this.cbbx_GLU_result.Name = "cbbx_GLU_result";
			this.cbbx_GLU_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_GLU_result.TabIndex = 73;
			//
			// cbbx_UPC_result
			//
			this.cbbx_UPC_result.Location = new System.Drawing.Point(170, 18);
			this.cbbx_UPC_result.Name = "cbbx_UPC_result";
			this.cbbx_UPC_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_UPC_result.TabIndex = 74;
			//
			// cbbx_LEU_result
			//
			this.cbbx_LEU_result.Location = new System.Drawing.Point(178, 982);
			this.cbbx_LEU_result.Name = "cbbx_LEU_result";
			this.cbbx_LEU_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_LEU_result.TabIndex = 75;
			//
			// cbbx_NIT_result
			//
			this.cbbx_NIT_result.Location = new System.Drawing.Point(344, 982);
			this.cbbx_NIT_result.Name = "cbbx_NIT_result";
			this.cbbx_NIT_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_NIT_result.TabIndex = 76;
			//
			// cbbx_KET_result
			//
			this.cbbx_KET_result.Location = new System.Drawing.Point(510, 982);
			this.cbbx_KET_result.Name = "cbbx_KET_result";
			this.cbbx_KET_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_KET_result.TabIndex = 77;
			//
			// cbbx_BLD_result
			//
			this.cbbx_BLD_result.Location = new System.Drawing.Point(12, 1011);
			this.cbbx_BLD_result.Name = "cbbx_BLD_result";
			this.cbbx_BLD_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_BLD_result.TabIndex = 78;
			//
			// cbbx_CRE_result
			//
			this.cbbx_CRE_result.Location = new System.Drawing.Point(170, 18);
			this.cbbx_CRE_result.Name = "cbbx_CRE_result";
			this.cbbx_CRE_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_CRE_result.TabIndex = 79;
			//
			// cbbx_BIL_result
			//
			this.cbbx_BIL_result.Location = new System.Drawing.Point(178, 1011);
			this.cbbx_BIL_result.Name = "cbbx_BIL_result";
			this.cbbx_BIL_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_BIL_result.TabIndex = 80;
			//
			// cbbx_ALB_result
			//
			this.cbbx_ALB_result.Location = new System.Drawing.Point(170, 18);
			this.cbbx_ALB_result.Name = "cbbx_ALB_result";
			this.cbbx_ALB_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_ALB_result.TabIndex = 81;
			//
			// cbbx_PRO_result
			//
			this.cbbx_PRO_result.Location = new System.Drawing.Point(344, 1011);
			this.cbbx_PRO_result.Name = "cbbx_PRO_result";
			this.cbbx_PRO_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_PRO_result.TabIndex = 82;
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(510, 1011);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(12, 1137);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_ph
			//
			this.pnl_ph.Location = new System.Drawing.Point(118, 1137);
			this.pnl_ph.Name = "pnl_ph";
			this.pnl_ph.Size = new System.Drawing.Size(372, 47);
			//
			// Label40
			//
			this.Label40.Location = new System.Drawing.Point(496, 1137);
			this.Label40.Name = "Label40";
			this.Label40.Size = new System.Drawing.Size(100, 20);
			//
			// Label39
			//
			this.Label39.Location = new System.Drawing.Point(602, 1137);
			this.Label39.Name = "Label39";
			this.Label39.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_URO_result
			//
			this.cbbx_URO_result.Location = new System.Drawing.Point(12, 1190);
			this.cbbx_URO_result.Name = "cbbx_URO_result";
			this.cbbx_URO_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_URO_result.TabIndex = 88;
			//
			// Label41
			//
			this.Label41.Location = new System.Drawing.Point(178, 1190);
			this.Label41.Name = "Label41";
			this.Label41.Size = new System.Drawing.Size(100, 20);
			//
			// Label42
			//
			this.Label42.Location = new System.Drawing.Point(284, 1190);
			this.Label42.Name = "Label42";
			this.Label42.Size = new System.Drawing.Size(100, 20);
			//
			// Label43
			//
			this.Label43.Location = new System.Drawing.Point(390, 1190);
			this.Label43.Name = "Label43";
			this.Label43.Size = new System.Drawing.Size(100, 20);
			//
			// Label44
			//
			this.Label44.Location = new System.Drawing.Point(496, 1190);
			this.Label44.Name = "Label44";
			this.Label44.Size = new System.Drawing.Size(100, 20);
			//
			// Label45
			//
			this.Label45.Location = new System.Drawing.Point(602, 1190);
			this.Label45.Name = "Label45";
			this.Label45.Size = new System.Drawing.Size(100, 20);
			//
			// Label46
			//
			this.Label46.Location = new System.Drawing.Point(12, 1219);
			this.Label46.Name = "Label46";
			this.Label46.Size = new System.Drawing.Size(100, 20);
			//
			// Label47
			//
			this.Label47.Location = new System.Drawing.Point(118, 1219);
			this.Label47.Name = "Label47";
			this.Label47.Size = new System.Drawing.Size(100, 20);
			//
			// Label48
			//
			this.Label48.Location = new System.Drawing.Point(224, 1219);
			this.Label48.Name = "Label48";
			this.Label48.Size = new System.Drawing.Size(100, 20);
			//
			// Label49
			//
			this.Label49.Location = new System.Drawing.Point(330, 1219);
			this.Label49.Name = "Label49";
			this.Label49.Size = new System.Drawing.Size(100, 20);
			//
			// Label51
			//
			this.Label51.Location = new System.Drawing.Point(436, 1219);
			this.Label51.Name = "Label51";
			this.Label51.Size = new System.Drawing.Size(100, 20);
			//
			// Label50
			//
			this.Label50.Location = new System.Drawing.Point(542, 1219);
			this.Label50.Name = "Label50";
			this.Label50.Size = new System.Drawing.Size(100, 20);
			//
			// Label52
			//
			this.Label52.Location = new System.Drawing.Point(648, 1219);
			this.Label52.Name = "Label52";
			this.Label52.Size = new System.Drawing.Size(100, 20);
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 1245);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// GroupBox2
			//
			this.GroupBox2.Location = new System.Drawing.Point(218, 1245);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Size = new System.Drawing.Size(200, 120);
			this.GroupBox2.TabStop = false;
			//
			// Label22
			//
			this.Label22.Location = new System.Drawing.Point(424, 1245);
			this.Label22.Name = "Label22";
			this.Label22.Size = new System.Drawing.Size(100, 20);
			this.pnl_ph.Controls.Add(this.cbbx_ph_val);
			this.pnl_alb.Controls.Add(this.tbx_ALB_val);
			this.pnl_upc.Controls.Add(this.tbx_UPC_val);
			this.pnl_cre.Controls.Add(this.tbx_CRE_val);
			this.pnl_upc.Controls.Add(this.cbbx_UPC_result);
			this.pnl_cre.Controls.Add(this.cbbx_CRE_result);
			this.pnl_alb.Controls.Add(this.cbbx_ALB_result);
			//
			// DialogNyoExamAddEdit
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 1377);
			this.Controls.Add(this.Label22);
			this.Controls.Add(this.GroupBox2);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.Label52);
			this.Controls.Add(this.Label50);
			this.Controls.Add(this.Label51);
			this.Controls.Add(this.Label49);
			this.Controls.Add(this.Label48);
			this.Controls.Add(this.Label47);
			this.Controls.Add(this.Label46);
			this.Controls.Add(this.Label45);
			this.Controls.Add(this.Label44);
			this.Controls.Add(this.Label43);
			this.Controls.Add(this.Label42);
			this.Controls.Add(this.Label41);
			this.Controls.Add(this.cbbx_URO_result);
			this.Controls.Add(this.Label39);
			this.Controls.Add(this.Label40);
			this.Controls.Add(this.pnl_ph);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.cbbx_PRO_result);
			this.Controls.Add(this.cbbx_BIL_result);
			this.Controls.Add(this.cbbx_BLD_result);
			this.Controls.Add(this.cbbx_KET_result);
			this.Controls.Add(this.cbbx_NIT_result);
			this.Controls.Add(this.cbbx_LEU_result);
			this.Controls.Add(this.cbbx_GLU_result);
			this.Controls.Add(this.pnl_cre);
			this.Controls.Add(this.pnl_upc);
			this.Controls.Add(this.pnl_alb);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Label34);
			this.Controls.Add(this.Label35);
			this.Controls.Add(this.tbx_URO_val);
			this.Controls.Add(this.tbx_PRO_val);
			this.Controls.Add(this.tbx_GLU_val);
			this.Controls.Add(this.tbx_NIT_val);
			this.Controls.Add(this.tbx_LEU_val);
			this.Controls.Add(this.tbx_KET_val);
			this.Controls.Add(this.tbx_BIL_val);
			this.Controls.Add(this.tbx_BLD_val);
			this.Controls.Add(this.Label32);
			this.Controls.Add(this.cbbx_sed6_result);
			this.Controls.Add(this.tbx_sed6_co);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label19);
			this.Controls.Add(this.Label21);
			this.Controls.Add(this.Label23);
			this.Controls.Add(this.Label33);
			this.Controls.Add(this.Label18);
			this.Controls.Add(this.Label31);
			this.Controls.Add(this.cbbx_sed5_result);
			this.Controls.Add(this.tbx_sed5_co);
			this.Controls.Add(this.cbbx_sed2_result);
			this.Controls.Add(this.cbbx_sed3_result);
			this.Controls.Add(this.cbbx_sed4_result);
			this.Controls.Add(this.tbx_sed2_co);
			this.Controls.Add(this.tbx_sed3_co);
			this.Controls.Add(this.tbx_sed4_co);
			this.Controls.Add(this.cbbx_sed1_result);
			this.Controls.Add(this.tbx_sed1_co);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label20);
			this.Controls.Add(this.pnl_nitrite);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.Label17);
			this.Controls.Add(this.tbx_comment);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label16);
			this.Controls.Add(this.cbbx_sampling);
			this.Controls.Add(this.pnl_wbc);
			this.Controls.Add(this.pnl_ketonebody);
			this.Controls.Add(this.pnl_bilirubin);
			this.Controls.Add(this.pnl_urobilinogen);
			this.Controls.Add(this.pnl_glucose);
			this.Controls.Add(this.pnl_protein);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.lbl_nyo_exam_date);
			this.Controls.Add(this.Panel9);
			this.Controls.Add(this.pnl_occultblood);
			this.Controls.Add(this.cbbx_color);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.cbbx_spg);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.rbtn_normal);
			this.Controls.Add(this.rbtn_abnormal);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogNyoExamAddEdit";
			this.pnl_occultblood.ResumeLayout(false);
			this.Panel9.ResumeLayout(false);
			this.pnl_protein.ResumeLayout(false);
			this.pnl_glucose.ResumeLayout(false);
			this.pnl_urobilinogen.ResumeLayout(false);
			this.pnl_bilirubin.ResumeLayout(false);
			this.pnl_ketonebody.ResumeLayout(false);
			this.pnl_wbc.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.pnl_nitrite.ResumeLayout(false);
			this.pnl_alb.ResumeLayout(false);
			this.pnl_upc.ResumeLayout(false);
			this.pnl_cre.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.pnl_ph.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.GroupBox2.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void WI(object sender, EventArgs e)
		{
			ComboBox box = (ComboBox)sender;
			// Trims the text of whichever combo box raised the event.
			box.Text = box.Text.Trim();
		}

		private void WZ(object sender, EventArgs e)
		{
			ComboBox box = (ComboBox)sender;
			box.Text = box.Text.Trim();
		}

		private void Wo(object sender, EventArgs e)
		{
			lbl_nyo_exam_date.Text = _nyoKensaDate;
			// No edit row means a new record, so only add is shown.
			btn_add.Visible = _editRow == null;
			btn_edit.Visible = _editRow != null;
		}

		private void Wp(object sender, EventArgs e)
		{
			btn_cancel.Focus();
		}

		/// <summary>
		/// Set when the karte is to open the saved record's certificate once the dialog has closed.
		/// </summary>
		internal bool OpenCertificate;

		// Builds the controls; the constructors set the title and the exam afterwards.
		private void wgg()
		{
			InitializeComponent();
		}

		// A result can be saved once the exam has a date.
		private bool HasExamDate()
		{
			// An exam date that does not parse blocks saving.
			return Information.IsDate(_nyoKensaDate);
		}

		private void wgj()
		{
		}
	}
}
