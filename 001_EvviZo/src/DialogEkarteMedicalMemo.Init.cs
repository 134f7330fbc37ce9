/*
 * A memo editor where text from several sources goes in at the caret of the active text box. The
 * sources are items from four category/item grid pairs on tabs, a medicine built from name,
 * amount, unit and route, prescription sets 1-3, and the pet's previous memo. InsertText is the
 * common path: it records the text and selection for a one-step undo before writing. Shown shows
 * OK for a new memo or edit for a row passed in, and the edit button updates that row's comment
 * after a confirmation.
 */
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using System;
using System.Windows.Forms;
using System.Runtime.CompilerServices;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Text;

namespace EvviZo
{
	public partial class DialogEkarteMedicalMemo
	{
		/// <summary>
		/// The four category grids share MemoCategory_SelChange. The four item grids share
		/// MemoItem_DoubleClick and the Grid_Enter/Grid_Leave pair, and the memo box feeds the undo
		/// handler.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.pnl_btns = new System.Windows.Forms.Panel();
			this.btn_ok = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_edit = new System.Windows.Forms.Button();
			this.Label3 = new System.Windows.Forms.Label();
			this.tbx_memo = new System.Windows.Forms.TextBox();
			this.btn_undo = new System.Windows.Forms.Button();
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
			this.Panel2 = new System.Windows.Forms.Panel();
			this.btn_medicine_add = new System.Windows.Forms.Button();
			this.lbl_admin = new System.Windows.Forms.Label();
			this.pnl_admin_method = new System.Windows.Forms.Panel();
			this.rbtn_admin_ear = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_nose = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_eye = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_PO = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_SC = new System.Windows.Forms.RadioButton();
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
			this.Panel1 = new System.Windows.Forms.Panel();
			this.Label8 = new System.Windows.Forms.Label();
			this.btn_medicine_detail = new System.Windows.Forms.Button();
			this.Label10 = new System.Windows.Forms.Label();
			this.Label9 = new System.Windows.Forms.Label();
			this.lbl_medicine_admin_dose = new System.Windows.Forms.Label();
			this.lbl_medicine_efficacy = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.btn_medicine_all = new System.Windows.Forms.Button();
			this.Label7 = new System.Windows.Forms.Label();
			this.tbx_medicine_search = new System.Windows.Forms.TextBox();
			this.cbbx_efficacy_type = new System.Windows.Forms.ComboBox();
			this.cbbx_medical_type = new System.Windows.Forms.ComboBox();
			this.c1fg_medicine_list = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.rbtn_admin_IV = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_IM = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_IVH = new System.Windows.Forms.RadioButton();
			this.Label26 = new System.Windows.Forms.Label();
			this.rbtn_admin_rectum = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_inhalant = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_patch = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_user = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_foreskin = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_vagina = new System.Windows.Forms.RadioButton();
			this.rbtn_admin_external = new System.Windows.Forms.RadioButton();
			this.tbx_admin_user = new System.Windows.Forms.TextBox();
			this.btn_ps_set3 = new System.Windows.Forms.Button();
			this.btn_ps_set2 = new System.Windows.Forms.Button();
			this.btn_ps_set1 = new System.Windows.Forms.Button();
			this.pnl_ps_set = new System.Windows.Forms.Panel();
			this.btn_last_do = new System.Windows.Forms.Button();
			this.pnl_btns.SuspendLayout();
			this.pnl_ekarte_input.SuspendLayout();
			this.C1DockingTab1.SuspendLayout();
			this.C1DockingTabPage1.SuspendLayout();
			this.C1DockingTabPage2.SuspendLayout();
			this.C1DockingTabPage3.SuspendLayout();
			this.C1DockingTabPage4.SuspendLayout();
			this.C1DockingTabPage5.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.pnl_admin_method.SuspendLayout();
			this.pnl_medicine_amount_unit.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.pnl_ps_set.SuspendLayout();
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
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(500, 12);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_memo
			//
			this.tbx_memo.Location = new System.Drawing.Point(606, 12);
			this.tbx_memo.Name = "tbx_memo";
			this.tbx_memo.Multiline = true;
			this.tbx_memo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
			this.tbx_memo.Size = new System.Drawing.Size(200, 120);
			this.tbx_memo.TabIndex = 5;
			this.tbx_memo.Enter += new System.EventHandler(this.TextBox_Enter);
			this.tbx_memo.Validating += new System.ComponentModel.CancelEventHandler(this.TextBox_Validating);
			this.tbx_memo.TextChanged += new System.EventHandler(this.UndoText_TextChanged);
			//
			// btn_undo
			//
			this.btn_undo.Location = new System.Drawing.Point(12, 138);
			this.btn_undo.Name = "btn_undo";
			this.btn_undo.Size = new System.Drawing.Size(88, 28);
			this.btn_undo.TabIndex = 6;
			this.btn_undo.Click += new System.EventHandler(this.btn_undo_Click);
			this.btn_undo.UseVisualStyleBackColor = true;
			//
			// pnl_ekarte_input
			//
			this.pnl_ekarte_input.Location = new System.Drawing.Point(106, 138);
			this.pnl_ekarte_input.Name = "pnl_ekarte_input";
			this.pnl_ekarte_input.Size = new System.Drawing.Size(200, 120);
			//
			// C1DockingTab1
			//
			this.C1DockingTab1.Location = new System.Drawing.Point(12, 264);
			this.C1DockingTab1.Name = "C1DockingTab1";
			this.C1DockingTab1.Enter += new System.EventHandler(this.Tab_Enter);
			this.C1DockingTab1.Size = new System.Drawing.Size(780, 300);
			this.C1DockingTab1.TabIndex = 8;
			//
			// C1DockingTabPage1
			//
			this.C1DockingTabPage1.Name = "C1DockingTabPage1";
			//
			// c1fg_cc_category
			//
			this.c1fg_cc_category.Location = new System.Drawing.Point(12, 570);
			this.c1fg_cc_category.Name = "c1fg_cc_category";
			this.c1fg_cc_category.SelChange += new System.EventHandler(this.MemoCategory_SelChange);
			this.c1fg_cc_category.Size = new System.Drawing.Size(400, 200);
			this.c1fg_cc_category.TabIndex = 10;
			//
			// c1fg_cc
			//
			this.c1fg_cc.Location = new System.Drawing.Point(12, 776);
			this.c1fg_cc.Name = "c1fg_cc";
			this.c1fg_cc.DoubleClick += new System.EventHandler(this.MemoItem_DoubleClick);
			this.c1fg_cc.Enter += new System.EventHandler(this.Grid_Enter);
			this.c1fg_cc.Leave += new System.EventHandler(this.Grid_Leave);
			this.c1fg_cc.Size = new System.Drawing.Size(400, 200);
			this.c1fg_cc.TabIndex = 11;
			//
			// C1DockingTabPage2
			//
			this.C1DockingTabPage2.Name = "C1DockingTabPage2";
			//
			// c1fg_sx_category
			//
			this.c1fg_sx_category.Location = new System.Drawing.Point(12, 982);
			this.c1fg_sx_category.Name = "c1fg_sx_category";
			this.c1fg_sx_category.SelChange += new System.EventHandler(this.MemoCategory_SelChange);
			this.c1fg_sx_category.Size = new System.Drawing.Size(400, 200);
			this.c1fg_sx_category.TabIndex = 13;
			//
			// c1fg_sx
			//
			this.c1fg_sx.Location = new System.Drawing.Point(12, 1188);
			this.c1fg_sx.Name = "c1fg_sx";
			this.c1fg_sx.DoubleClick += new System.EventHandler(this.MemoItem_DoubleClick);
			this.c1fg_sx.Enter += new System.EventHandler(this.Grid_Enter);
			this.c1fg_sx.Leave += new System.EventHandler(this.Grid_Leave);
			this.c1fg_sx.Size = new System.Drawing.Size(400, 200);
			this.c1fg_sx.TabIndex = 14;
			//
			// C1DockingTabPage3
			//
			this.C1DockingTabPage3.Name = "C1DockingTabPage3";
			//
			// c1fg_diag_category
			//
			this.c1fg_diag_category.Location = new System.Drawing.Point(12, 1394);
			this.c1fg_diag_category.Name = "c1fg_diag_category";
			this.c1fg_diag_category.SelChange += new System.EventHandler(this.MemoCategory_SelChange);
			this.c1fg_diag_category.Size = new System.Drawing.Size(400, 200);
			this.c1fg_diag_category.TabIndex = 16;
			//
			// c1fg_diag
			//
			this.c1fg_diag.Location = new System.Drawing.Point(12, 1600);
			this.c1fg_diag.Name = "c1fg_diag";
			this.c1fg_diag.DoubleClick += new System.EventHandler(this.MemoItem_DoubleClick);
			this.c1fg_diag.Enter += new System.EventHandler(this.Grid_Enter);
			this.c1fg_diag.Leave += new System.EventHandler(this.Grid_Leave);
			this.c1fg_diag.Size = new System.Drawing.Size(400, 200);
			this.c1fg_diag.TabIndex = 17;
			//
			// C1DockingTabPage4
			//
			this.C1DockingTabPage4.Name = "C1DockingTabPage4";
			//
			// c1fg_treat
			//
			this.c1fg_treat.Location = new System.Drawing.Point(12, 1806);
			this.c1fg_treat.Name = "c1fg_treat";
			this.c1fg_treat.DoubleClick += new System.EventHandler(this.MemoItem_DoubleClick);
			this.c1fg_treat.Enter += new System.EventHandler(this.Grid_Enter);
			this.c1fg_treat.Leave += new System.EventHandler(this.Grid_Leave);
			this.c1fg_treat.Size = new System.Drawing.Size(400, 200);
			this.c1fg_treat.TabIndex = 19;
			//
			// c1fg_treat_category
			//
			this.c1fg_treat_category.Location = new System.Drawing.Point(12, 2012);
			this.c1fg_treat_category.Name = "c1fg_treat_category";
			this.c1fg_treat_category.SelChange += new System.EventHandler(this.MemoCategory_SelChange);
			this.c1fg_treat_category.Size = new System.Drawing.Size(400, 200);
			this.c1fg_treat_category.TabIndex = 20;
			//
			// C1DockingTabPage5
			//
			this.C1DockingTabPage5.Name = "C1DockingTabPage5";
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(418, 2012);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// btn_medicine_add
			//
			this.btn_medicine_add.Location = new System.Drawing.Point(624, 2012);
			this.btn_medicine_add.Name = "btn_medicine_add";
			this.btn_medicine_add.Size = new System.Drawing.Size(88, 28);
			this.btn_medicine_add.TabIndex = 23;
			this.btn_medicine_add.UseVisualStyleBackColor = true;
			//
			// lbl_admin
			//
			this.lbl_admin.Location = new System.Drawing.Point(12, 2218);
			this.lbl_admin.Name = "lbl_admin";
			this.lbl_admin.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_admin_method
			//
			this.pnl_admin_method.Location = new System.Drawing.Point(118, 2218);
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
			// rbtn_admin_ear
			//
			this.rbtn_admin_ear.Location = new System.Drawing.Point(90, 28);
			this.rbtn_admin_ear.Name = "rbtn_admin_ear";
			this.rbtn_admin_ear.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_ear.TabIndex = 26;
			this.rbtn_admin_ear.Text = "点耳";
			this.rbtn_admin_ear.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_nose
			//
			this.rbtn_admin_nose.Location = new System.Drawing.Point(4, 28);
			this.rbtn_admin_nose.Name = "rbtn_admin_nose";
			this.rbtn_admin_nose.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_nose.TabIndex = 27;
			this.rbtn_admin_nose.Text = "点鼻";
			this.rbtn_admin_nose.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_eye
			//
			this.rbtn_admin_eye.Location = new System.Drawing.Point(434, 4);
			this.rbtn_admin_eye.Name = "rbtn_admin_eye";
			this.rbtn_admin_eye.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_eye.TabIndex = 28;
			this.rbtn_admin_eye.Text = "点眼";
			this.rbtn_admin_eye.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_PO
			//
			this.rbtn_admin_PO.Location = new System.Drawing.Point(4, 4);
			this.rbtn_admin_PO.Name = "rbtn_admin_PO";
			this.rbtn_admin_PO.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_PO.TabIndex = 29;
			this.rbtn_admin_PO.Text = "PO";
			this.rbtn_admin_PO.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_SC
			//
			this.rbtn_admin_SC.Location = new System.Drawing.Point(90, 4);
			this.rbtn_admin_SC.Name = "rbtn_admin_SC";
			this.rbtn_admin_SC.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_SC.TabIndex = 30;
			this.rbtn_admin_SC.Text = "SC";
			this.rbtn_admin_SC.UseVisualStyleBackColor = true;
			//
			// tbx_medicine_amount1
			//
			this.tbx_medicine_amount1.Location = new System.Drawing.Point(264, 2344);
			this.tbx_medicine_amount1.Name = "tbx_medicine_amount1";
			this.tbx_medicine_amount1.Size = new System.Drawing.Size(160, 23);
			this.tbx_medicine_amount1.TabIndex = 31;
			//
			// cbbx_medicine_amount2
			//
			this.cbbx_medicine_amount2.Location = new System.Drawing.Point(430, 2344);
			this.cbbx_medicine_amount2.Name = "cbbx_medicine_amount2";
			this.cbbx_medicine_amount2.Size = new System.Drawing.Size(160, 23);
			this.cbbx_medicine_amount2.TabIndex = 32;
			//
			// pnl_medicine_amount_unit
			//
			this.pnl_medicine_amount_unit.Location = new System.Drawing.Point(596, 2344);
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
			this.rbtn_unit_user.TabIndex = 34;
			this.rbtn_unit_user.Text = "その他";
			this.rbtn_unit_user.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_drop
			//
			this.rbtn_unit_drop.Location = new System.Drawing.Point(90, 28);
			this.rbtn_unit_drop.Name = "rbtn_unit_drop";
			this.rbtn_unit_drop.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_drop.TabIndex = 35;
			this.rbtn_unit_drop.Text = "滴";
			this.rbtn_unit_drop.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_packet
			//
			this.rbtn_unit_packet.Location = new System.Drawing.Point(4, 28);
			this.rbtn_unit_packet.Name = "rbtn_unit_packet";
			this.rbtn_unit_packet.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_packet.TabIndex = 36;
			this.rbtn_unit_packet.Text = "包";
			this.rbtn_unit_packet.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_TANNI
			//
			this.rbtn_unit_TANNI.Location = new System.Drawing.Point(348, 4);
			this.rbtn_unit_TANNI.Name = "rbtn_unit_TANNI";
			this.rbtn_unit_TANNI.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_TANNI.TabIndex = 37;
			this.rbtn_unit_TANNI.Text = "単位";
			this.rbtn_unit_TANNI.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_count
			//
			this.rbtn_unit_count.Location = new System.Drawing.Point(262, 4);
			this.rbtn_unit_count.Name = "rbtn_unit_count";
			this.rbtn_unit_count.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_count.TabIndex = 38;
			this.rbtn_unit_count.Text = "個";
			this.rbtn_unit_count.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_tablet
			//
			this.rbtn_unit_tablet.Location = new System.Drawing.Point(176, 4);
			this.rbtn_unit_tablet.Name = "rbtn_unit_tablet";
			this.rbtn_unit_tablet.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_tablet.TabIndex = 39;
			this.rbtn_unit_tablet.Text = "錠";
			this.rbtn_unit_tablet.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_mg
			//
			this.rbtn_unit_mg.Location = new System.Drawing.Point(90, 4);
			this.rbtn_unit_mg.Name = "rbtn_unit_mg";
			this.rbtn_unit_mg.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_mg.TabIndex = 40;
			this.rbtn_unit_mg.Text = "mg";
			this.rbtn_unit_mg.UseVisualStyleBackColor = true;
			//
			// rbtn_unit_ml
			//
			this.rbtn_unit_ml.Location = new System.Drawing.Point(4, 4);
			this.rbtn_unit_ml.Name = "rbtn_unit_ml";
			this.rbtn_unit_ml.Size = new System.Drawing.Size(82, 20);
			this.rbtn_unit_ml.TabIndex = 41;
			this.rbtn_unit_ml.Text = "ml";
			this.rbtn_unit_ml.UseVisualStyleBackColor = true;
			//
			// tbx_medicine_unit_user
			//
			this.tbx_medicine_unit_user.Location = new System.Drawing.Point(262, 28);
			this.tbx_medicine_unit_user.Name = "tbx_medicine_unit_user";
			this.tbx_medicine_unit_user.Size = new System.Drawing.Size(160, 23);
			this.tbx_medicine_unit_user.TabIndex = 42;
			this.tbx_medicine_unit_user.Enabled = false;
			//
			// lbl_amount
			//
			this.lbl_amount.Location = new System.Drawing.Point(430, 2496);
			this.lbl_amount.Name = "lbl_amount";
			this.lbl_amount.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_medicine_name
			//
			this.tbx_medicine_name.Location = new System.Drawing.Point(536, 2496);
			this.tbx_medicine_name.Name = "tbx_medicine_name";
			this.tbx_medicine_name.Size = new System.Drawing.Size(160, 23);
			this.tbx_medicine_name.TabIndex = 44;
			//
			// lbl_name
			//
			this.lbl_name.Location = new System.Drawing.Point(12, 2525);
			this.lbl_name.Name = "lbl_name";
			this.lbl_name.Size = new System.Drawing.Size(100, 20);
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(118, 2525);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(324, 2525);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			//
			// btn_medicine_detail
			//
			this.btn_medicine_detail.Location = new System.Drawing.Point(430, 2525);
			this.btn_medicine_detail.Name = "btn_medicine_detail";
			this.btn_medicine_detail.Size = new System.Drawing.Size(88, 28);
			this.btn_medicine_detail.TabIndex = 48;
			this.btn_medicine_detail.UseVisualStyleBackColor = true;
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(524, 2525);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(630, 2525);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_medicine_admin_dose
			//
			this.lbl_medicine_admin_dose.Location = new System.Drawing.Point(12, 2651);
			this.lbl_medicine_admin_dose.Name = "lbl_medicine_admin_dose";
			this.lbl_medicine_admin_dose.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_medicine_efficacy
			//
			this.lbl_medicine_efficacy.Location = new System.Drawing.Point(118, 2651);
			this.lbl_medicine_efficacy.Name = "lbl_medicine_efficacy";
			this.lbl_medicine_efficacy.Size = new System.Drawing.Size(100, 20);
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(224, 2651);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(330, 2651);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// btn_medicine_all
			//
			this.btn_medicine_all.Location = new System.Drawing.Point(436, 2651);
			this.btn_medicine_all.Name = "btn_medicine_all";
			this.btn_medicine_all.Size = new System.Drawing.Size(88, 28);
			this.btn_medicine_all.TabIndex = 55;
			this.btn_medicine_all.UseVisualStyleBackColor = true;
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(530, 2651);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_medicine_search
			//
			this.tbx_medicine_search.Location = new System.Drawing.Point(636, 2651);
			this.tbx_medicine_search.Name = "tbx_medicine_search";
			this.tbx_medicine_search.Size = new System.Drawing.Size(160, 23);
			this.tbx_medicine_search.TabIndex = 57;
			//
			// cbbx_efficacy_type
			//
			this.cbbx_efficacy_type.Location = new System.Drawing.Point(12, 2685);
			this.cbbx_efficacy_type.Name = "cbbx_efficacy_type";
			this.cbbx_efficacy_type.Size = new System.Drawing.Size(160, 23);
			this.cbbx_efficacy_type.TabIndex = 58;
			//
			// cbbx_medical_type
			//
			this.cbbx_medical_type.Location = new System.Drawing.Point(178, 2685);
			this.cbbx_medical_type.Name = "cbbx_medical_type";
			this.cbbx_medical_type.Size = new System.Drawing.Size(160, 23);
			this.cbbx_medical_type.TabIndex = 59;
			//
			// c1fg_medicine_list
			//
			this.c1fg_medicine_list.Location = new System.Drawing.Point(344, 2685);
			this.c1fg_medicine_list.Name = "c1fg_medicine_list";
			this.c1fg_medicine_list.Size = new System.Drawing.Size(400, 200);
			this.c1fg_medicine_list.TabIndex = 60;
			//
			// rbtn_admin_IV
			//
			this.rbtn_admin_IV.Location = new System.Drawing.Point(176, 4);
			this.rbtn_admin_IV.Name = "rbtn_admin_IV";
			this.rbtn_admin_IV.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_IV.TabIndex = 61;
			this.rbtn_admin_IV.Text = "IV";
			this.rbtn_admin_IV.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_IM
			//
			this.rbtn_admin_IM.Location = new System.Drawing.Point(262, 4);
			this.rbtn_admin_IM.Name = "rbtn_admin_IM";
			this.rbtn_admin_IM.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_IM.TabIndex = 62;
			this.rbtn_admin_IM.Text = "IM";
			this.rbtn_admin_IM.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_IVH
			//
			this.rbtn_admin_IVH.Location = new System.Drawing.Point(348, 4);
			this.rbtn_admin_IVH.Name = "rbtn_admin_IVH";
			this.rbtn_admin_IVH.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_IVH.TabIndex = 63;
			this.rbtn_admin_IVH.Text = "IVH";
			this.rbtn_admin_IVH.UseVisualStyleBackColor = true;
			//
			// Label26
			//
			this.Label26.Location = new System.Drawing.Point(390, 2891);
			this.Label26.Name = "Label26";
			this.Label26.Size = new System.Drawing.Size(100, 20);
			//
			// rbtn_admin_rectum
			//
			this.rbtn_admin_rectum.Location = new System.Drawing.Point(348, 28);
			this.rbtn_admin_rectum.Name = "rbtn_admin_rectum";
			this.rbtn_admin_rectum.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_rectum.TabIndex = 65;
			this.rbtn_admin_rectum.Text = "直腸";
			this.rbtn_admin_rectum.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_inhalant
			//
			this.rbtn_admin_inhalant.Location = new System.Drawing.Point(434, 28);
			this.rbtn_admin_inhalant.Name = "rbtn_admin_inhalant";
			this.rbtn_admin_inhalant.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_inhalant.TabIndex = 66;
			this.rbtn_admin_inhalant.Text = "吸入";
			this.rbtn_admin_inhalant.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_patch
			//
			this.rbtn_admin_patch.Location = new System.Drawing.Point(262, 28);
			this.rbtn_admin_patch.Name = "rbtn_admin_patch";
			this.rbtn_admin_patch.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_patch.TabIndex = 67;
			this.rbtn_admin_patch.Text = "貼付";
			this.rbtn_admin_patch.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_user
			//
			this.rbtn_admin_user.Location = new System.Drawing.Point(176, 52);
			this.rbtn_admin_user.Name = "rbtn_admin_user";
			this.rbtn_admin_user.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_user.TabIndex = 68;
			this.rbtn_admin_user.Text = "その他";
			this.rbtn_admin_user.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_foreskin
			//
			this.rbtn_admin_foreskin.Location = new System.Drawing.Point(4, 52);
			this.rbtn_admin_foreskin.Name = "rbtn_admin_foreskin";
			this.rbtn_admin_foreskin.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_foreskin.TabIndex = 69;
			this.rbtn_admin_foreskin.Text = "包皮";
			this.rbtn_admin_foreskin.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_vagina
			//
			this.rbtn_admin_vagina.Location = new System.Drawing.Point(90, 52);
			this.rbtn_admin_vagina.Name = "rbtn_admin_vagina";
			this.rbtn_admin_vagina.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_vagina.TabIndex = 70;
			this.rbtn_admin_vagina.Text = "膣";
			this.rbtn_admin_vagina.UseVisualStyleBackColor = true;
			//
			// rbtn_admin_external
			//
			this.rbtn_admin_external.Location = new System.Drawing.Point(176, 28);
			this.rbtn_admin_external.Name = "rbtn_admin_external";
			this.rbtn_admin_external.Size = new System.Drawing.Size(82, 20);
			this.rbtn_admin_external.TabIndex = 71;
			this.rbtn_admin_external.Text = "外用";
			this.rbtn_admin_external.UseVisualStyleBackColor = true;
			//
			// tbx_admin_user
			//
			this.tbx_admin_user.Location = new System.Drawing.Point(262, 52);
			this.tbx_admin_user.Name = "tbx_admin_user";
			this.tbx_admin_user.Size = new System.Drawing.Size(160, 23);
			this.tbx_admin_user.TabIndex = 72;
			this.tbx_admin_user.Enabled = false;
			//
			// btn_ps_set3
			//
			this.btn_ps_set3.Location = new System.Drawing.Point(178, 2943);
			this.btn_ps_set3.Name = "btn_ps_set3";
			this.btn_ps_set3.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set3.TabIndex = 73;
			this.btn_ps_set3.UseVisualStyleBackColor = true;
			//
			// btn_ps_set2
			//
			this.btn_ps_set2.Location = new System.Drawing.Point(272, 2943);
			this.btn_ps_set2.Name = "btn_ps_set2";
			this.btn_ps_set2.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set2.TabIndex = 74;
			this.btn_ps_set2.UseVisualStyleBackColor = true;
			//
			// btn_ps_set1
			//
			this.btn_ps_set1.Location = new System.Drawing.Point(366, 2943);
			this.btn_ps_set1.Name = "btn_ps_set1";
			this.btn_ps_set1.Size = new System.Drawing.Size(88, 28);
			this.btn_ps_set1.TabIndex = 75;
			this.btn_ps_set1.UseVisualStyleBackColor = true;
			//
			// pnl_ps_set
			//
			this.pnl_ps_set.Location = new System.Drawing.Point(460, 2943);
			this.pnl_ps_set.Name = "pnl_ps_set";
			this.pnl_ps_set.Size = new System.Drawing.Size(200, 120);
			//
			// btn_last_do
			//
			this.btn_last_do.Location = new System.Drawing.Point(666, 2943);
			this.btn_last_do.Name = "btn_last_do";
			this.btn_last_do.Size = new System.Drawing.Size(88, 28);
			this.btn_last_do.TabIndex = 77;
			this.btn_last_do.UseVisualStyleBackColor = true;
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage1);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage2);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage3);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage4);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage5);
			//
			// DialogEkarteMedicalMemo
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.AutoScroll = true;
			this.ClientSize = new System.Drawing.Size(820, 700);
			this.Controls.Add(this.btn_last_do);
			this.Controls.Add(this.pnl_ps_set);
			this.Controls.Add(this.btn_ps_set1);
			this.Controls.Add(this.btn_ps_set2);
			this.Controls.Add(this.btn_ps_set3);
			this.Controls.Add(this.Label26);
			this.Controls.Add(this.c1fg_medicine_list);
			this.Controls.Add(this.cbbx_medical_type);
			this.Controls.Add(this.cbbx_efficacy_type);
			this.Controls.Add(this.tbx_medicine_search);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.btn_medicine_all);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.lbl_medicine_efficacy);
			this.Controls.Add(this.lbl_medicine_admin_dose);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.btn_medicine_detail);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.lbl_name);
			this.Controls.Add(this.tbx_medicine_name);
			this.Controls.Add(this.lbl_amount);
			this.Controls.Add(this.pnl_medicine_amount_unit);
			this.Controls.Add(this.cbbx_medicine_amount2);
			this.Controls.Add(this.tbx_medicine_amount1);
			this.Controls.Add(this.pnl_admin_method);
			this.Controls.Add(this.lbl_admin);
			this.Controls.Add(this.btn_medicine_add);
			this.Controls.Add(this.Panel2);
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
			this.Controls.Add(this.btn_undo);
			this.Controls.Add(this.tbx_memo);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.pnl_btns);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteMedicalMemo";
			this.Text = "診療メモ";
			this.pnl_btns.ResumeLayout(false);
			this.pnl_ekarte_input.ResumeLayout(false);
			this.C1DockingTab1.ResumeLayout(false);
			this.C1DockingTabPage1.ResumeLayout(false);
			this.C1DockingTabPage2.ResumeLayout(false);
			this.C1DockingTabPage3.ResumeLayout(false);
			this.C1DockingTabPage4.ResumeLayout(false);
			this.C1DockingTabPage5.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.pnl_admin_method.ResumeLayout(false);
			this.pnl_medicine_amount_unit.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.pnl_ps_set.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// The efficacy kinds of the chosen medical type (all for the first entry).
		private void cbbx_medical_type_SelectedIndexChanged(object sender, EventArgs e)
		{
			// Index 0 and -1 (nothing chosen) both show every efficacy kind.
			if (cbbx_medical_type.SelectedIndex <= 0)
			{
				SetEfficacyTypeAll();
			}
			else
			{
				SetEfficacyTypeByMedicalType(cbbx_medical_type.Text);
			}
		}

		// The chosen medicine: its name (the cell chosen) and its efficacy.
		private void c1fg_medicine_list_SelChange(object sender, EventArgs e)
		{
			// Null when the chosen row is a header or has no DataRow attached, in which case the
			// name and efficacy are left unchanged.
			DataRow row = SelectedMedicine();
			if (row == null)
			{
				return;
			}
			// The column is kept at or past the fixed columns. For example, with one fixed column
			// a Col of 0 reads column 1.
			int col = Math.Max(c1fg_medicine_list.Col, c1fg_medicine_list.Cols.Fixed);
			tbx_medicine_name.Text = Conversions.ToString(c1fg_medicine_list[c1fg_medicine_list.Row, col]).Trim();
			// A table without the efficacy column blanks the label.
			lbl_medicine_efficacy.Text = row.Table.Columns.Contains(modMain.MEDICINE_EFFICACY) ? Conversions.ToString(row[modMain.MEDICINE_EFFICACY]).Trim() : "";
		}

		// A double click chooses the medicine and adds it.
		private void horse_list_DoubleClick(object sender, EventArgs e)
		{
			// MouseRow is below the fixed rows on a header or outside any row, and then nothing is
			// added.
			if (c1fg_medicine_list.MouseRow < c1fg_medicine_list.Rows.Fixed)
			{
				return;
			}
			// Selecting first makes the add use the name from the clicked row.
			c1fg_medicine_list_SelChange(sender, e);
			btn_medicine_add_Click(sender, e);
		}

		private void c1flexGrid_Leave(object sender, EventArgs e)
		{
			Grid_Leave(sender, e);
		}

		private void c1flexGrid_Enter(object sender, EventArgs e)
		{
			Grid_Enter(sender, e);
		}

		// The memo kept before takes the text written: its comment row (the row's first column, as
		// the karte's comment button takes it) gets the text and the time of the change, in the
		// columns the karte reads a comment by.
		private void btn_edit_Click(object sender, EventArgs e)
		{
			// No is the default button, and anything but Yes leaves the memo unsaved.
			if (MessageBox.Show(modMain.MESSAGE_EKARTE_18, modMain.MESSAGE_CAPTION_3, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) != System.Windows.Forms.DialogResult.Yes)
			{
				return;
			}
			try
			{
				using (SqlConnection conn = new SqlConnection(modMain.DBConnectionStr))
				{
					conn.Open();
					SqlCommand cmd = conn.CreateCommand();
					cmd.CommandText = (string)global::g.kk.yyj() + modMain.TBL_COMMENT + (string)global::g.kk.absj()
						+ (string)global::g.kk.afvl() + " = @memo, " + (string)global::g.kk.anom() + " = @co_update" + (string)global::g.kk.anfu() + "@consult_id";
					cmd.Parameters.AddWithValue("@memo", tbx_memo.Text);
					cmd.Parameters.AddWithValue("@co_update", DateAndTime.Now.ToString(modMain.SQL_DB_DATETIMEFORMAT));
					// The comment row is keyed by the first column of the row the dialog was
					// given.
					cmd.Parameters.AddWithValue("@consult_id", _data_row[0]);
					cmd.ExecuteNonQuery();
				}
			}
			catch (Exception ex)
			{
				// On failure the message is shown and the dialog stays open without OK.
				MessageBox.Show(modMain.MESSAGE_EKARTE_20 + ex.Message, modMain.MESSAGE_CAPTION_4, MessageBoxButtons.OK, MessageBoxIcon.Warning);
				return;
			}
			DialogResult = DialogResult.OK;
		}

		// The chosen category's items in the list of its tab.
		private void MemoCategory_SelChange(object sender, EventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			// A header row or a non-numeric first cell is ignored.
			if (grid.Row < grid.Rows.Fixed || !Information.IsNumeric(grid[grid.Row, 0]))
			{
				return;
			}
			int category_id = Conversions.ToInteger(grid[grid.Row, 0]);
			// Any grid other than the first three fills the treatment list.
			if (grid == c1fg_cc_category)
				SetItemGrid(c1fg_cc, _grp_id_cc, category_id);
			else if (grid == c1fg_sx_category)
				SetItemGrid(c1fg_sx, _grp_id_sx, category_id);
			else if (grid == c1fg_diag_category)
				SetItemGrid(c1fg_diag, _grp_id_diag, category_id);
			else
				SetItemGrid(c1fg_treat, _grp_id_treat, category_id);
		}

		// A double click puts the item's text (SetItemGrid's third column) into the memo.
		private void MemoItem_DoubleClick(object sender, EventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			if (grid.Row >= grid.Rows.Fixed)
			{
				// Column 2 of an item grid holds the text to insert.
				InsertText(Conversions.ToString(grid[grid.Row, 2]));
			}
		}

		// The route of one's own is written in its box, open while its button is chosen.
		private void rbtn_admin_user_Click(object sender, EventArgs e)
		{
			tbx_admin_user.Focus();
		}

		private void rbtn_admin_user_CheckedChanged(object sender, EventArgs e)
		{
			// The own-route box is usable only while its button is checked.
			tbx_admin_user.Enabled = rbtn_admin_user.Checked;
		}

		// The prescription sets 1-3 of the pet.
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

		// The pet's previous memo (the latest comment of another consult, read as the karte reads the
		// pet's comments) goes into the memo; a memo already written asks first whether it is
		// replaced or the previous one added at the caret.
		private void btn_last_do_Click(object sender, EventArgs e)
		{
			DataTable table = new DataTable();
			try
			{
				using (SqlConnection conn = new SqlConnection(modMain.DBConnectionStr))
				{
					conn.Open();
					SqlCommand cmd = conn.CreateCommand();
					cmd.CommandText = (string)global::g.kk.ypv() + modMain.TBL_COMMENT + (string)global::g.kk.anoh() + modMain.TBL_CONSULT_HISTORY + (string)global::g.kk.anoi() + "@pet_id" + (string)global::g.kk.yqa();
					cmd.Parameters.AddWithValue("@pet_id", _pet_id);
					table.Load(cmd.ExecuteReader());
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, modMain.MESSAGE_CAPTION_4, MessageBoxButtons.OK, MessageBoxIcon.Warning);
				return;
			}
			DataRow last = null;
			// The loop keeps overwriting, so the last row in sort order that is not the current
			// history wins. For example, with ids 5, 7, 9 and current 9, it picks 7.
			foreach (DataRow row in table.Select(null, (string)global::g.kk.ahbi()))
			{
				if (Conversions.ToInteger(row[(string)global::g.kk.ahax()]) != _history_id)
				{
					last = row;
				}
			}
			// With no earlier memo, nothing happens and no question is asked.
			if (last == null)
			{
				return;
			}
			// An empty memo gets the previous one directly, without the replace/insert question.
			if (Operators.CompareString(tbx_memo.Text, "", false) != 0)
			{
				using (DialogEkarteLastDo dialog = new DialogEkarteLastDo(DialogEkarteLastDo.DispMode.Memo))
				{
					if (dialog.ShowDialog(this) != DialogResult.OK)
					{
						return;
					}
					// Selecting all makes InsertText replace the whole memo; insert mode keeps the
					// caret and selection.
					if (dialog.IsOverwrite)
					{
						tbx_memo.Focus();
						tbx_memo.SelectAll();
					}
				}
			}
			InsertText(Conversions.ToString(last[(string)global::g.kk.afvl()]));
		}

		// The chosen medicine with its amount, unit and route goes into the memo.
		private void btn_medicine_add_Click(object sender, EventArgs e)
		{
			// Name and amount are separated by a space, as are the unit and the route. Trimming
			// removes the outer spaces left by empty pieces.
			string entry = tbx_medicine_name.Text.Trim() + " " + tbx_medicine_amount1.Text + cbbx_medicine_amount2.Text
				+ DialogEkarteSOAPAddEdit.CheckedCaption(pnl_medicine_amount_unit, tbx_medicine_unit_user) + " " + DialogEkarteSOAPAddEdit.CheckedCaption(pnl_admin_method, tbx_admin_user);
			InsertText(entry.Trim());
		}

		// What is pasted into the amount keeps only its digits and point.
		private void tbx_medicine_amount1_TextChanged(object sender, EventArgs e)
		{
			DialogEkarteSOAPAddEdit.KeepNumber(tbx_medicine_amount1);
		}

		private void medine_Amount1_KeyPress(object sender, KeyPressEventArgs e)
		{
			DialogEkarteSOAPAddEdit.NumberKeyPress(sender, e);
		}

		// The amount's fraction: digits, the slash and the point.
		private void cbbx_medicine_amount2_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Control keys such as backspace pass, so "1/2" or ".5" can be typed and other
			// characters are dropped.
			if (!char.IsControl(e.KeyChar) && !char.IsDigit(e.KeyChar) && e.KeyChar != '/' && e.KeyChar != '.')
			{
				e.Handled = true;
			}
		}

		// The unit of one's own is written in its box, open while its button is chosen.
		private void rbtn_unit_user_Click(object sender, EventArgs e)
		{
			tbx_medicine_unit_user.Focus();
		}

		private void rbtn_unit_user_CheckedChanged(object sender, EventArgs e)
		{
			tbx_medicine_unit_user.Enabled = rbtn_unit_user.Checked;
		}

		// The chosen medicine's page of the medicine database.
		private void btn_medicine_detail_Click(object sender, EventArgs e)
		{
			DataRow row = SelectedMedicine();
			// With no medicine chosen, or no code column, the page dialog still opens with an
			// empty code.
			string code = row != null && row.Table.Columns.Contains(modMain.MEDICINE_CODE) ? Conversions.ToString(row[modMain.MEDICINE_CODE]) : "";
			using (DialogEkarteMedicalDB_Web dialog = new DialogEkarteMedicalDB_Web(code))
			{
				dialog.ShowDialog(this);
			}
		}

		// Every medicine again: no search word, all kinds.
		private void btn_medicine_all_Click(object sender, EventArgs e)
		{
			tbx_medicine_search.Text = "";
			// The guard avoids setting index 0 on an empty list, which would throw.
			if (cbbx_medical_type.Items.Count > 0)
			{
				cbbx_medical_type.SelectedIndex = 0;
			}
			SetEfficacyTypeAll();
		}

		// The medicines whose entries hold the search word.
		private void tbx_search_TextChanged(object sender, EventArgs e)
		{
			// Each change of the search box reloads the list.
			_search_word = tbx_medicine_search.Text.Trim();
			SetMedicineList();
		}

		// The undo button puts the memo back as it was before the last insertion.
		private void btn_undo_Click(object sender, EventArgs e)
		{
			// With no active box, the memo box is restored.
			RestoreUndoText(_active_textbox ?? tbx_memo);
		}

		// The text goes in at the memo's caret; the text before it is kept for the undo button.
		private void InsertText(string text)
		{
			TextBox tbx = _active_textbox ?? tbx_memo;
			// Focusing first makes the insertion replace the box's own selection.
			tbx.Focus();
			// The undo state is taken before writing, so one undo returns to the text before this
			// insertion.
			_undo_text = tbx.Text;
			_undo_selection_start = tbx.SelectionStart;
			_undo_selection_length = tbx.SelectionLength;
			// The handler is detached for the write and reattached after, so the insertion itself
			// does not run it.
			tbx.TextChanged -= this.UndoText_TextChanged;
			tbx.SelectedText = text;
			tbx.TextChanged += this.UndoText_TextChanged;
		}

		// The medicine of the list's chosen row.
		private DataRow SelectedMedicine()
		{
			int row = c1fg_medicine_list.Row;
			// UserData that is not a DataRow also yields null.
			return row >= c1fg_medicine_list.Rows.Fixed && row < c1fg_medicine_list.Rows.Count ? c1fg_medicine_list.Rows[row].UserData as DataRow : null;
		}

		// The pet's prescription sets, read as the SOAP and treatment dialogs read them.
		private DataTable _dtPsSet;

		private void AddPsSet(int set_no)
		{
			// The sets load once per dialog on first use. A failed load leaves an empty table, so
			// later clicks insert nothing and do not retry.
			if (_dtPsSet == null)
			{
				_dtPsSet = new DataTable();
				try
				{
					string sql = (string)global::g.kk.ypv() + modMain.ob + (string)global::g.kk.ypw() + (string)global::g.kk.you() + modMain.i + (string)global::g.kk.ypx()
						+ (string)global::g.kk.ypy() + (string)global::g.kk.ypz() + "@pet_id" + (string)global::g.kk.yqa();
					using (SqlDataAdapter da = new SqlDataAdapter(sql, modMain.DBConnectionStr))
					{
						da.SelectCommand.Parameters.AddWithValue("@pet_id", _pet_id);
						da.Fill(_dtPsSet);
					}
				}
				catch (Exception ex)
				{
					MessageBox.Show(ex.Message, modMain.MESSAGE_CAPTION_4, MessageBoxButtons.OK, MessageBoxIcon.Warning);
				}
			}
			if (_dtPsSet.Rows.Count == 0)
			{
				return;
			}
			// Any of these columns missing from the table is skipped.
			string[] columns = { (string)global::g.kk.ahbq(), (string)global::g.kk.ahbr(), (string)global::g.kk.ahbs(), (string)global::g.kk.ahbt() };
			List<string> items = new List<string>();
			foreach (DataRow row in _dtPsSet.Select((string)global::g.kk.ypc() + Conversions.ToString(set_no)))
			{
				List<string> parts = new List<string>();
				foreach (string column in columns)
				{
					if (row.Table.Columns.Contains(column))
					{
						parts.Add(Conversions.ToString(row[column]).Trim());
					}
				}
				// Each row becomes one line. For example, the parts "X", "2", "錠", "" join to "X 2
				// 錠 " and trim to "X 2 錠".
				items.Add(string.Join(" ", parts.ToArray()).Trim());
			}
			if (items.Count > 0)
			{
				// All lines go in as one CRLF-joined insertion, so one undo removes the whole set.
				InsertText(string.Join("\r\n", items.ToArray()));
			}
		}

		// A new memo is added with OK, a memo kept before is edited; the memo takes the focus.
		private void DialogEkarteMemo_Shown(object sender, EventArgs e)
		{
			// Exactly one of OK and edit is visible.
			btn_ok.Visible = _data_row == null;
			btn_edit.Visible = _data_row != null;
			tbx_memo.Focus();
		}
	}
}
