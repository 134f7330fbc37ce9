/*
 * Builds the item and medicine picker and turns what is picked into text for the target box m_Tbx.
 * There are four tabs, each with a grid of middle categories and a grid of the chosen category's
 * items. There are also three prescription-set buttons and a medicine panel: a filtered in-house
 * medicine list, amount, unit and the way the medicine is given. Every insertion goes through
 * insert_text, which saves the box's prior text, caret and font size as the undo point and enables
 * m_BtnUndo. The box's own Enter, TextChanged and KeyPress handlers are attached in
 * init_item_grids, so m_Tbx must be set before that call.
 */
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
using System.Text;
using System.Text.RegularExpressions;

namespace EvviZo
{
	public partial class UserCtrlEkarteItemList
	{
		/// <summary>
		/// Creates and places the controls. The unit and route radio buttons are added to their own
		/// panels, so each panel forms a separate exclusive group; moving a button to another
		/// container would let two be checked at once.
		/// </summary>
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
			this.btn_ps_set3 = new System.Windows.Forms.Button();
			this.btn_ps_set1 = new System.Windows.Forms.Button();
			this.btn_ps_set2 = new System.Windows.Forms.Button();
			this.Label11Renamed = new System.Windows.Forms.Label();
			this.Panel2Renamed = new System.Windows.Forms.Panel();
			this.pnl_admin_methodRenamed = new System.Windows.Forms.Panel();
			this.rbtn_admin_IVHRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_IMRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_IVRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_SCRenamed = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_user = new System.Windows.Forms.RadioButton();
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
			this.btn_medicine_add = new System.Windows.Forms.Button();
			this.lbl_adminRenamed = new System.Windows.Forms.Label();
			this.tbx_medicine_amount1 = new System.Windows.Forms.TextBox();
			this.cbbx_medicine_amount2 = new System.Windows.Forms.ComboBox();
			this.pnl_medicine_amount_unitRenamed = new System.Windows.Forms.Panel();
			this.rbtn_unit_user = new System.Windows.Forms.RadioButton();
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
			this.btn_medicine_detail = new System.Windows.Forms.Button();
			this.Label10Renamed = new System.Windows.Forms.Label();
			this.Label9Renamed = new System.Windows.Forms.Label();
			this.lbl_medicine_admin_doseRenamed = new System.Windows.Forms.Label();
			this.lbl_medicine_efficacyRenamed = new System.Windows.Forms.Label();
			this.Label5Renamed = new System.Windows.Forms.Label();
			this.Label4Renamed = new System.Windows.Forms.Label();
			this.btn_medicine_all = new System.Windows.Forms.Button();
			this.Label7Renamed = new System.Windows.Forms.Label();
			this.tbx_medicine_search = new System.Windows.Forms.TextBox();
			this.cbbx_efficacy_type = new System.Windows.Forms.ComboBox();
			this.cbbx_medical_type = new System.Windows.Forms.ComboBox();
			this.c1fg_medicine_list = new C1.Win.C1FlexGrid.C1FlexGrid();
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
			this.btn_ps_set3Renamed.Text = "セット3";
			this.btn_ps_set3Renamed.UseVisualStyleBackColor = true;
			//
			// btn_ps_set1Renamed
			//
			this.btn_ps_set1Renamed.Location = new System.Drawing.Point(12, 1966);
			this.btn_ps_set1Renamed.Name = "btn_ps_set1Renamed";
			this.btn_ps_set1Renamed.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set1Renamed.TabIndex = 16;
			this.btn_ps_set1Renamed.Text = "セット1";
			this.btn_ps_set1Renamed.UseVisualStyleBackColor = true;
			//
			// btn_ps_set2Renamed
			//
			this.btn_ps_set2Renamed.Location = new System.Drawing.Point(106, 1966);
			this.btn_ps_set2Renamed.Name = "btn_ps_set2Renamed";
			this.btn_ps_set2Renamed.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set2Renamed.TabIndex = 17;
			this.btn_ps_set2Renamed.Text = "セット2";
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
			this.pnl_admin_methodRenamed.Size = new System.Drawing.Size(384, 162);
			//
			// rbtn_admin_IVHRenamed
			//
			this.rbtn_admin_IVHRenamed.Location = new System.Drawing.Point(132, 32);
			this.rbtn_admin_IVHRenamed.Name = "rbtn_admin_IVHRenamed";
			this.rbtn_admin_IVHRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_IVHRenamed.TabIndex = 21;
			this.rbtn_admin_IVHRenamed.Text = "IVH";
			this.rbtn_admin_IVHRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_IMRenamed
			//
			this.rbtn_admin_IMRenamed.Location = new System.Drawing.Point(132, 6);
			this.rbtn_admin_IMRenamed.Name = "rbtn_admin_IMRenamed";
			this.rbtn_admin_IMRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_IMRenamed.TabIndex = 22;
			this.rbtn_admin_IMRenamed.Text = "IM";
			this.rbtn_admin_IMRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_IVRenamed
			//
			this.rbtn_admin_IVRenamed.Location = new System.Drawing.Point(258, 6);
			this.rbtn_admin_IVRenamed.Name = "rbtn_admin_IVRenamed";
			this.rbtn_admin_IVRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_IVRenamed.TabIndex = 23;
			this.rbtn_admin_IVRenamed.Text = "IV";
			this.rbtn_admin_IVRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_SCRenamed
			//
			this.rbtn_admin_SCRenamed.Location = new System.Drawing.Point(6, 32);
			this.rbtn_admin_SCRenamed.Name = "rbtn_admin_SCRenamed";
			this.rbtn_admin_SCRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_SCRenamed.TabIndex = 24;
			this.rbtn_admin_SCRenamed.Text = "SC";
			this.rbtn_admin_SCRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_userRenamed
			//
			this.rbtn_admin_userRenamed.Location = new System.Drawing.Point(258, 110);
			this.rbtn_admin_userRenamed.Name = "rbtn_admin_userRenamed";
			this.rbtn_admin_userRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_userRenamed.TabIndex = 25;
			this.rbtn_admin_userRenamed.Text = "その他";
			this.rbtn_admin_userRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_eyeRenamed
			//
			this.rbtn_admin_eyeRenamed.Location = new System.Drawing.Point(258, 32);
			this.rbtn_admin_eyeRenamed.Name = "rbtn_admin_eyeRenamed";
			this.rbtn_admin_eyeRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_eyeRenamed.TabIndex = 26;
			this.rbtn_admin_eyeRenamed.Text = "点眼";
			this.rbtn_admin_eyeRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_rectumRenamed
			//
			this.rbtn_admin_rectumRenamed.Location = new System.Drawing.Point(258, 58);
			this.rbtn_admin_rectumRenamed.Name = "rbtn_admin_rectumRenamed";
			this.rbtn_admin_rectumRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_rectumRenamed.TabIndex = 27;
			this.rbtn_admin_rectumRenamed.Text = "直腸";
			this.rbtn_admin_rectumRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_inhalantRenamed
			//
			this.rbtn_admin_inhalantRenamed.Location = new System.Drawing.Point(6, 84);
			this.rbtn_admin_inhalantRenamed.Name = "rbtn_admin_inhalantRenamed";
			this.rbtn_admin_inhalantRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_inhalantRenamed.TabIndex = 28;
			this.rbtn_admin_inhalantRenamed.Text = "吸入";
			this.rbtn_admin_inhalantRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_patchRenamed
			//
			this.rbtn_admin_patchRenamed.Location = new System.Drawing.Point(132, 84);
			this.rbtn_admin_patchRenamed.Name = "rbtn_admin_patchRenamed";
			this.rbtn_admin_patchRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_patchRenamed.TabIndex = 29;
			this.rbtn_admin_patchRenamed.Text = "貼付";
			this.rbtn_admin_patchRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_foreskinRenamed
			//
			this.rbtn_admin_foreskinRenamed.Location = new System.Drawing.Point(258, 84);
			this.rbtn_admin_foreskinRenamed.Name = "rbtn_admin_foreskinRenamed";
			this.rbtn_admin_foreskinRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_foreskinRenamed.TabIndex = 30;
			this.rbtn_admin_foreskinRenamed.Text = "包皮";
			this.rbtn_admin_foreskinRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_vaginaRenamed
			//
			this.rbtn_admin_vaginaRenamed.Location = new System.Drawing.Point(6, 110);
			this.rbtn_admin_vaginaRenamed.Name = "rbtn_admin_vaginaRenamed";
			this.rbtn_admin_vaginaRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_vaginaRenamed.TabIndex = 31;
			this.rbtn_admin_vaginaRenamed.Text = "膣";
			this.rbtn_admin_vaginaRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_externalRenamed
			//
			this.rbtn_admin_externalRenamed.Location = new System.Drawing.Point(132, 110);
			this.rbtn_admin_externalRenamed.Name = "rbtn_admin_externalRenamed";
			this.rbtn_admin_externalRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_externalRenamed.TabIndex = 32;
			this.rbtn_admin_externalRenamed.Text = "外用";
			this.rbtn_admin_externalRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_earRenamed
			//
			this.rbtn_admin_earRenamed.Location = new System.Drawing.Point(6, 58);
			this.rbtn_admin_earRenamed.Name = "rbtn_admin_earRenamed";
			this.rbtn_admin_earRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_earRenamed.TabIndex = 33;
			this.rbtn_admin_earRenamed.Text = "点耳";
			this.rbtn_admin_earRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_noseRenamed
			//
			this.rbtn_admin_noseRenamed.Location = new System.Drawing.Point(132, 58);
			this.rbtn_admin_noseRenamed.Name = "rbtn_admin_noseRenamed";
			this.rbtn_admin_noseRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_noseRenamed.TabIndex = 34;
			this.rbtn_admin_noseRenamed.Text = "点鼻";
			this.rbtn_admin_noseRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_PORenamed
			//
			this.rbtn_admin_PORenamed.Location = new System.Drawing.Point(6, 6);
			this.rbtn_admin_PORenamed.Name = "rbtn_admin_PORenamed";
			this.rbtn_admin_PORenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_admin_PORenamed.TabIndex = 35;
			this.rbtn_admin_PORenamed.Text = "PO";
			this.rbtn_admin_PORenamed.UseVisualStyleBackColor = true;
			//
			// tbx_admin_userRenamed
			//
			this.tbx_admin_userRenamed.Location = new System.Drawing.Point(6, 136);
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
			this.btn_medicine_addRenamed.Text = "追加";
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
			this.pnl_medicine_amount_unitRenamed.Size = new System.Drawing.Size(384, 84);
			//
			// rbtn_unit_userRenamed
			//
			this.rbtn_unit_userRenamed.Location = new System.Drawing.Point(132, 58);
			this.rbtn_unit_userRenamed.Name = "rbtn_unit_userRenamed";
			this.rbtn_unit_userRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_userRenamed.TabIndex = 42;
			this.rbtn_unit_userRenamed.Text = "その他";
			this.rbtn_unit_userRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_dropRenamed
			//
			this.rbtn_unit_dropRenamed.Location = new System.Drawing.Point(6, 58);
			this.rbtn_unit_dropRenamed.Name = "rbtn_unit_dropRenamed";
			this.rbtn_unit_dropRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_dropRenamed.TabIndex = 43;
			this.rbtn_unit_dropRenamed.Text = "滴";
			this.rbtn_unit_dropRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_packetRenamed
			//
			this.rbtn_unit_packetRenamed.Location = new System.Drawing.Point(6, 32);
			this.rbtn_unit_packetRenamed.Name = "rbtn_unit_packetRenamed";
			this.rbtn_unit_packetRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_packetRenamed.TabIndex = 44;
			this.rbtn_unit_packetRenamed.Text = "包";
			this.rbtn_unit_packetRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_TANNIRenamed
			//
			this.rbtn_unit_TANNIRenamed.Location = new System.Drawing.Point(258, 32);
			this.rbtn_unit_TANNIRenamed.Name = "rbtn_unit_TANNIRenamed";
			this.rbtn_unit_TANNIRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_TANNIRenamed.TabIndex = 45;
			this.rbtn_unit_TANNIRenamed.Text = "単位";
			this.rbtn_unit_TANNIRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_countRenamed
			//
			this.rbtn_unit_countRenamed.Location = new System.Drawing.Point(132, 32);
			this.rbtn_unit_countRenamed.Name = "rbtn_unit_countRenamed";
			this.rbtn_unit_countRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_countRenamed.TabIndex = 46;
			this.rbtn_unit_countRenamed.Text = "個";
			this.rbtn_unit_countRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_tabletRenamed
			//
			this.rbtn_unit_tabletRenamed.Location = new System.Drawing.Point(258, 6);
			this.rbtn_unit_tabletRenamed.Name = "rbtn_unit_tabletRenamed";
			this.rbtn_unit_tabletRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_tabletRenamed.TabIndex = 47;
			this.rbtn_unit_tabletRenamed.Text = "錠";
			this.rbtn_unit_tabletRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_mgRenamed
			//
			this.rbtn_unit_mgRenamed.Location = new System.Drawing.Point(6, 6);
			this.rbtn_unit_mgRenamed.Name = "rbtn_unit_mgRenamed";
			this.rbtn_unit_mgRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_mgRenamed.TabIndex = 48;
			this.rbtn_unit_mgRenamed.Text = "mg";
			this.rbtn_unit_mgRenamed.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_mlRenamed
			//
			this.rbtn_unit_mlRenamed.Location = new System.Drawing.Point(132, 6);
			this.rbtn_unit_mlRenamed.Name = "rbtn_unit_mlRenamed";
			this.rbtn_unit_mlRenamed.Size = new System.Drawing.Size(120, 20);
			this.rbtn_unit_mlRenamed.TabIndex = 49;
			this.rbtn_unit_mlRenamed.Text = "ml";
			this.rbtn_unit_mlRenamed.UseVisualStyleBackColor = true;
			//
			// tbx_medicine_unit_userRenamed
			//
			this.tbx_medicine_unit_userRenamed.Location = new System.Drawing.Point(258, 58);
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
			this.btn_medicine_detailRenamed.Text = "詳細";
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
			this.btn_medicine_allRenamed.Text = "すべて";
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
			this.pnl_medicine_amount_unitRenamed.Controls.Add(this.rbtn_unit_mgRenamed);
			this.pnl_medicine_amount_unitRenamed.Controls.Add(this.rbtn_unit_mlRenamed);
			this.pnl_medicine_amount_unitRenamed.Controls.Add(this.rbtn_unit_tabletRenamed);
			this.pnl_medicine_amount_unitRenamed.Controls.Add(this.rbtn_unit_packetRenamed);
			this.pnl_medicine_amount_unitRenamed.Controls.Add(this.rbtn_unit_countRenamed);
			this.pnl_medicine_amount_unitRenamed.Controls.Add(this.rbtn_unit_TANNIRenamed);
			this.pnl_medicine_amount_unitRenamed.Controls.Add(this.rbtn_unit_dropRenamed);
			this.pnl_medicine_amount_unitRenamed.Controls.Add(this.rbtn_unit_userRenamed);
			this.pnl_medicine_amount_unitRenamed.Controls.Add(this.tbx_medicine_unit_userRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_PORenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_IMRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_IVRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_SCRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_IVHRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_eyeRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_earRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_noseRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_rectumRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_inhalantRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_patchRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_foreskinRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_vaginaRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_externalRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.rbtn_admin_userRenamed);
			this.pnl_admin_methodRenamed.Controls.Add(this.tbx_admin_userRenamed);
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
			this.Controls.Add(this.pnl_medicine_amount_unitRenamed);
			this.Controls.Add(this.cbbx_medicine_amount2Renamed);
			this.Controls.Add(this.tbx_medicine_amount1Renamed);
			this.Controls.Add(this.lbl_adminRenamed);
			this.Controls.Add(this.btn_medicine_addRenamed);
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
			insert_ps_set(3);
		}

