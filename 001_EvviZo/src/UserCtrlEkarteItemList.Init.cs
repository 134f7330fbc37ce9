using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace EvviZo
{
	public partial class UserCtrlEkarteItemList
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.C1DockingTab1Renamed = new C1.Win.C1Command.C1DockingTab();
			this.C1DockingTabPage1Renamed = new C1.Win.C1Command.C1DockingTabPage();
			this.c1fg_cc_mid_cateRenamed = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_ccRenamed = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.C1DockingTabPage2Renamed = new C1.Win.C1Command.C1DockingTabPage();
			this.c1fg_sx_mid_cateRenamed = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_sxRenamed = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.C1DockingTabPage3Renamed = new C1.Win.C1Command.C1DockingTabPage();
			this.c1fg_diag_mid_cateRenamed = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_diagRenamed = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.C1DockingTabPage4Renamed = new C1.Win.C1Command.C1DockingTabPage();
			this.c1fg_treatRenamed = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_treat_mid_cateRenamed = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.C1DockingTabPage5Renamed = new C1.Win.C1Command.C1DockingTabPage();
			this.pnl_ps_setRenamed = new System.Windows.Forms.Panel();
			this.btn_ps_set3Renamed = new System.Windows.Forms.Button();
			this.btn_ps_set1Renamed = new System.Windows.Forms.Button();
			this.btn_ps_set2Renamed = new System.Windows.Forms.Button();
			this.Label11Renamed = new System.Windows.Forms.Label();
			this.Panel2Renamed = new System.Windows.Forms.Panel();
			this.pnl_admin_methodRenamed = new System.Windows.Forms.Panel();
			this.rbtn_admin_IVHRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_IMRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_IVRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_SCRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_userRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_eyeRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_rectumRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_inhalantRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_patchRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_foreskinRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_vaginaRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_externalRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_earRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_noseRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_PORenamed = new System.Windows.Forms.RadioButton();
			this.tbx_admin_userRenamed = new System.Windows.Forms.TextBox();
			this.btn_medicine_addRenamed = new System.Windows.Forms.Button();
			this.lbl_adminRenamed = new System.Windows.Forms.Label();
			this.tbx_medicine_amount1Renamed = new System.Windows.Forms.TextBox();
			this.cbbx_medicine_amount2Renamed = new System.Windows.Forms.ComboBox();
			this.pnl_medicine_amount_unitRenamed = new System.Windows.Forms.Panel();
			this.rbtn_unit_userRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_dropRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_packetRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_TANNIRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_countRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_tabletRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_mgRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_unit_mlRenamed = new System.Windows.Forms.RadioButton();
			this.tbx_medicine_unit_userRenamed = new System.Windows.Forms.TextBox();
			this.lbl_amountRenamed = new System.Windows.Forms.Label();
			this.tbx_medicine_nameRenamed = new System.Windows.Forms.TextBox();
			this.lbl_nameRenamed = new System.Windows.Forms.Label();
			this.Panel1Renamed = new System.Windows.Forms.Panel();
			this.Label8Renamed = new System.Windows.Forms.Label();
			this.btn_medicine_detailRenamed = new System.Windows.Forms.Button();
			this.Label10Renamed = new System.Windows.Forms.Label();
			this.Label9Renamed = new System.Windows.Forms.Label();
			this.lbl_medicine_admin_doseRenamed = new System.Windows.Forms.Label();
			this.lbl_medicine_efficacyRenamed = new System.Windows.Forms.Label();
			this.Label5Renamed = new System.Windows.Forms.Label();
			this.Label4Renamed = new System.Windows.Forms.Label();
			this.btn_medicine_allRenamed = new System.Windows.Forms.Button();
			this.Label7Renamed = new System.Windows.Forms.Label();
			this.tbx_medicine_searchRenamed = new System.Windows.Forms.TextBox();
			this.cbbx_efficacy_typeRenamed = new System.Windows.Forms.ComboBox();
			this.cbbx_medical_typeRenamed = new System.Windows.Forms.ComboBox();
			this.c1fg_medicine_listRenamed = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.C1DockingTab1Renamed.SuspendLayout();
			this.C1DockingTabPage1Renamed.SuspendLayout();
			this.C1DockingTabPage2Renamed.SuspendLayout();
			this.C1DockingTabPage3Renamed.SuspendLayout();
			this.C1DockingTabPage4Renamed.SuspendLayout();
			this.C1DockingTabPage5Renamed.SuspendLayout();
			this.pnl_ps_setRenamed.SuspendLayout();
			this.Panel2Renamed.SuspendLayout();
			this.pnl_admin_methodRenamed.SuspendLayout();
			this.pnl_medicine_amount_unitRenamed.SuspendLayout();
			this.Panel1Renamed.SuspendLayout();
			this.SuspendLayout();
			//
			// C1DockingTab1Renamed
			//
			this.C1DockingTab1Renamed.Location = new System.Drawing.Point(12, 12);
			this.C1DockingTab1Renamed.Name = "C1DockingTab1Renamed";
			this.C1DockingTab1Renamed.Size = new System.Drawing.Size(780, 300);
			this.C1DockingTab1Renamed.TabIndex = 0;
			//
			// C1DockingTabPage1Renamed
			//
			this.C1DockingTabPage1Renamed.Name = "C1DockingTabPage1Renamed";
			//
			// c1fg_cc_mid_cateRenamed
			//
			this.c1fg_cc_mid_cateRenamed.Location = new System.Drawing.Point(12, 318);
			this.c1fg_cc_mid_cateRenamed.Name = "c1fg_cc_mid_cateRenamed";
			this.c1fg_cc_mid_cateRenamed.Size = new System.Drawing.Size(400, 200);
			this.c1fg_cc_mid_cateRenamed.TabIndex = 2;
			//
			// c1fg_ccRenamed
			//
			this.c1fg_ccRenamed.Location = new System.Drawing.Point(12, 524);
			this.c1fg_ccRenamed.Name = "c1fg_ccRenamed";
			this.c1fg_ccRenamed.Size = new System.Drawing.Size(400, 200);
			this.c1fg_ccRenamed.TabIndex = 3;
			//
			// C1DockingTabPage2Renamed
			//
			this.C1DockingTabPage2Renamed.Name = "C1DockingTabPage2Renamed";
			//
			// c1fg_sx_mid_cateRenamed
			//
			this.c1fg_sx_mid_cateRenamed.Location = new System.Drawing.Point(12, 730);
			this.c1fg_sx_mid_cateRenamed.Name = "c1fg_sx_mid_cateRenamed";
			this.c1fg_sx_mid_cateRenamed.Size = new System.Drawing.Size(400, 200);
			this.c1fg_sx_mid_cateRenamed.TabIndex = 5;
			//
			// c1fg_sxRenamed
			//
			this.c1fg_sxRenamed.Location = new System.Drawing.Point(12, 936);
			this.c1fg_sxRenamed.Name = "c1fg_sxRenamed";
			this.c1fg_sxRenamed.Size = new System.Drawing.Size(400, 200);
			this.c1fg_sxRenamed.TabIndex = 6;
			//
			// C1DockingTabPage3Renamed
			//
			this.C1DockingTabPage3Renamed.Name = "C1DockingTabPage3Renamed";
			//
			// c1fg_diag_mid_cateRenamed
			//
			this.c1fg_diag_mid_cateRenamed.Location = new System.Drawing.Point(12, 1142);
			this.c1fg_diag_mid_cateRenamed.Name = "c1fg_diag_mid_cateRenamed";
			this.c1fg_diag_mid_cateRenamed.Size = new System.Drawing.Size(400, 200);
			this.c1fg_diag_mid_cateRenamed.TabIndex = 8;
			//
			// c1fg_diagRenamed
			//
			this.c1fg_diagRenamed.Location = new System.Drawing.Point(12, 1348);
			this.c1fg_diagRenamed.Name = "c1fg_diagRenamed";
			this.c1fg_diagRenamed.Size = new System.Drawing.Size(400, 200);
			this.c1fg_diagRenamed.TabIndex = 9;
			//
			// C1DockingTabPage4Renamed
			//
			this.C1DockingTabPage4Renamed.Name = "C1DockingTabPage4Renamed";
			//
			// c1fg_treatRenamed
			//
			this.c1fg_treatRenamed.Location = new System.Drawing.Point(12, 1554);
			this.c1fg_treatRenamed.Name = "c1fg_treatRenamed";
			this.c1fg_treatRenamed.Size = new System.Drawing.Size(400, 200);
			this.c1fg_treatRenamed.TabIndex = 11;
			//
			// c1fg_treat_mid_cateRenamed
			//
			this.c1fg_treat_mid_cateRenamed.Location = new System.Drawing.Point(12, 1760);
			this.c1fg_treat_mid_cateRenamed.Name = "c1fg_treat_mid_cateRenamed";
			this.c1fg_treat_mid_cateRenamed.Size = new System.Drawing.Size(400, 200);
			this.c1fg_treat_mid_cateRenamed.TabIndex = 12;
			//
			// C1DockingTabPage5Renamed
			//
			this.C1DockingTabPage5Renamed.Name = "C1DockingTabPage5Renamed";
			//
			// pnl_ps_setRenamed
			//
			this.pnl_ps_setRenamed.Location = new System.Drawing.Point(418, 1760);
			this.pnl_ps_setRenamed.Name = "pnl_ps_setRenamed";
			this.pnl_ps_setRenamed.Size = new System.Drawing.Size(200, 120);
			//
			// btn_ps_set3Renamed
			//
			this.btn_ps_set3Renamed.Location = new System.Drawing.Point(624, 1760);
			this.btn_ps_set3Renamed.Name = "btn_ps_set3Renamed";
			this.btn_ps_set3Renamed.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set3Renamed.TabIndex = 15;
			this.btn_ps_set3Renamed.UseVisualStyleBackColor = true;
			//
			// btn_ps_set1Renamed
			//
			this.btn_ps_set1Renamed.Location = new System.Drawing.Point(12, 1966);
			this.btn_ps_set1Renamed.Name = "btn_ps_set1Renamed";
			this.btn_ps_set1Renamed.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set1Renamed.TabIndex = 16;
			this.btn_ps_set1Renamed.UseVisualStyleBackColor = true;
			//
			// btn_ps_set2Renamed
			//
			this.btn_ps_set2Renamed.Location = new System.Drawing.Point(106, 1966);
			this.btn_ps_set2Renamed.Name = "btn_ps_set2Renamed";
			this.btn_ps_set2Renamed.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set2Renamed.TabIndex = 17;
			this.btn_ps_set2Renamed.UseVisualStyleBackColor = true;
			//
			// Label11Renamed
			//
			this.Label11Renamed.Location = new System.Drawing.Point(200, 1966);
			this.Label11Renamed.Name = "Label11Renamed";
			this.Label11Renamed.Size = new System.Drawing.Size(100, 20);
			//
			// Panel2Renamed
			//
			this.Panel2Renamed.Location = new System.Drawing.Point(306, 1966);
			this.Panel2Renamed.Name = "Panel2Renamed";
			this.Panel2Renamed.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_admin_methodRenamed
			//
			this.pnl_admin_methodRenamed.Location = new System.Drawing.Point(512, 1966);
			this.pnl_admin_methodRenamed.Name = "pnl_admin_methodRenamed";
			this.pnl_admin_methodRenamed.Size = new System.Drawing.Size(200, 120);
			//
			// rbtn_admin_IVHRenamed
			//
			this.rbtn_admin_IVHRenamed.Location = new System.Drawing.Point(12, 2092);
			this.rbtn_admin_IVHRenamed.Name = "rbtn_admin_IVHRenamed";
			this.rbtn_admin_IVHRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_IVHRenamed.TabIndex = 21;
			this.rbtn_admin_IVHRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_IMRenamed
			//
			this.rbtn_admin_IMRenamed.Location = new System.Drawing.Point(138, 2092);
			this.rbtn_admin_IMRenamed.Name = "rbtn_admin_IMRenamed";
			this.rbtn_admin_IMRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_IMRenamed.TabIndex = 22;
			this.rbtn_admin_IMRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_IVRenamed
			//
			this.rbtn_admin_IVRenamed.Location = new System.Drawing.Point(264, 2092);
			this.rbtn_admin_IVRenamed.Name = "rbtn_admin_IVRenamed";
			this.rbtn_admin_IVRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_IVRenamed.TabIndex = 23;
			this.rbtn_admin_IVRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_SCRenamed
			//
			this.rbtn_admin_SCRenamed.Location = new System.Drawing.Point(390, 2092);
			this.rbtn_admin_SCRenamed.Name = "rbtn_admin_SCRenamed";
			this.rbtn_admin_SCRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_SCRenamed.TabIndex = 24;
			this.rbtn_admin_SCRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_userRenamed
			//
			this.rbtn_admin_userRenamed.Location = new System.Drawing.Point(516, 2092);
			this.rbtn_admin_userRenamed.Name = "rbtn_admin_userRenamed";
			this.rbtn_admin_userRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_userRenamed.TabIndex = 25;
			this.rbtn_admin_userRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_eyeRenamed
			//
			this.rbtn_admin_eyeRenamed.Location = new System.Drawing.Point(642, 2092);
			this.rbtn_admin_eyeRenamed.Name = "rbtn_admin_eyeRenamed";
			this.rbtn_admin_eyeRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_eyeRenamed.TabIndex = 26;
			this.rbtn_admin_eyeRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_rectumRenamed
			//
			this.rbtn_admin_rectumRenamed.Location = new System.Drawing.Point(12, 2118);
			this.rbtn_admin_rectumRenamed.Name = "rbtn_admin_rectumRenamed";
			this.rbtn_admin_rectumRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_rectumRenamed.TabIndex = 27;
			this.rbtn_admin_rectumRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_inhalantRenamed
			//
			this.rbtn_admin_inhalantRenamed.Location = new System.Drawing.Point(138, 2118);
			this.rbtn_admin_inhalantRenamed.Name = "rbtn_admin_inhalantRenamed";
			this.rbtn_admin_inhalantRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_inhalantRenamed.TabIndex = 28;
			this.rbtn_admin_inhalantRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_patchRenamed
			//
			this.rbtn_admin_patchRenamed.Location = new System.Drawing.Point(264, 2118);
			this.rbtn_admin_patchRenamed.Name = "rbtn_admin_patchRenamed";
			this.rbtn_admin_patchRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_patchRenamed.TabIndex = 29;
			this.rbtn_admin_patchRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_foreskinRenamed
			//
			this.rbtn_admin_foreskinRenamed.Location = new System.Drawing.Point(390, 2118);
			this.rbtn_admin_foreskinRenamed.Name = "rbtn_admin_foreskinRenamed";
			this.rbtn_admin_foreskinRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_foreskinRenamed.TabIndex = 30;
			this.rbtn_admin_foreskinRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_vaginaRenamed
			//
			this.rbtn_admin_vaginaRenamed.Location = new System.Drawing.Point(516, 2118);
			this.rbtn_admin_vaginaRenamed.Name = "rbtn_admin_vaginaRenamed";
			this.rbtn_admin_vaginaRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_vaginaRenamed.TabIndex = 31;
			this.rbtn_admin_vaginaRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_externalRenamed
			//
			this.rbtn_admin_externalRenamed.Location = new System.Drawing.Point(642, 2118);
			this.rbtn_admin_externalRenamed.Name = "rbtn_admin_externalRenamed";
			this.rbtn_admin_externalRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_externalRenamed.TabIndex = 32;
			this.rbtn_admin_externalRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_earRenamed
			//
			this.rbtn_admin_earRenamed.Location = new System.Drawing.Point(12, 2144);
			this.rbtn_admin_earRenamed.Name = "rbtn_admin_earRenamed";
			this.rbtn_admin_earRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_earRenamed.TabIndex = 33;
			this.rbtn_admin_earRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_noseRenamed
			//
			this.rbtn_admin_noseRenamed.Location = new System.Drawing.Point(138, 2144);
			this.rbtn_admin_noseRenamed.Name = "rbtn_admin_noseRenamed";
			this.rbtn_admin_noseRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_noseRenamed.TabIndex = 34;
			this.rbtn_admin_noseRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_PORenamed
			//
			this.rbtn_admin_PORenamed.Location = new System.Drawing.Point(264, 2144);
			this.rbtn_admin_PORenamed.Name = "rbtn_admin_PORenamed";
			this.rbtn_admin_PORenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_PORenamed.TabIndex = 35;
			this.rbtn_admin_PORenamed.UseVisualStyleBackColor = true;
			//
			// tbx_admin_userRenamed
			//
			this.tbx_admin_userRenamed.Location = new System.Drawing.Point(390, 2144);
			this.tbx_admin_userRenamed.Name = "tbx_admin_userRenamed";
			this.tbx_admin_userRenamed.Size = new System.Drawing.Size(160, 23);
			this.tbx_admin_userRenamed.TabIndex = 36;
			//
			// btn_medicine_addRenamed
			//
			this.btn_medicine_addRenamed.Location = new System.Drawing.Point(556, 2144);
			this.btn_medicine_addRenamed.Name = "btn_medicine_addRenamed";
			this.btn_medicine_addRenamed.Size = new System.Drawing.Size(88, 28);
			this.btn_medicine_addRenamed.TabIndex = 37;
			this.btn_medicine_addRenamed.UseVisualStyleBackColor = true;
			//
			// lbl_adminRenamed
			//
			this.lbl_adminRenamed.Location = new System.Drawing.Point(650, 2144);
			this.lbl_adminRenamed.Name = "lbl_adminRenamed";
			this.lbl_adminRenamed.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_medicine_amount1Renamed
			//
			this.tbx_medicine_amount1Renamed.Location = new System.Drawing.Point(12, 2178);
			this.tbx_medicine_amount1Renamed.Name = "tbx_medicine_amount1Renamed";
			this.tbx_medicine_amount1Renamed.Size = new System.Drawing.Size(160, 23);
			this.tbx_medicine_amount1Renamed.TabIndex = 39;
			//
			// cbbx_medicine_amount2Renamed
			//
			this.cbbx_medicine_amount2Renamed.Location = new System.Drawing.Point(178, 2178);
			this.cbbx_medicine_amount2Renamed.Name = "cbbx_medicine_amount2Renamed";
			this.cbbx_medicine_amount2Renamed.Size = new System.Drawing.Size(160, 23);
			this.cbbx_medicine_amount2Renamed.TabIndex = 40;
			//
			// pnl_medicine_amount_unitRenamed
			//
			this.pnl_medicine_amount_unitRenamed.Location = new System.Drawing.Point(344, 2178);
			this.pnl_medicine_amount_unitRenamed.Name = "pnl_medicine_amount_unitRenamed";
			this.pnl_medicine_amount_unitRenamed.Size = new System.Drawing.Size(200, 120);
			//
			// rbtn_unit_userRenamed
			//
			this.rbtn_unit_userRenamed.Location = new System.Drawing.Point(550, 2178);
			this.rbtn_unit_userRenamed.Name = "rbtn_unit_userRenamed";
			this.rbtn_unit_userRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_userRenamed.TabIndex = 42;
			this.rbtn_unit_userRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_dropRenamed
			//
			this.rbtn_unit_dropRenamed.Location = new System.Drawing.Point(676, 2178);
			this.rbtn_unit_dropRenamed.Name = "rbtn_unit_dropRenamed";
			this.rbtn_unit_dropRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_dropRenamed.TabIndex = 43;
			this.rbtn_unit_dropRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_packetRenamed
			//
			this.rbtn_unit_packetRenamed.Location = new System.Drawing.Point(12, 2304);
			this.rbtn_unit_packetRenamed.Name = "rbtn_unit_packetRenamed";
			this.rbtn_unit_packetRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_packetRenamed.TabIndex = 44;
			this.rbtn_unit_packetRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_TANNIRenamed
			//
			this.rbtn_unit_TANNIRenamed.Location = new System.Drawing.Point(138, 2304);
			this.rbtn_unit_TANNIRenamed.Name = "rbtn_unit_TANNIRenamed";
			this.rbtn_unit_TANNIRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_TANNIRenamed.TabIndex = 45;
			this.rbtn_unit_TANNIRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_countRenamed
			//
			this.rbtn_unit_countRenamed.Location = new System.Drawing.Point(264, 2304);
			this.rbtn_unit_countRenamed.Name = "rbtn_unit_countRenamed";
			this.rbtn_unit_countRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_countRenamed.TabIndex = 46;
			this.rbtn_unit_countRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_tabletRenamed
			//
			this.rbtn_unit_tabletRenamed.Location = new System.Drawing.Point(390, 2304);
			this.rbtn_unit_tabletRenamed.Name = "rbtn_unit_tabletRenamed";
			this.rbtn_unit_tabletRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_tabletRenamed.TabIndex = 47;
			this.rbtn_unit_tabletRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_mgRenamed
			//
			this.rbtn_unit_mgRenamed.Location = new System.Drawing.Point(516, 2304);
			this.rbtn_unit_mgRenamed.Name = "rbtn_unit_mgRenamed";
			this.rbtn_unit_mgRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_mgRenamed.TabIndex = 48;
			this.rbtn_unit_mgRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_mlRenamed
			//
			this.rbtn_unit_mlRenamed.Location = new System.Drawing.Point(642, 2304);
			this.rbtn_unit_mlRenamed.Name = "rbtn_unit_mlRenamed";
			this.rbtn_unit_mlRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_mlRenamed.TabIndex = 49;
			this.rbtn_unit_mlRenamed.UseVisualStyleBackColor = true;
			//
			// tbx_medicine_unit_userRenamed
			//
			this.tbx_medicine_unit_userRenamed.Location = new System.Drawing.Point(12, 2330);
			this.tbx_medicine_unit_userRenamed.Name = "tbx_medicine_unit_userRenamed";
			this.tbx_medicine_unit_userRenamed.Size = new System.Drawing.Size(160, 23);
			this.tbx_medicine_unit_userRenamed.TabIndex = 50;
			//
			// lbl_amountRenamed
			//
			this.lbl_amountRenamed.Location = new System.Drawing.Point(178, 2330);
			this.lbl_amountRenamed.Name = "lbl_amountRenamed";
			this.lbl_amountRenamed.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_medicine_nameRenamed
			//
			this.tbx_medicine_nameRenamed.Location = new System.Drawing.Point(284, 2330);
			this.tbx_medicine_nameRenamed.Name = "tbx_medicine_nameRenamed";
			this.tbx_medicine_nameRenamed.Size = new System.Drawing.Size(160, 23);
			this.tbx_medicine_nameRenamed.TabIndex = 52;
			//
			// lbl_nameRenamed
			//
			this.lbl_nameRenamed.Location = new System.Drawing.Point(450, 2330);
			this.lbl_nameRenamed.Name = "lbl_nameRenamed";
			this.lbl_nameRenamed.Size = new System.Drawing.Size(100, 20);
			//
			// Panel1Renamed
			//
			this.Panel1Renamed.Location = new System.Drawing.Point(556, 2330);
			this.Panel1Renamed.Name = "Panel1Renamed";
			this.Panel1Renamed.Size = new System.Drawing.Size(200, 120);
			//
			// Label8Renamed
			//
			this.Label8Renamed.Location = new System.Drawing.Point(12, 2456);
			this.Label8Renamed.Name = "Label8Renamed";
			this.Label8Renamed.Size = new System.Drawing.Size(100, 20);
			//
			// btn_medicine_detailRenamed
			//
			this.btn_medicine_detailRenamed.Location = new System.Drawing.Point(118, 2456);
			this.btn_medicine_detailRenamed.Name = "btn_medicine_detailRenamed";
			this.btn_medicine_detailRenamed.Size = new System.Drawing.Size(88, 28);
			this.btn_medicine_detailRenamed.TabIndex = 56;
			this.btn_medicine_detailRenamed.UseVisualStyleBackColor = true;
			//
			// Label10Renamed
			//
			this.Label10Renamed.Location = new System.Drawing.Point(212, 2456);
			this.Label10Renamed.Name = "Label10Renamed";
			this.Label10Renamed.Size = new System.Drawing.Size(100, 20);
			//
			// Label9Renamed
			//
			this.Label9Renamed.Location = new System.Drawing.Point(318, 2456);
			this.Label9Renamed.Name = "Label9Renamed";
			this.Label9Renamed.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_medicine_admin_doseRenamed
			//
			this.lbl_medicine_admin_doseRenamed.Location = new System.Drawing.Point(424, 2456);
			this.lbl_medicine_admin_doseRenamed.Name = "lbl_medicine_admin_doseRenamed";
			this.lbl_medicine_admin_doseRenamed.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_medicine_efficacyRenamed
			//
			this.lbl_medicine_efficacyRenamed.Location = new System.Drawing.Point(530, 2456);
			this.lbl_medicine_efficacyRenamed.Name = "lbl_medicine_efficacyRenamed";
			this.lbl_medicine_efficacyRenamed.Size = new System.Drawing.Size(100, 20);
			//
			// Label5Renamed
			//
			this.Label5Renamed.Location = new System.Drawing.Point(636, 2456);
			this.Label5Renamed.Name = "Label5Renamed";
			this.Label5Renamed.Size = new System.Drawing.Size(100, 20);
			//
			// Label4Renamed
			//
			this.Label4Renamed.Location = new System.Drawing.Point(12, 2490);
			this.Label4Renamed.Name = "Label4Renamed";
			this.Label4Renamed.Size = new System.Drawing.Size(100, 20);
			//
			// btn_medicine_allRenamed
			//
			this.btn_medicine_allRenamed.Location = new System.Drawing.Point(118, 2490);
			this.btn_medicine_allRenamed.Name = "btn_medicine_allRenamed";
			this.btn_medicine_allRenamed.Size = new System.Drawing.Size(88, 28);
			this.btn_medicine_allRenamed.TabIndex = 63;
			this.btn_medicine_allRenamed.UseVisualStyleBackColor = true;
			//
			// Label7Renamed
			//
			this.Label7Renamed.Location = new System.Drawing.Point(212, 2490);
			this.Label7Renamed.Name = "Label7Renamed";
			this.Label7Renamed.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_medicine_searchRenamed
			//
			this.tbx_medicine_searchRenamed.Location = new System.Drawing.Point(318, 2490);
			this.tbx_medicine_searchRenamed.Name = "tbx_medicine_searchRenamed";
			this.tbx_medicine_searchRenamed.Size = new System.Drawing.Size(160, 23);
			this.tbx_medicine_searchRenamed.TabIndex = 65;
			//
			// cbbx_efficacy_typeRenamed
			//
			this.cbbx_efficacy_typeRenamed.Location = new System.Drawing.Point(484, 2490);
			this.cbbx_efficacy_typeRenamed.Name = "cbbx_efficacy_typeRenamed";
			this.cbbx_efficacy_typeRenamed.Size = new System.Drawing.Size(160, 23);
			this.cbbx_efficacy_typeRenamed.TabIndex = 66;
			//
			// cbbx_medical_typeRenamed
			//
			this.cbbx_medical_typeRenamed.Location = new System.Drawing.Point(12, 2524);
			this.cbbx_medical_typeRenamed.Name = "cbbx_medical_typeRenamed";
			this.cbbx_medical_typeRenamed.Size = new System.Drawing.Size(160, 23);
			this.cbbx_medical_typeRenamed.TabIndex = 67;
			//
			// c1fg_medicine_listRenamed
			//
			this.c1fg_medicine_listRenamed.Location = new System.Drawing.Point(178, 2524);
			this.c1fg_medicine_listRenamed.Name = "c1fg_medicine_listRenamed";
			this.c1fg_medicine_listRenamed.Size = new System.Drawing.Size(400, 200);
			this.c1fg_medicine_listRenamed.TabIndex = 68;
			this.C1DockingTab1Renamed.Controls.Add(this.C1DockingTabPage1Renamed);
			this.C1DockingTab1Renamed.Controls.Add(this.C1DockingTabPage2Renamed);
			this.C1DockingTab1Renamed.Controls.Add(this.C1DockingTabPage3Renamed);
			this.C1DockingTab1Renamed.Controls.Add(this.C1DockingTabPage4Renamed);
			this.C1DockingTab1Renamed.Controls.Add(this.C1DockingTabPage5Renamed);
			//
			// UserCtrlEkarteItemList
			//
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Size = new System.Drawing.Size(820, 2736);
			this.Controls.Add(this.c1fg_medicine_listRenamed);
			this.Controls.Add(this.cbbx_medical_typeRenamed);
			this.Controls.Add(this.cbbx_efficacy_typeRenamed);
			this.Controls.Add(this.tbx_medicine_searchRenamed);
			this.Controls.Add(this.Label7Renamed);
			this.Controls.Add(this.btn_medicine_allRenamed);
			this.Controls.Add(this.Label4Renamed);
			this.Controls.Add(this.Label5Renamed);
			this.Controls.Add(this.lbl_medicine_efficacyRenamed);
			this.Controls.Add(this.lbl_medicine_admin_doseRenamed);
			this.Controls.Add(this.Label9Renamed);
			this.Controls.Add(this.Label10Renamed);
			this.Controls.Add(this.btn_medicine_detailRenamed);
			this.Controls.Add(this.Label8Renamed);
			this.Controls.Add(this.Panel1Renamed);
			this.Controls.Add(this.lbl_nameRenamed);
			this.Controls.Add(this.tbx_medicine_nameRenamed);
			this.Controls.Add(this.lbl_amountRenamed);
			this.Controls.Add(this.tbx_medicine_unit_userRenamed);
			this.Controls.Add(this.rbtn_unit_mlRenamed);
			this.Controls.Add(this.rbtn_unit_mgRenamed);
			this.Controls.Add(this.rbtn_unit_tabletRenamed);
			this.Controls.Add(this.rbtn_unit_countRenamed);
			this.Controls.Add(this.rbtn_unit_TANNIRenamed);
			this.Controls.Add(this.rbtn_unit_packetRenamed);
			this.Controls.Add(this.rbtn_unit_dropRenamed);
			this.Controls.Add(this.rbtn_unit_userRenamed);
			this.Controls.Add(this.pnl_medicine_amount_unitRenamed);
			this.Controls.Add(this.cbbx_medicine_amount2Renamed);
			this.Controls.Add(this.tbx_medicine_amount1Renamed);
			this.Controls.Add(this.lbl_adminRenamed);
			this.Controls.Add(this.btn_medicine_addRenamed);
			this.Controls.Add(this.tbx_admin_userRenamed);
			this.Controls.Add(this.rbtn_admin_PORenamed);
			this.Controls.Add(this.rbtn_admin_noseRenamed);
			this.Controls.Add(this.rbtn_admin_earRenamed);
			this.Controls.Add(this.rbtn_admin_externalRenamed);
			this.Controls.Add(this.rbtn_admin_vaginaRenamed);
			this.Controls.Add(this.rbtn_admin_foreskinRenamed);
			this.Controls.Add(this.rbtn_admin_patchRenamed);
			this.Controls.Add(this.rbtn_admin_inhalantRenamed);
			this.Controls.Add(this.rbtn_admin_rectumRenamed);
			this.Controls.Add(this.rbtn_admin_eyeRenamed);
			this.Controls.Add(this.rbtn_admin_userRenamed);
			this.Controls.Add(this.rbtn_admin_SCRenamed);
			this.Controls.Add(this.rbtn_admin_IVRenamed);
			this.Controls.Add(this.rbtn_admin_IMRenamed);
			this.Controls.Add(this.rbtn_admin_IVHRenamed);
			this.Controls.Add(this.pnl_admin_methodRenamed);
			this.Controls.Add(this.Panel2Renamed);
			this.Controls.Add(this.Label11Renamed);
			this.Controls.Add(this.btn_ps_set2Renamed);
			this.Controls.Add(this.btn_ps_set1Renamed);
			this.Controls.Add(this.btn_ps_set3Renamed);
			this.Controls.Add(this.pnl_ps_setRenamed);
			this.Controls.Add(this.c1fg_treat_mid_cateRenamed);
			this.Controls.Add(this.c1fg_treatRenamed);
			this.Controls.Add(this.c1fg_diagRenamed);
			this.Controls.Add(this.c1fg_diag_mid_cateRenamed);
			this.Controls.Add(this.c1fg_sxRenamed);
			this.Controls.Add(this.c1fg_sx_mid_cateRenamed);
			this.Controls.Add(this.c1fg_ccRenamed);
			this.Controls.Add(this.c1fg_cc_mid_cateRenamed);
			this.Controls.Add(this.C1DockingTab1Renamed);
			this.Name = "UserCtrlEkarteItemList";
			this.C1DockingTab1Renamed.ResumeLayout(false);
			this.C1DockingTabPage1Renamed.ResumeLayout(false);
			this.C1DockingTabPage2Renamed.ResumeLayout(false);
			this.C1DockingTabPage3Renamed.ResumeLayout(false);
			this.C1DockingTabPage4Renamed.ResumeLayout(false);
			this.C1DockingTabPage5Renamed.ResumeLayout(false);
			this.pnl_ps_setRenamed.ResumeLayout(false);
			this.Panel2Renamed.ResumeLayout(false);
			this.pnl_admin_methodRenamed.ResumeLayout(false);
			this.pnl_medicine_amount_unitRenamed.ResumeLayout(false);
			this.Panel1Renamed.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void btn_ps_set3_Clicked(object sender, EventArgs e)
		{
		}

		private void btn_ps_set1_Clicked(object sender, EventArgs e)
		{
		}

		private void btn_ps_set2_Clicked(object sender, EventArgs e)
		{
		}

		private void rbtn_admin_user_Click(object sender, EventArgs e)
		{
		}

		private void rbtn_admin_user_CheckedChanged(object sender, EventArgs e)
		{
		}

		private void Button_admin_Click(object sender, EventArgs e)
		{
		}

		private void tbx_medicine_amount1_TextChanged(object sender, EventArgs e)
		{
		}

		private void medicine_amount1_keypress_event(object sender, KeyPressEventArgs e)
		{
		}

		private void medicine_amount2_keypress_event(object sender, KeyPressEventArgs e)
		{
		}

		private void rbtn_unit_user_Click(object sender, EventArgs e)
		{
		}

		private void rbtn_unit_user_CheckedChanged(object sender, EventArgs e)
		{
		}

		private void lbl_medicine_zoom_Clicked(object sender, EventArgs e)
		{
		}

		private void Button_all_Click(object sender, EventArgs e)
		{
		}

		private void TextBox_Search_TextChanged(object sender, EventArgs e)
		{
		}

		private void Combobox_medical_type_Clicked(object sender, EventArgs e)
		{
		}

		private void c1fg_medicine_list_SelChange(object sender, EventArgs e)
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
	}
}