		private void btn_ps_set1_Clicked(object sender, EventArgs e)
		{
			insert_ps_set(1);
		}

		private void btn_ps_set2_Clicked(object sender, EventArgs e)
		{
			insert_ps_set(2);
		}

		private void rbtn_admin_user_Click(object sender, EventArgs e)
		{
			tbx_admin_user.Focus();
		}

		private void rbtn_admin_user_CheckedChanged(object sender, EventArgs e)
		{
			// The typed unit is enabled only while "other" is checked, and checked_text reads it
			// only in that case.
			tbx_admin_user.Enabled = rbtn_admin_user.Checked;
		}

		// The medicine entered (name, amount and unit, how it is given) goes into the box as one line.
		private void Button_admin_Click(object sender, EventArgs e)
		{
			// For example, name "X", amount "1", fraction "1/2", unit 錠 and route PO give "X 1
			// 1/2錠 PO" plus a line break.
			string amount = tbx_medicine_amount1.Text.Trim();
			string fraction = cbbx_medicine_amount2.Text.Trim();
			if (fraction != "")
			{
				amount += (amount != "" ? " " : "") + fraction;
			}
			if (amount != "")
			{
				// The unit is glued to the amount with no space, and only when some amount was
				// entered; a unit with no amount is dropped.
				amount += checked_text(unit_buttons(), rbtn_unit_user, tbx_medicine_unit_user);
			}
			string line = tbx_medicine_name.Text.Trim();
			// Blank parts are skipped, so a missing amount or route leaves no double spaces.
			foreach (string part in new string[] { amount, checked_text(admin_buttons(), rbtn_admin_user, tbx_admin_user) })
			{
				if (part != "")
				{
					line += " " + part;
				}
			}
			insert_text(line + "\r\n");
		}

		// The whole amount is kept as a number without leading zeros (the fraction has its own box).
		private void tbx_medicine_amount1_TextChanged(object sender, EventArgs e)
		{
			TextBox tbx = (TextBox)sender;
			string text = tbx.Text;
			if (text == "")
			{
				return;
			}
			Regex regex = new Regex(global::g.kk.aazn());
			if (regex.IsMatch(text))
			{
				text = regex.Replace(text, "");
			}
			// A numeric text of at least two characters that begins with the kk prefix is
			// rewritten through an integer conversion.
			if (Versioned.IsNumeric(text) && text.Length >= 2 && text.StartsWith(global::g.kk.ylh()))
			{
				text = Conversions.ToString(Conversions.ToInteger(text));
			}
			if (text != tbx.Text)
			{
				// The handler is detached while the box is rewritten, so the assignment does not
				// re-enter it; the caret then goes to the end.
				tbx.TextChanged -= tbx_medicine_amount1_TextChanged;
				tbx.Text = text;
				tbx.SelectionStart = tbx.Text.Length;
				tbx.TextChanged += tbx_medicine_amount1_TextChanged;
			}
		}

		private void medicine_amount1_keypress_event(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				// Handling Enter stops it from reaching the box, and focus moves on from the whole
				// amount to the fraction and then to the add button.
				e.Handled = true;
				cbbx_medicine_amount2.Focus();
			}
		}

		private void medicine_amount2_keypress_event(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				btn_medicine_add.Focus();
			}
		}

		private void rbtn_unit_user_Click(object sender, EventArgs e)
		{
			tbx_medicine_unit_user.Focus();
		}

		private void rbtn_unit_user_CheckedChanged(object sender, EventArgs e)
		{
			tbx_medicine_unit_user.Enabled = rbtn_unit_user.Checked;
		}

		// The chosen medicine's page of the medicine database.
		private void lbl_medicine_zoom_Clicked(object sender, EventArgs e)
		{
			DataRow dr = selected_medicine();
			// Nothing opens unless a medicine row is selected and its table has the
			// database-number column.
			if (dr != null && dr.Table.Columns.Contains(KarteText.ColDbNo))
			{
				new DialogEkarteMedicalDB_Web(Convert.ToString(dr[KarteText.ColDbNo])).ShowDialog(this);
			}
		}

		// Every medicine again: the search, efficacy and type are cleared.
		private void Button_all_Click(object sender, EventArgs e)
		{
			tbx_medicine_search.Text = "";
			if (cbbx_efficacy_type.Items.Count > 0)
			{
				// Index 0 is the "(すべて)" entry that init_medicine_list puts first, so selecting it
				// removes that filter.
				cbbx_efficacy_type.SelectedIndex = 0;
			}
			if (cbbx_medical_type.Items.Count > 0)
			{
				cbbx_medical_type.SelectedIndex = 0;
			}
			show_medicine_list();
		}

		private void TextBox_Search_TextChanged(object sender, EventArgs e)
		{
			show_medicine_list();
		}

		private void Combobox_medical_type_Clicked(object sender, EventArgs e)
		{
			show_medicine_list();
		}

		private void c1fg_medicine_list_SelChange(object sender, EventArgs e)
		{
			DataRow dr = selected_medicine();
			if (dr != null)
			{
				tbx_medicine_name.Text = Convert.ToString(dr[KarteText.ColMedicineName]);
			}
		}

		// The double-clicked medicine is taken and its amount is entered next.
		private void c1fg_medicine_list_DoubleClick(object sender, EventArgs e)
		{
			if (selected_medicine() != null)
			{
				c1fg_medicine_list_SelChange(sender, e);
				tbx_medicine_amount1.Focus();
			}
		}

		private void c1fg_medicine_list_Leave(object sender, EventArgs e)
		{
			OnLeaved(sender, e);
		}

		// The box the medicine goes into is marked while the list is in use.
		private void c1fg_medicine_list_Enter(object sender, EventArgs e)
		{
			if (m_Tbx != null)
			{
				// The colour stays until something else resets it; this handler only sets it.
				m_Tbx.BackColor = Color.LemonChiffon;
			}
		}

		private void load_item_data()
		{
			get_item_master();
			get_hospital_prescription();
		}

		// Each tab's grids: its middle categories, and the items of the chosen one (at first the
		// category's preset items); an item clicked goes into the box.
		private void init_item_grids()
		{
			init_item_grid(c1fg_cc_mid_cate, c1fg_cc, m_MidCateTest);
			init_item_grid(c1fg_sx_mid_cate, c1fg_sx, m_MidCateSyarui);
			init_item_grid(c1fg_diag_mid_cate, c1fg_diag, m_MidCateDx);
			init_item_grid(c1fg_treat_mid_cate, c1fg_treat, m_MidCateTreat);
			// The tab's SelectedIndexChanging runs the same handler that a grid's leave would.
			C1DockingTab1.SelectedIndexChanging += C1DockingTab1_Leave;
			if (m_Tbx != null)
			{
				m_Tbx.Enter += OnTboxEntered;
				m_Tbx.TextChanged += OnTboxTextChanged;
				m_Tbx.KeyPress += OnTboxKeyPress;
			}
		}

		private void init_item_grid(C1.Win.C1FlexGrid.C1FlexGrid mid, C1.Win.C1FlexGrid.C1FlexGrid items, int mid_cate)
		{
			// Column 1 of the category grid is hidden and holds the category number that SelChange
			// reads; column 0 is the visible name.
			mid.Rows.Count = 1;
			mid.Cols.Count = 2;
			mid.Cols.Fixed = 0;
			mid.Cols[1].Visible = false;
			mid.AllowEditing = false;
			items.Rows.Count = 1;
			items.Cols.Count = 8;
			items.Cols.Fixed = 0;
			items.AllowEditing = false;
			string[] names = { KarteText.ColSpecialId, KarteText.ColKigoNumber, KarteText.ColKigo, KarteText.ColFloatKigo, KarteText.ColReserveNumber, KarteText.ColKigoOrg, KarteText.ColDefaultValue, KarteText.ColIsNumber };
			for (int i = 0; i < names.Length; i++)
			{
				items.Cols[i].Name = names[i];
				// Of the eight named item columns, only ColKigo and ColIsNumber are shown; the
				// rest travel with the row for the click handlers.
				items.Cols[i].Visible = names[i] == KarteText.ColKigo || names[i] == KarteText.ColIsNumber;
			}
			if (m_dtbl_item.Columns.Contains("mid_cate"))
			{
				get_data(mid, mid_cate);
			}
			get_data_spec(items, mid_cate, 99);
			// The lambda captures this tab's pair of grids and its mid_cate, so each tab refreshes
			// only its own item grid. Clicks on the header row are ignored.
			mid.SelChange += (sender, e) =>
			{
				if (mid.Row >= mid.Rows.Fixed)
				{
					get_data_spec(items, mid_cate, Convert.ToInt32(mid[mid.Row, 1]));
				}
			};
			items.Click += OnMIDCATEClicked;
			items.DoubleClick += OnDblClicked;
			items.Leave += OnItemGridLeaved;
		}

		// The in-house medicines: efficacy and type to choose from, and the list.
		private void init_medicine_list()
		{
			c1fg_medicine_list.Rows.Count = 1;
			c1fg_medicine_list.Cols.Count = 3;
			c1fg_medicine_list.Cols.Fixed = 0;
			c1fg_medicine_list.AllowEditing = false;
			c1fg_medicine_list[0, 0] = "薬品名";
			c1fg_medicine_list[0, 1] = "分類";
			c1fg_medicine_list[0, 2] = "効能";
			cbbx_efficacy_type.Items.Clear();
			cbbx_efficacy_type.Items.Add("(すべて)");
			if (!m_dtbl_rpre.Columns.Contains("Group_ID"))
			{
				fill_cbbx_medical_type(new List<string> { "(すべて)" });
				return;
			}
			// Efficacies are listed in Group_ID order, trimmed, and each appears once because
			// Items.Contains skips repeats.
			foreach (DataRow dr in m_dtbl_rpre.Select(null, "Group_ID"))
			{
				string efficacy = Convert.ToString(dr["Group_ID"]).Trim();
				if (!cbbx_efficacy_type.Items.Contains(efficacy))
				{
					cbbx_efficacy_type.Items.Add(efficacy);
				}
			}
			// Changing the selection can raise the combo box's change events.
			cbbx_efficacy_type.SelectedIndex = 0;
		}

		private void search_by_efficacy_type()
		{
			if (!m_dtbl_rpre.Columns.Contains("Group_ID"))
			{
				return;
			}
			// An index of 0 ("all") or -1 (none) resets the type choices; any other index narrows
			// them to the chosen efficacy.
			if (cbbx_efficacy_type.SelectedIndex <= 0)
			{
				change_efficacy_type();
			}
			else
			{
				change_medicine_type(cbbx_efficacy_type.Text);
			}
			show_medicine_list();
		}

		private void fill_cbbx_medical_type(List<string> keyList)
		{
			cbbx_medical_type.Items.Clear();
			cbbx_medical_type.Items.AddRange(keyList.ToArray());
			// keyList must hold at least one item, or setting index 0 throws.
			cbbx_medical_type.SelectedIndex = 0;
		}

		// The medicines of the chosen efficacy and type whose name holds the search text.
		private void show_medicine_list()
		{
			c1fg_medicine_list.Rows.Count = 1;
			if (!m_dtbl_rpre.Columns.Contains(KarteText.ColMedicineName))
			{
				return;
			}
			List<string> filters = new List<string>();
			// Index 0 means "all", so only a later entry adds a condition.
			if (cbbx_efficacy_type.SelectedIndex > 0)
			{
				filters.Add("Group_ID = '" + cbbx_efficacy_type.Text.Replace("'", "''") + "'");
			}
			if (cbbx_medical_type.SelectedIndex > 0)
			{
				filters.Add("SortKey = '" + cbbx_medical_type.Text.Replace("'", "''") + "'");
			}
			if (tbx_medicine_search.Text != "")
			{
				// Quotes are doubled and LIKE wildcards are bracketed in the DataTable expression
				// syntax, so the text matches literally. For example, "50%" becomes LIKE
				// '%50[%]%'.
				filters.Add(KarteText.ColMedicineName + " LIKE '%" + tbx_medicine_search.Text.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]") + "%'");
			}
			// With no condition, the joined filter is empty and Select returns every row, ordered
			// by disp_number.
			foreach (DataRow dr in m_dtbl_rpre.Select(string.Join(" AND ", filters.ToArray()), "disp_number"))
			{
				c1fg_medicine_list.AddItem(new object[] { dr[KarteText.ColMedicineName], dr["SortKey"], dr["Group_ID"] });
				// Each grid row keeps its DataRow, which selected_medicine reads back.
				c1fg_medicine_list.Rows[c1fg_medicine_list.Rows.Count - 1].UserData = dr;
			}
		}

		private DataRow selected_medicine()
		{
			int row = c1fg_medicine_list.Row;
			// Returns null when the header is selected or there is no selection.
			if (row < c1fg_medicine_list.Rows.Fixed || row >= c1fg_medicine_list.Rows.Count)
			{
				return null;
			}
			return c1fg_medicine_list.Rows[row].UserData as DataRow;
		}

		// The unit and the way given are the checked button's caption, or the text entered beside
		// "other" (その他).
		private RadioButton[] unit_buttons()
		{
			return new RadioButton[] { rbtn_unit_mg, rbtn_unit_ml, rbtn_unit_tablet, rbtn_unit_packet, rbtn_unit_count, rbtn_unit_TANNI, rbtn_unit_drop, rbtn_unit_user };
		}

		private RadioButton[] admin_buttons()
		{
			return new RadioButton[] { rbtn_admin_PO, rbtn_admin_IM, rbtn_admin_IV, rbtn_admin_SC, rbtn_admin_IVH, rbtn_admin_eye, rbtn_admin_ear, rbtn_admin_nose, rbtn_admin_rectum, rbtn_admin_inhalant, rbtn_admin_patch, rbtn_admin_foreskin, rbtn_admin_vagina, rbtn_admin_external, rbtn_admin_user };
		}

		private static string checked_text(RadioButton[] buttons, RadioButton user, TextBox user_text)
		{
			foreach (RadioButton rbtn in buttons)
			{
				if (rbtn.Checked)
				{
					// The first checked button wins. "Other" returns the trimmed typed text, and
					// no checked button gives "".
					return rbtn == user ? user_text.Text.Trim() : rbtn.Text;
				}
			}
			return "";
		}

		// Inserts the text after the box's selection, keeping the text before as the undo point (as an
		// item clicked in the grids does).
		private void insert_text(string text)
		{
			TextBox tbx = m_Tbx;
			if (tbx == null)
			{
				return;
			}
			// The insertion point is the end of the selection, so selected text is kept, not
			// replaced. For example, in "abc" with "b" selected, inserting "X" gives "abXc" with
			// the caret at 3.
			int selst = tbx.SelectionStart + tbx.SelectionLength;
			int selft = ekarte_cale_class.get_font_size(tbx);
			m_text_backup = tbx.Text;
			m_backup_selst = selst;
			m_backup_font_size = selft;
			// OnTboxTextChanged is detached while the text is written, so it does not see this
			// change; the font size read before is then restored.
			tbx.TextChanged -= OnTboxTextChanged;
			tbx.Focus();
			tbx.Text = tbx.Text.Insert(selst, text);
			tbx.SelectionStart = selst + text.Length;
			ekarte_cale_class.set_font_size(tbx, selft);
			tbx.TextChanged += OnTboxTextChanged;
			m_BtnUndo.Enabled = true;
		}

		// The pet's prescription set, read as the treatment dialog's LoadPsSetData reads the sets, goes into
		// the box, a line an item.
		private void insert_ps_set(int set_no)
		{
			DataTable dtbl = new DataTable();
			try
			{
				string sql = (string)global::g.kk.ypv() + global::w.ac.ob + (string)global::g.kk.ypw() + (string)global::g.kk.you() + global::w.ac.i + (string)global::g.kk.ypx()
					+ (string)global::g.kk.ypy() + (string)global::g.kk.ypz() + m_PetId.ToString() + (string)global::g.kk.yqa();
				using (SqlDataAdapter adapter = new SqlDataAdapter(sql, ModuleGlobal.gCON_DB_MAIN))
				{
					adapter.Fill(dtbl);
				}
			}
			catch (Exception ex)
			{
				// A failed read shows the exception's message and leaves the box and its undo
				// point untouched.
				MessageBox.Show((string)global::g.kk.yqb() + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			StringBuilder text = new StringBuilder();
			foreach (DataRow dr in dtbl.Select((string)global::g.kk.ypc() + set_no.ToString()))
			{
				List<string> parts = new List<string>();
				// Up to six columns are used, only those the result holds; blank values are
				// dropped, and the rest are joined by spaces.
				foreach (object column in new object[] { global::g.kk.ahbq(), global::g.kk.ahbr(), global::g.kk.ahbs(), global::g.kk.ahbt(), global::g.kk.ahcc(), global::g.kk.ahcf() })
				{
					string value = dtbl.Columns.Contains((string)column) ? Convert.ToString(dr[(string)column]).Trim() : "";
					if (value != "")
					{
						parts.Add(value);
					}
				}
				text.Append(string.Join(" ", parts.ToArray())).Append("\r\n");
			}
			// A set with no rows inserts nothing and does not enable undo.
			if (text.Length > 0)
			{
				insert_text(text.ToString());
			}
		}
	}
}
