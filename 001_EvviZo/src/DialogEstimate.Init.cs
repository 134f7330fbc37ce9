/*
 * Creates the estimate dialog's controls, adds the tab pages to TabControl1 and adds every other
 * control directly to the form.
 */
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic.CompilerServices;
using Peaks.Common64;
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Text;

namespace EvviZo
{
	partial class DialogEstimate
	{
		/// <summary>
		/// Layout stays suspended until the final ResumeLayout, so adding the controls does not
		/// trigger repeated relayouts.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.TabControl1 = new TabControl();
			this.TabPage1 = new TabPage();
			this.Panel1 = new Panel();
			this.c1fg_p1_est = new C1FlexGrid();
			this.c1tab_p1_est_history = new C1.Win.C1Command.C1DockingTab();
			this.C1DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1DockingTabPage3 = new C1.Win.C1Command.C1DockingTabPage();
			this.lbl_p1_title = new Label();
			this.TabPage2 = new TabPage();
			this.c1fg_p1_est_detail = new C1FlexGrid();
			this.pnl_p1_btns = new Panel();
			this.btn_close = new Button();
			this.btn_p3_cancel = new Button();
			this.pnl_p2_btns = new Panel();
			this.btn_cancel = new Button();
			this.btn_save = new Button();
			this.lbl_p2_title = new Label();
			this.Panel2 = new Panel();
			this.Label3 = new Label();
			this.Label11 = new Label();
			this.tbx_p2_search = new TextBox();
			this.Label7 = new Label();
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
			this.lbl_p2_est_total = new Label();
			this.Panel4 = new Panel();
			this.c1fg_p2_est_detail = new C1FlexGrid();
			this.pnl_discount = new Panel();
			this.Label57 = new Label();
			this.tbx_p2_est_discount = new TextBox();
			this.btn_p2_est_change_discount = new Button();
			this.Panel5 = new Panel();
			this.lbl_p2_subtotal = new Label();
			this.Label9 = new Label();
			this.Panel3 = new Panel();
			this.lbl_detaillist_count = new Label();
			this.Label13 = new Label();
			this.btn_del_select = new Button();
			this.btn_del_all = new Button();
			this.Label12 = new Label();
			this.GroupBox1 = new GroupBox();
			this.tbx_p2_est_no = new TextBox();
			this.Label4 = new Label();
			this.tbx_p2_est_notes = new TextBox();
			this.tbx_p2_est_expire_date = new TextBox();
			this.btn_p2_est_issue_date_calender = new Button();
			this.Label8 = new Label();
			this.Label10 = new Label();
			this.Label16 = new Label();
			this.Label19 = new Label();
			this.tbx_p2_est_title = new TextBox();
			this.Label22 = new Label();
			this.tbx_p2_est_issue_date = new TextBox();
			this.cbbx_p2_est_author = new ComboBox();
			this.dbtn_consult_category8 = new DropDownButton();
			this.dbtn_consult_category7 = new DropDownButton();
			this.dbtn_consult_category6 = new DropDownButton();
			this.dbtn_consult_category5 = new DropDownButton();
			this.dbtn_consult_category4 = new DropDownButton();
			this.dbtn_consult_category3 = new DropDownButton();
			this.dbtn_consult_category2 = new DropDownButton();
			this.dbtn_consult_category1 = new DropDownButton();
			this.btn_p1_tab1_dummy = new Button();
			this.btn_p1_tab2_dummy = new Button();
			this.btn_p1_tab4_dummy = new Button();
			this.btn_p1_search = new Button();
			this.tbx_p1_search_word = new TextBox();
			this.lbl_line = new Label();
			this.rbtn_p1_search_cond_title = new RadioButton();
			this.rbtn_p1_search_cond_est_no = new RadioButton();
			this.pnl_p1_search = new Panel();
			this.GroupBox2 = new GroupBox();
			this.Label1 = new Label();
			this.btn_p1_est_print = new Button();
			this.lbl_p1_info_edit_del_cap = new Label();
			this.Label2 = new Label();
			this.btn_p1_est_del = new Button();
			this.btn_p1_est_edit = new Button();
			this.btn_p1_add_paste = new Button();
			this.btn_p1_add_new = new Button();
			this.Label14 = new Label();
			this.Label15 = new Label();
			this.lbl_p1_info_edit_del = new Label();
			this.lbl_p1_info_new = new Label();
			this.btn_p2_refresh_est = new Button();
			this.lbl_p2_tax_cap = new Label();
			this.lbl_p2_tax = new Label();
			this.pnl_p2_est_tax = new Panel();
			this.btn_p2_today = new Button();
			this.pnl_DEBUG_ins_tax = new Panel();
			this.lbl_p2_ins_corp_name = new Label();
			this.Label5 = new Label();
			this.lbl_DEBUG_tax_round = new Label();
			this.lbl_DEBUG_tax_rate = new Label();
			this.rbtn_p2_use_ins = new RadioButton();
			this.rbtn_p2_not_use_ins = new RadioButton();
			this.lbl_DEBUG_tax_type = new Label();
			this.Label6 = new Label();
			this.lbl_DEBUG_ins_coverage_rate = new Label();
			this.lbl_p2_ins_info1 = new Label();
			this.cbx_p2_ins_op = new CheckBox();
			this.gbx_p2_ins = new GroupBox();
			this.lbl_p2_ins_limitdate = new Label();
			this.Label17 = new Label();
			this.lbl_p2_ins_no = new Label();
			this.Label18 = new Label();
			this.Label20 = new Label();
			this.Label21 = new Label();
			this.pnl_is_use_ins = new Panel();
			this.updown_p2_ins_inpatient_count = new NumericUpDown();
			this.pnl_p2_ins_setting = new Panel();
			this.lbl_p2_none_ins_msg = new Label();
			this.pnl_p2_ins_setting_inpatient_count = new Panel();
			this.rbtn_p2_ins_outpatient = new RadioButton();
			this.rbtn_p2_ins_inpatient = new RadioButton();
			this.pnl_p2_est_total = new Panel();
			this.pnl_p2_total = new Panel();
			this.lbl_p2_total = new Label();
			this.Label24 = new Label();
			this.pnl_p2_inspayment = new Panel();
			this.lbl_p2_inspayment = new Label();
			this.Label25 = new Label();
			this.lbl_p2_copayment = new Label();
			this.Label23 = new Label();
			this.lbl_p2_ins_info2 = new Label();
			this.lbl_p2_disclaimer_warn1 = new Label();
			this.lbl_p2_disclaimer_warn2 = new Label();
			this.c1supertooltip1 = new C1.Win.C1SuperTooltip.C1SuperTooltip();
			this.c1supertooltip5 = new C1.Win.C1SuperTooltip.C1SuperTooltip();
			this.c1supertooltip6 = new C1.Win.C1SuperTooltip.C1SuperTooltip();
			this.SuspendLayout();
			//
			// TabControl1
			//
			this.TabControl1.Location = new Point(12, 12);
			this.TabControl1.Name = "TabControl1";
			this.TabControl1.Size = new Size(420, 240);
			this.TabControl1.TabIndex = 0;
			this.Controls.Add(this.TabControl1);
			//
			// TabPage1
			//
			this.TabPage1.Name = "TabPage1";
			this.TabPage1.Text = "";
			this.TabControl1.Controls.Add(this.TabPage1);
			//
			// Panel1
			//
			this.Panel1.Location = new Point(440, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(200, 60);
			this.Panel1.TabIndex = 1;
			this.Controls.Add(this.Panel1);
			//
			// c1fg_p1_est
			//
			this.c1fg_p1_est.Location = new Point(12, 260);
			this.c1fg_p1_est.Name = "c1fg_p1_est";
			this.c1fg_p1_est.Size = new Size(420, 200);
			this.c1fg_p1_est.TabIndex = 2;
			this.Controls.Add(this.c1fg_p1_est);
			//
			// c1tab_p1_est_history
			//
			this.c1tab_p1_est_history.Location = new Point(12, 468);
			this.c1tab_p1_est_history.Name = "c1tab_p1_est_history";
			this.c1tab_p1_est_history.Size = new Size(420, 240);
			this.c1tab_p1_est_history.TabIndex = 3;
			this.Controls.Add(this.c1tab_p1_est_history);
			//
			// C1DockingTabPage1
			//
			this.C1DockingTabPage1.Name = "C1DockingTabPage1";
			this.C1DockingTabPage1.Text = "";
			this.TabControl1.Controls.Add(this.C1DockingTabPage1);
			//
			// C1DockingTabPage2
			//
			this.C1DockingTabPage2.Name = "C1DockingTabPage2";
			this.C1DockingTabPage2.Text = "";
			this.TabControl1.Controls.Add(this.C1DockingTabPage2);
			//
			// C1DockingTabPage3
			//
			this.C1DockingTabPage3.Name = "C1DockingTabPage3";
			this.C1DockingTabPage3.Text = "";
			this.TabControl1.Controls.Add(this.C1DockingTabPage3);
			//
			// lbl_p1_title
			//
			this.lbl_p1_title.Location = new Point(440, 468);
			this.lbl_p1_title.Name = "lbl_p1_title";
			this.lbl_p1_title.Size = new Size(120, 20);
			this.lbl_p1_title.TabIndex = 4;
			this.lbl_p1_title.Text = "見積一覧";
			this.lbl_p1_title.AutoSize = false;
			this.Controls.Add(this.lbl_p1_title);
			//
			// TabPage2
			//
			this.TabPage2.Name = "TabPage2";
			this.TabPage2.Text = "";
			this.TabControl1.Controls.Add(this.TabPage2);
			//
			// c1fg_p1_est_detail
			//
			this.c1fg_p1_est_detail.Location = new Point(12, 716);
			this.c1fg_p1_est_detail.Name = "c1fg_p1_est_detail";
			this.c1fg_p1_est_detail.Size = new Size(420, 200);
			this.c1fg_p1_est_detail.TabIndex = 5;
			this.Controls.Add(this.c1fg_p1_est_detail);
			//
			// pnl_p1_btns
			//
			this.pnl_p1_btns.Location = new Point(440, 716);
			this.pnl_p1_btns.Name = "pnl_p1_btns";
			this.pnl_p1_btns.Size = new Size(200, 60);
			this.pnl_p1_btns.TabIndex = 6;
			this.Controls.Add(this.pnl_p1_btns);
			//
			// btn_close
			//
			this.btn_close.Location = new Point(12, 924);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(90, 28);
			this.btn_close.TabIndex = 7;
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_close);
			//
			// btn_p3_cancel
			//
			this.btn_p3_cancel.Location = new Point(110, 924);
			this.btn_p3_cancel.Name = "btn_p3_cancel";
			this.btn_p3_cancel.Size = new Size(90, 28);
			this.btn_p3_cancel.TabIndex = 8;
			this.btn_p3_cancel.Text = "キャンセル";
			this.btn_p3_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p3_cancel);
			//
			// pnl_p2_btns
			//
			this.pnl_p2_btns.Location = new Point(208, 924);
			this.pnl_p2_btns.Name = "pnl_p2_btns";
			this.pnl_p2_btns.Size = new Size(200, 60);
			this.pnl_p2_btns.TabIndex = 9;
			this.Controls.Add(this.pnl_p2_btns);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(416, 924);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(90, 28);
			this.btn_cancel.TabIndex = 10;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cancel);
			//
			// btn_save
			//
			this.btn_save.Location = new Point(514, 924);
			this.btn_save.Name = "btn_save";
			this.btn_save.Size = new Size(90, 28);
			this.btn_save.TabIndex = 11;
			this.btn_save.Text = "保存";
			this.btn_save.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_save);
			//
			// lbl_p2_title
			//
			this.lbl_p2_title.Location = new Point(12, 992);
			this.lbl_p2_title.Name = "lbl_p2_title";
			this.lbl_p2_title.Size = new Size(120, 20);
			this.lbl_p2_title.TabIndex = 12;
			this.lbl_p2_title.Text = "見積書";
			this.lbl_p2_title.AutoSize = false;
			this.Controls.Add(this.lbl_p2_title);
			//
			// Panel2
			//
			this.Panel2.Location = new Point(140, 992);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new Size(200, 60);
			this.Panel2.TabIndex = 13;
			this.Controls.Add(this.Panel2);
			//
			// Label3
			//
			this.Label3.Location = new Point(348, 992);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 14;
			this.Label3.Text = "";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// Label11
			//
			this.Label11.Location = new Point(476, 992);
			this.Label11.Name = "Label11";
			this.Label11.Size = new Size(120, 20);
			this.Label11.TabIndex = 15;
			this.Label11.Text = "";
			this.Label11.AutoSize = false;
			this.Controls.Add(this.Label11);
			//
			// tbx_p2_search
			//
			this.tbx_p2_search.Location = new Point(12, 1060);
			this.tbx_p2_search.Name = "tbx_p2_search";
			this.tbx_p2_search.Size = new Size(120, 22);
			this.tbx_p2_search.TabIndex = 16;
			this.Controls.Add(this.tbx_p2_search);
			//
			// Label7
			//
			this.Label7.Location = new Point(140, 1060);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(120, 20);
			this.Label7.TabIndex = 17;
			this.Label7.Text = "";
			this.Label7.AutoSize = false;
			this.Controls.Add(this.Label7);
			//
			// btn_setspec
			//
			this.btn_setspec.Location = new Point(268, 1060);
			this.btn_setspec.Name = "btn_setspec";
			this.btn_setspec.Size = new Size(90, 28);
			this.btn_setspec.TabIndex = 18;
			this.btn_setspec.Text = "明細に反映";
			this.btn_setspec.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_setspec);
			//
			// pnl_contentslist
			//
			this.pnl_contentslist.Location = new Point(366, 1060);
			this.pnl_contentslist.Name = "pnl_contentslist";
			this.pnl_contentslist.Size = new Size(200, 60);
			this.pnl_contentslist.TabIndex = 19;
			this.Controls.Add(this.pnl_contentslist);
			//
			// c1fg_contents
			//
			this.c1fg_contents.Location = new Point(12, 1128);
			this.c1fg_contents.Name = "c1fg_contents";
			this.c1fg_contents.Size = new Size(420, 200);
			this.c1fg_contents.TabIndex = 20;
			this.Controls.Add(this.c1fg_contents);
			//
			// pnl_contents_disptype
			//
			this.pnl_contents_disptype.Location = new Point(440, 1128);
			this.pnl_contents_disptype.Name = "pnl_contents_disptype";
			this.pnl_contents_disptype.Size = new Size(200, 60);
			this.pnl_contents_disptype.TabIndex = 21;
			this.Controls.Add(this.pnl_contents_disptype);
			//
			// lbl_ryokin_disp_type
			//
			this.lbl_ryokin_disp_type.Location = new Point(12, 1336);
			this.lbl_ryokin_disp_type.Name = "lbl_ryokin_disp_type";
			this.lbl_ryokin_disp_type.Size = new Size(120, 20);
			this.lbl_ryokin_disp_type.TabIndex = 22;
			this.lbl_ryokin_disp_type.Text = "料金表示";
			this.lbl_ryokin_disp_type.AutoSize = false;
			this.Controls.Add(this.lbl_ryokin_disp_type);
			//
			// btn_ryokin_disp_type
			//
			this.btn_ryokin_disp_type.Location = new Point(140, 1336);
			this.btn_ryokin_disp_type.Name = "btn_ryokin_disp_type";
			this.btn_ryokin_disp_type.Size = new Size(90, 28);
			this.btn_ryokin_disp_type.TabIndex = 23;
			this.btn_ryokin_disp_type.Text = "料金表示";
			this.btn_ryokin_disp_type.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_ryokin_disp_type);
			//
			// rbtn_disp_both
			//
			this.rbtn_disp_both.Location = new Point(238, 1336);
			this.rbtn_disp_both.Name = "rbtn_disp_both";
			this.rbtn_disp_both.Size = new Size(150, 22);
			this.rbtn_disp_both.TabIndex = 24;
			this.rbtn_disp_both.Text = "両方";
			this.rbtn_disp_both.AutoSize = false;
			this.Controls.Add(this.rbtn_disp_both);
			//
			// rbtn_disp_supplement
			//
			this.rbtn_disp_supplement.Location = new Point(396, 1336);
			this.rbtn_disp_supplement.Name = "rbtn_disp_supplement";
			this.rbtn_disp_supplement.Size = new Size(150, 22);
			this.rbtn_disp_supplement.TabIndex = 25;
			this.rbtn_disp_supplement.Text = "補足";
			this.rbtn_disp_supplement.AutoSize = false;
			this.Controls.Add(this.rbtn_disp_supplement);
			//
			// rbtn_disp_normal
			//
			this.rbtn_disp_normal.Location = new Point(12, 1372);
			this.rbtn_disp_normal.Name = "rbtn_disp_normal";
			this.rbtn_disp_normal.Size = new Size(150, 22);
			this.rbtn_disp_normal.TabIndex = 26;
			this.rbtn_disp_normal.Text = "通常";
			this.rbtn_disp_normal.AutoSize = false;
			this.Controls.Add(this.rbtn_disp_normal);
			//
			// pnl_set_contents
			//
			this.pnl_set_contents.Location = new Point(170, 1372);
			this.pnl_set_contents.Name = "pnl_set_contents";
			this.pnl_set_contents.Size = new Size(200, 60);
			this.pnl_set_contents.TabIndex = 27;
			this.Controls.Add(this.pnl_set_contents);
			//
			// c1fg_specset
			//
			this.c1fg_specset.Location = new Point(12, 1440);
			this.c1fg_specset.Name = "c1fg_specset";
			this.c1fg_specset.Size = new Size(420, 200);
			this.c1fg_specset.TabIndex = 28;
			this.Controls.Add(this.c1fg_specset);
			//
			// lbl_p2_est_total
			//
			this.lbl_p2_est_total.Location = new Point(440, 1440);
			this.lbl_p2_est_total.Name = "lbl_p2_est_total";
			this.lbl_p2_est_total.Size = new Size(120, 20);
			this.lbl_p2_est_total.TabIndex = 29;
			this.lbl_p2_est_total.Text = "見積合計";
			this.lbl_p2_est_total.AutoSize = false;
			this.Controls.Add(this.lbl_p2_est_total);
			//
			// Panel4
			//
			this.Panel4.Location = new Point(12, 1648);
			this.Panel4.Name = "Panel4";
			this.Panel4.Size = new Size(200, 60);
			this.Panel4.TabIndex = 30;
			this.Controls.Add(this.Panel4);
			//
			// c1fg_p2_est_detail
			//
			this.c1fg_p2_est_detail.Location = new Point(220, 1648);
			this.c1fg_p2_est_detail.Name = "c1fg_p2_est_detail";
			this.c1fg_p2_est_detail.Size = new Size(420, 200);
			this.c1fg_p2_est_detail.TabIndex = 31;
			this.Controls.Add(this.c1fg_p2_est_detail);
			//
			// pnl_discount
			//
			this.pnl_discount.Location = new Point(12, 1856);
			this.pnl_discount.Name = "pnl_discount";
			this.pnl_discount.Size = new Size(200, 60);
			this.pnl_discount.TabIndex = 32;
			this.Controls.Add(this.pnl_discount);
			//
			// Label57
			//
			this.Label57.Location = new Point(220, 1856);
			this.Label57.Name = "Label57";
			this.Label57.Size = new Size(120, 20);
			this.Label57.TabIndex = 33;
			this.Label57.Text = "";
			this.Label57.AutoSize = false;
			this.Controls.Add(this.Label57);
			//
			// tbx_p2_est_discount
			//
			this.tbx_p2_est_discount.Location = new Point(348, 1856);
			this.tbx_p2_est_discount.Name = "tbx_p2_est_discount";
			this.tbx_p2_est_discount.Size = new Size(120, 22);
			this.tbx_p2_est_discount.TabIndex = 34;
			this.Controls.Add(this.tbx_p2_est_discount);
			//
			// btn_p2_est_change_discount
			//
			this.btn_p2_est_change_discount.Location = new Point(476, 1856);
			this.btn_p2_est_change_discount.Name = "btn_p2_est_change_discount";
			this.btn_p2_est_change_discount.Size = new Size(90, 28);
			this.btn_p2_est_change_discount.TabIndex = 35;
			this.btn_p2_est_change_discount.Text = "値引き変更";
			this.btn_p2_est_change_discount.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p2_est_change_discount);
			//
			// Panel5
			//
			this.Panel5.Location = new Point(12, 1924);
			this.Panel5.Name = "Panel5";
			this.Panel5.Size = new Size(200, 60);
			this.Panel5.TabIndex = 36;
			this.Controls.Add(this.Panel5);
			//
			// lbl_p2_subtotal
			//
			this.lbl_p2_subtotal.Location = new Point(220, 1924);
			this.lbl_p2_subtotal.Name = "lbl_p2_subtotal";
			this.lbl_p2_subtotal.Size = new Size(120, 20);
			this.lbl_p2_subtotal.TabIndex = 37;
			this.lbl_p2_subtotal.Text = "小計";
			this.lbl_p2_subtotal.AutoSize = false;
			this.Controls.Add(this.lbl_p2_subtotal);
			//
			// Label9
			//
			this.Label9.Location = new Point(348, 1924);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(120, 20);
			this.Label9.TabIndex = 38;
			this.Label9.Text = "";
			this.Label9.AutoSize = false;
			this.Controls.Add(this.Label9);
			//
			// Panel3
			//
			this.Panel3.Location = new Point(12, 1992);
			this.Panel3.Name = "Panel3";
			this.Panel3.Size = new Size(200, 60);
			this.Panel3.TabIndex = 39;
			this.Controls.Add(this.Panel3);
			//
			// lbl_detaillist_count
			//
			this.lbl_detaillist_count.Location = new Point(220, 1992);
			this.lbl_detaillist_count.Name = "lbl_detaillist_count";
			this.lbl_detaillist_count.Size = new Size(120, 20);
			this.lbl_detaillist_count.TabIndex = 40;
			this.lbl_detaillist_count.Text = "";
			this.lbl_detaillist_count.AutoSize = false;
			this.Controls.Add(this.lbl_detaillist_count);
			//
			// Label13
			//
			this.Label13.Location = new Point(348, 1992);
			this.Label13.Name = "Label13";
			this.Label13.Size = new Size(120, 20);
			this.Label13.TabIndex = 41;
			this.Label13.Text = "";
			this.Label13.AutoSize = false;
			this.Controls.Add(this.Label13);
			//
			// btn_del_select
			//
			this.btn_del_select.Location = new Point(476, 1992);
			this.btn_del_select.Name = "btn_del_select";
			this.btn_del_select.Size = new Size(90, 28);
			this.btn_del_select.TabIndex = 42;
			this.btn_del_select.Text = "選択削除";
			this.btn_del_select.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_del_select);
			//
			// btn_del_all
			//
			this.btn_del_all.Location = new Point(12, 2060);
			this.btn_del_all.Name = "btn_del_all";
			this.btn_del_all.Size = new Size(90, 28);
			this.btn_del_all.TabIndex = 43;
			this.btn_del_all.Text = "全削除";
			this.btn_del_all.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_del_all);
			//
			// Label12
			//
			this.Label12.Location = new Point(110, 2060);
			this.Label12.Name = "Label12";
			this.Label12.Size = new Size(120, 20);
			this.Label12.TabIndex = 44;
			this.Label12.Text = "";
			this.Label12.AutoSize = false;
			this.Controls.Add(this.Label12);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(238, 2060);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(200, 70);
			this.GroupBox1.TabIndex = 45;
			this.GroupBox1.Text = "";
			this.Controls.Add(this.GroupBox1);
			//
			// tbx_p2_est_no
			//
			this.tbx_p2_est_no.Location = new Point(446, 2060);
			this.tbx_p2_est_no.Name = "tbx_p2_est_no";
			this.tbx_p2_est_no.Size = new Size(120, 22);
			this.tbx_p2_est_no.TabIndex = 46;
			this.Controls.Add(this.tbx_p2_est_no);
			//
			// Label4
			//
			this.Label4.Location = new Point(12, 2138);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(120, 20);
			this.Label4.TabIndex = 47;
			this.Label4.Text = "";
			this.Label4.AutoSize = false;
			this.Controls.Add(this.Label4);
			//
			// tbx_p2_est_notes
			//
			this.tbx_p2_est_notes.Location = new Point(140, 2138);
			this.tbx_p2_est_notes.Name = "tbx_p2_est_notes";
			this.tbx_p2_est_notes.Size = new Size(120, 22);
			this.tbx_p2_est_notes.TabIndex = 48;
			this.Controls.Add(this.tbx_p2_est_notes);
			//
			// tbx_p2_est_expire_date
			//
			this.tbx_p2_est_expire_date.Location = new Point(268, 2138);
			this.tbx_p2_est_expire_date.Name = "tbx_p2_est_expire_date";
			this.tbx_p2_est_expire_date.Size = new Size(120, 22);
			this.tbx_p2_est_expire_date.TabIndex = 49;
			this.Controls.Add(this.tbx_p2_est_expire_date);
			//
			// btn_p2_est_issue_date_calender
			//
			this.btn_p2_est_issue_date_calender.Location = new Point(396, 2138);
			this.btn_p2_est_issue_date_calender.Name = "btn_p2_est_issue_date_calender";
			this.btn_p2_est_issue_date_calender.Size = new Size(90, 28);
			this.btn_p2_est_issue_date_calender.TabIndex = 50;
			this.btn_p2_est_issue_date_calender.Text = "カレンダー";
			this.btn_p2_est_issue_date_calender.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p2_est_issue_date_calender);
			//
			// Label8
			//
			this.Label8.Location = new Point(494, 2138);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(120, 20);
			this.Label8.TabIndex = 51;
			this.Label8.Text = "";
			this.Label8.AutoSize = false;
			this.Controls.Add(this.Label8);
			//
			// Label10
			//
			this.Label10.Location = new Point(12, 2174);
			this.Label10.Name = "Label10";
			this.Label10.Size = new Size(120, 20);
			this.Label10.TabIndex = 52;
			this.Label10.Text = "";
			this.Label10.AutoSize = false;
			this.Controls.Add(this.Label10);
			//
			// Label16
			//
			this.Label16.Location = new Point(140, 2174);
			this.Label16.Name = "Label16";
			this.Label16.Size = new Size(120, 20);
			this.Label16.TabIndex = 53;
			this.Label16.Text = "";
			this.Label16.AutoSize = false;
			this.Controls.Add(this.Label16);
			//
			// Label19
			//
			this.Label19.Location = new Point(268, 2174);
			this.Label19.Name = "Label19";
			this.Label19.Size = new Size(120, 20);
			this.Label19.TabIndex = 54;
			this.Label19.Text = "";
			this.Label19.AutoSize = false;
			this.Controls.Add(this.Label19);
			//
			// tbx_p2_est_title
			//
			this.tbx_p2_est_title.Location = new Point(396, 2174);
			this.tbx_p2_est_title.Name = "tbx_p2_est_title";
			this.tbx_p2_est_title.Size = new Size(120, 22);
			this.tbx_p2_est_title.TabIndex = 55;
			this.Controls.Add(this.tbx_p2_est_title);
			//
			// Label22
			//
			this.Label22.Location = new Point(524, 2174);
			this.Label22.Name = "Label22";
			this.Label22.Size = new Size(120, 20);
			this.Label22.TabIndex = 56;
			this.Label22.Text = "";
			this.Label22.AutoSize = false;
			this.Controls.Add(this.Label22);
			//
			// tbx_p2_est_issue_date
			//
			this.tbx_p2_est_issue_date.Location = new Point(12, 2204);
			this.tbx_p2_est_issue_date.Name = "tbx_p2_est_issue_date";
			this.tbx_p2_est_issue_date.Size = new Size(120, 22);
			this.tbx_p2_est_issue_date.TabIndex = 57;
			this.Controls.Add(this.tbx_p2_est_issue_date);
			//
			// cbbx_p2_est_author
			//
			this.cbbx_p2_est_author.Location = new Point(140, 2204);
			this.cbbx_p2_est_author.Name = "cbbx_p2_est_author";
			this.cbbx_p2_est_author.Size = new Size(140, 22);
			this.cbbx_p2_est_author.TabIndex = 58;
			this.Controls.Add(this.cbbx_p2_est_author);
			//
			// dbtn_consult_category8
			//
			this.dbtn_consult_category8.Location = new Point(288, 2204);
			this.dbtn_consult_category8.Name = "dbtn_consult_category8";
			this.dbtn_consult_category8.Size = new Size(90, 28);
			this.dbtn_consult_category8.TabIndex = 59;
			this.dbtn_consult_category8.Text = "";
			this.dbtn_consult_category8.UseVisualStyleBackColor = true;
			this.Controls.Add(this.dbtn_consult_category8);
			//
			// dbtn_consult_category7
			//
			this.dbtn_consult_category7.Location = new Point(386, 2204);
			this.dbtn_consult_category7.Name = "dbtn_consult_category7";
			this.dbtn_consult_category7.Size = new Size(90, 28);
			this.dbtn_consult_category7.TabIndex = 60;
			this.dbtn_consult_category7.Text = "";
			this.dbtn_consult_category7.UseVisualStyleBackColor = true;
			this.Controls.Add(this.dbtn_consult_category7);
			//
			// dbtn_consult_category6
			//
			this.dbtn_consult_category6.Location = new Point(484, 2204);
			this.dbtn_consult_category6.Name = "dbtn_consult_category6";
			this.dbtn_consult_category6.Size = new Size(90, 28);
			this.dbtn_consult_category6.TabIndex = 61;
			this.dbtn_consult_category6.Text = "";
			this.dbtn_consult_category6.UseVisualStyleBackColor = true;
			this.Controls.Add(this.dbtn_consult_category6);
			//
			// dbtn_consult_category5
			//
			this.dbtn_consult_category5.Location = new Point(12, 2240);
			this.dbtn_consult_category5.Name = "dbtn_consult_category5";
			this.dbtn_consult_category5.Size = new Size(90, 28);
			this.dbtn_consult_category5.TabIndex = 62;
			this.dbtn_consult_category5.Text = "";
			this.dbtn_consult_category5.UseVisualStyleBackColor = true;
			this.Controls.Add(this.dbtn_consult_category5);
			//
			// dbtn_consult_category4
			//
			this.dbtn_consult_category4.Location = new Point(110, 2240);
			this.dbtn_consult_category4.Name = "dbtn_consult_category4";
			this.dbtn_consult_category4.Size = new Size(90, 28);
			this.dbtn_consult_category4.TabIndex = 63;
			this.dbtn_consult_category4.Text = "";
			this.dbtn_consult_category4.UseVisualStyleBackColor = true;
			this.Controls.Add(this.dbtn_consult_category4);
			//
			// dbtn_consult_category3
			//
			this.dbtn_consult_category3.Location = new Point(208, 2240);
			this.dbtn_consult_category3.Name = "dbtn_consult_category3";
			this.dbtn_consult_category3.Size = new Size(90, 28);
			this.dbtn_consult_category3.TabIndex = 64;
			this.dbtn_consult_category3.Text = "";
			this.dbtn_consult_category3.UseVisualStyleBackColor = true;
			this.Controls.Add(this.dbtn_consult_category3);
			//
			// dbtn_consult_category2
			//
			this.dbtn_consult_category2.Location = new Point(306, 2240);
			this.dbtn_consult_category2.Name = "dbtn_consult_category2";
			this.dbtn_consult_category2.Size = new Size(90, 28);
			this.dbtn_consult_category2.TabIndex = 65;
			this.dbtn_consult_category2.Text = "";
			this.dbtn_consult_category2.UseVisualStyleBackColor = true;
			this.Controls.Add(this.dbtn_consult_category2);
			//
			// dbtn_consult_category1
			//
			this.dbtn_consult_category1.Location = new Point(404, 2240);
			this.dbtn_consult_category1.Name = "dbtn_consult_category1";
			this.dbtn_consult_category1.Size = new Size(90, 28);
			this.dbtn_consult_category1.TabIndex = 66;
			this.dbtn_consult_category1.Text = "";
			this.dbtn_consult_category1.UseVisualStyleBackColor = true;
			this.Controls.Add(this.dbtn_consult_category1);
			//
			// btn_p1_tab1_dummy
			//
			this.btn_p1_tab1_dummy.Location = new Point(502, 2240);
			this.btn_p1_tab1_dummy.Name = "btn_p1_tab1_dummy";
			this.btn_p1_tab1_dummy.Size = new Size(90, 28);
			this.btn_p1_tab1_dummy.TabIndex = 67;
			this.btn_p1_tab1_dummy.Text = "";
			this.btn_p1_tab1_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p1_tab1_dummy);
			//
			// btn_p1_tab2_dummy
			//
			this.btn_p1_tab2_dummy.Location = new Point(12, 2276);
			this.btn_p1_tab2_dummy.Name = "btn_p1_tab2_dummy";
			this.btn_p1_tab2_dummy.Size = new Size(90, 28);
			this.btn_p1_tab2_dummy.TabIndex = 68;
			this.btn_p1_tab2_dummy.Text = "";
			this.btn_p1_tab2_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p1_tab2_dummy);
			//
			// btn_p1_tab4_dummy
			//
			this.btn_p1_tab4_dummy.Location = new Point(110, 2276);
			this.btn_p1_tab4_dummy.Name = "btn_p1_tab4_dummy";
			this.btn_p1_tab4_dummy.Size = new Size(90, 28);
			this.btn_p1_tab4_dummy.TabIndex = 69;
			this.btn_p1_tab4_dummy.Text = "";
			this.btn_p1_tab4_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p1_tab4_dummy);
			//
			// btn_p1_search
			//
			this.btn_p1_search.Location = new Point(208, 2276);
			this.btn_p1_search.Name = "btn_p1_search";
			this.btn_p1_search.Size = new Size(90, 28);
			this.btn_p1_search.TabIndex = 70;
			this.btn_p1_search.Text = "検索";
			this.btn_p1_search.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p1_search);
			//
			// tbx_p1_search_word
			//
			this.tbx_p1_search_word.Location = new Point(306, 2276);
			this.tbx_p1_search_word.Name = "tbx_p1_search_word";
			this.tbx_p1_search_word.Size = new Size(120, 22);
			this.tbx_p1_search_word.TabIndex = 71;
			this.Controls.Add(this.tbx_p1_search_word);
			//
			// lbl_line
			//
			this.lbl_line.Location = new Point(434, 2276);
			this.lbl_line.Name = "lbl_line";
			this.lbl_line.Size = new Size(120, 20);
			this.lbl_line.TabIndex = 72;
			this.lbl_line.Text = "";
			this.lbl_line.AutoSize = false;
			this.Controls.Add(this.lbl_line);
			//
			// rbtn_p1_search_cond_title
			//
			this.rbtn_p1_search_cond_title.Location = new Point(12, 2312);
			this.rbtn_p1_search_cond_title.Name = "rbtn_p1_search_cond_title";
			this.rbtn_p1_search_cond_title.Size = new Size(150, 22);
			this.rbtn_p1_search_cond_title.TabIndex = 73;
			this.rbtn_p1_search_cond_title.Text = "検索条件";
			this.rbtn_p1_search_cond_title.AutoSize = false;
			this.Controls.Add(this.rbtn_p1_search_cond_title);
			//
			// rbtn_p1_search_cond_est_no
			//
			this.rbtn_p1_search_cond_est_no.Location = new Point(170, 2312);
			this.rbtn_p1_search_cond_est_no.Name = "rbtn_p1_search_cond_est_no";
			this.rbtn_p1_search_cond_est_no.Size = new Size(150, 22);
			this.rbtn_p1_search_cond_est_no.TabIndex = 74;
			this.rbtn_p1_search_cond_est_no.Text = "見積番号";
			this.rbtn_p1_search_cond_est_no.AutoSize = false;
			this.Controls.Add(this.rbtn_p1_search_cond_est_no);
			//
			// pnl_p1_search
			//
			this.pnl_p1_search.Location = new Point(328, 2312);
			this.pnl_p1_search.Name = "pnl_p1_search";
			this.pnl_p1_search.Size = new Size(200, 60);
			this.pnl_p1_search.TabIndex = 75;
			this.Controls.Add(this.pnl_p1_search);
			//
			// GroupBox2
			//
			this.GroupBox2.Location = new Point(12, 2380);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Size = new Size(200, 70);
			this.GroupBox2.TabIndex = 76;
			this.GroupBox2.Text = "";
			this.Controls.Add(this.GroupBox2);
			//
			// Label1
			//
			this.Label1.Location = new Point(220, 2380);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 77;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// btn_p1_est_print
			//
			this.btn_p1_est_print.Location = new Point(348, 2380);
			this.btn_p1_est_print.Name = "btn_p1_est_print";
			this.btn_p1_est_print.Size = new Size(90, 28);
			this.btn_p1_est_print.TabIndex = 78;
			this.btn_p1_est_print.Text = "印刷";
			this.btn_p1_est_print.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p1_est_print);
			//
			// lbl_p1_info_edit_del_cap
			//
			this.lbl_p1_info_edit_del_cap.Location = new Point(446, 2380);
			this.lbl_p1_info_edit_del_cap.Name = "lbl_p1_info_edit_del_cap";
			this.lbl_p1_info_edit_del_cap.Size = new Size(120, 20);
			this.lbl_p1_info_edit_del_cap.TabIndex = 79;
			this.lbl_p1_info_edit_del_cap.Text = "編集・削除";
			this.lbl_p1_info_edit_del_cap.AutoSize = false;
			this.Controls.Add(this.lbl_p1_info_edit_del_cap);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 2458);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 80;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// btn_p1_est_del
			//
			this.btn_p1_est_del.Location = new Point(140, 2458);
			this.btn_p1_est_del.Name = "btn_p1_est_del";
			this.btn_p1_est_del.Size = new Size(90, 28);
			this.btn_p1_est_del.TabIndex = 81;
			this.btn_p1_est_del.Text = "削除";
			this.btn_p1_est_del.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p1_est_del);
			//
			// btn_p1_est_edit
			//
			this.btn_p1_est_edit.Location = new Point(238, 2458);
			this.btn_p1_est_edit.Name = "btn_p1_est_edit";
			this.btn_p1_est_edit.Size = new Size(90, 28);
			this.btn_p1_est_edit.TabIndex = 82;
			this.btn_p1_est_edit.Text = "編集";
			this.btn_p1_est_edit.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p1_est_edit);
			//
			// btn_p1_add_paste
			//
			this.btn_p1_add_paste.Location = new Point(336, 2458);
			this.btn_p1_add_paste.Name = "btn_p1_add_paste";
			this.btn_p1_add_paste.Size = new Size(90, 28);
			this.btn_p1_add_paste.TabIndex = 83;
			this.btn_p1_add_paste.Text = "貼り付けて作成";
			this.btn_p1_add_paste.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p1_add_paste);
			//
			// btn_p1_add_new
			//
			this.btn_p1_add_new.Location = new Point(434, 2458);
			this.btn_p1_add_new.Name = "btn_p1_add_new";
			this.btn_p1_add_new.Size = new Size(90, 28);
			this.btn_p1_add_new.TabIndex = 84;
			this.btn_p1_add_new.Text = "新規作成";
			this.btn_p1_add_new.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p1_add_new);
			//
			// Label14
			//
			this.Label14.Location = new Point(532, 2458);
			this.Label14.Name = "Label14";
			this.Label14.Size = new Size(120, 20);
			this.Label14.TabIndex = 85;
			this.Label14.Text = "";
			this.Label14.AutoSize = false;
			this.Controls.Add(this.Label14);
			//
			// Label15
			//
			this.Label15.Location = new Point(12, 2494);
			this.Label15.Name = "Label15";
			this.Label15.Size = new Size(120, 20);
			this.Label15.TabIndex = 86;
			this.Label15.Text = "";
			this.Label15.AutoSize = false;
			this.Controls.Add(this.Label15);
			//
			// lbl_p1_info_edit_del
			//
			this.lbl_p1_info_edit_del.Location = new Point(140, 2494);
			this.lbl_p1_info_edit_del.Name = "lbl_p1_info_edit_del";
			this.lbl_p1_info_edit_del.Size = new Size(120, 20);
			this.lbl_p1_info_edit_del.TabIndex = 87;
			this.lbl_p1_info_edit_del.Text = "";
			this.lbl_p1_info_edit_del.AutoSize = false;
			this.Controls.Add(this.lbl_p1_info_edit_del);
			//
			// lbl_p1_info_new
			//
			this.lbl_p1_info_new.Location = new Point(268, 2494);
			this.lbl_p1_info_new.Name = "lbl_p1_info_new";
			this.lbl_p1_info_new.Size = new Size(120, 20);
			this.lbl_p1_info_new.TabIndex = 88;
			this.lbl_p1_info_new.Text = "新規作成";
			this.lbl_p1_info_new.AutoSize = false;
			this.Controls.Add(this.lbl_p1_info_new);
			//
			// btn_p2_refresh_est
			//
			this.btn_p2_refresh_est.Location = new Point(396, 2494);
			this.btn_p2_refresh_est.Name = "btn_p2_refresh_est";
			this.btn_p2_refresh_est.Size = new Size(90, 28);
			this.btn_p2_refresh_est.TabIndex = 89;
			this.btn_p2_refresh_est.Text = "再計算";
			this.btn_p2_refresh_est.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p2_refresh_est);
			//
			// lbl_p2_tax_cap
			//
			this.lbl_p2_tax_cap.Location = new Point(494, 2494);
			this.lbl_p2_tax_cap.Name = "lbl_p2_tax_cap";
			this.lbl_p2_tax_cap.Size = new Size(120, 20);
			this.lbl_p2_tax_cap.TabIndex = 90;
			this.lbl_p2_tax_cap.Text = "消費税";
			this.lbl_p2_tax_cap.AutoSize = false;
			this.Controls.Add(this.lbl_p2_tax_cap);
			//
			// lbl_p2_tax
			//
			this.lbl_p2_tax.Location = new Point(12, 2530);
			this.lbl_p2_tax.Name = "lbl_p2_tax";
			this.lbl_p2_tax.Size = new Size(120, 20);
			this.lbl_p2_tax.TabIndex = 91;
			this.lbl_p2_tax.Text = "";
			this.lbl_p2_tax.AutoSize = false;
			this.Controls.Add(this.lbl_p2_tax);
			//
			// pnl_p2_est_tax
			//
			this.pnl_p2_est_tax.Location = new Point(140, 2530);
			this.pnl_p2_est_tax.Name = "pnl_p2_est_tax";
			this.pnl_p2_est_tax.Size = new Size(200, 60);
			this.pnl_p2_est_tax.TabIndex = 92;
			this.Controls.Add(this.pnl_p2_est_tax);
			//
			// btn_p2_today
			//
			this.btn_p2_today.Location = new Point(348, 2530);
			this.btn_p2_today.Name = "btn_p2_today";
			this.btn_p2_today.Size = new Size(90, 28);
			this.btn_p2_today.TabIndex = 93;
			this.btn_p2_today.Text = "今日";
			this.btn_p2_today.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_p2_today);
			//
			// pnl_DEBUG_ins_tax
			//
			this.pnl_DEBUG_ins_tax.Location = new Point(446, 2530);
			this.pnl_DEBUG_ins_tax.Name = "pnl_DEBUG_ins_tax";
			this.pnl_DEBUG_ins_tax.Size = new Size(200, 60);
			this.pnl_DEBUG_ins_tax.TabIndex = 94;
			this.Controls.Add(this.pnl_DEBUG_ins_tax);
			//
			// lbl_p2_ins_corp_name
			//
			this.lbl_p2_ins_corp_name.Location = new Point(12, 2598);
			this.lbl_p2_ins_corp_name.Name = "lbl_p2_ins_corp_name";
			this.lbl_p2_ins_corp_name.Size = new Size(120, 20);
			this.lbl_p2_ins_corp_name.TabIndex = 95;
			this.lbl_p2_ins_corp_name.Text = "保険会社";
			this.lbl_p2_ins_corp_name.AutoSize = false;
			this.Controls.Add(this.lbl_p2_ins_corp_name);
			//
			// Label5
			//
			this.Label5.Location = new Point(140, 2598);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(120, 20);
			this.Label5.TabIndex = 96;
			this.Label5.Text = "";
			this.Label5.AutoSize = false;
			this.Controls.Add(this.Label5);
			//
			// lbl_DEBUG_tax_round
			//
			this.lbl_DEBUG_tax_round.Location = new Point(268, 2598);
			this.lbl_DEBUG_tax_round.Name = "lbl_DEBUG_tax_round";
			this.lbl_DEBUG_tax_round.Size = new Size(120, 20);
			this.lbl_DEBUG_tax_round.TabIndex = 97;
			this.lbl_DEBUG_tax_round.Text = "";
			this.lbl_DEBUG_tax_round.AutoSize = false;
			this.Controls.Add(this.lbl_DEBUG_tax_round);
			//
			// lbl_DEBUG_tax_rate
			//
			this.lbl_DEBUG_tax_rate.Location = new Point(396, 2598);
			this.lbl_DEBUG_tax_rate.Name = "lbl_DEBUG_tax_rate";
			this.lbl_DEBUG_tax_rate.Size = new Size(120, 20);
			this.lbl_DEBUG_tax_rate.TabIndex = 98;
			this.lbl_DEBUG_tax_rate.Text = "";
			this.lbl_DEBUG_tax_rate.AutoSize = false;
			this.Controls.Add(this.lbl_DEBUG_tax_rate);
			//
			// rbtn_p2_use_ins
			//
			this.rbtn_p2_use_ins.Location = new Point(12, 2626);
			this.rbtn_p2_use_ins.Name = "rbtn_p2_use_ins";
			this.rbtn_p2_use_ins.Size = new Size(150, 22);
			this.rbtn_p2_use_ins.TabIndex = 99;
			this.rbtn_p2_use_ins.Text = "保険を使う";
			this.rbtn_p2_use_ins.AutoSize = false;
			this.Controls.Add(this.rbtn_p2_use_ins);
			//
			// rbtn_p2_not_use_ins
			//
			this.rbtn_p2_not_use_ins.Location = new Point(170, 2626);
			this.rbtn_p2_not_use_ins.Name = "rbtn_p2_not_use_ins";
			this.rbtn_p2_not_use_ins.Size = new Size(150, 22);
			this.rbtn_p2_not_use_ins.TabIndex = 100;
			this.rbtn_p2_not_use_ins.Text = "保険を使わない";
			this.rbtn_p2_not_use_ins.AutoSize = false;
			this.Controls.Add(this.rbtn_p2_not_use_ins);
			//
			// lbl_DEBUG_tax_type
			//
			this.lbl_DEBUG_tax_type.Location = new Point(328, 2626);
			this.lbl_DEBUG_tax_type.Name = "lbl_DEBUG_tax_type";
			this.lbl_DEBUG_tax_type.Size = new Size(120, 20);
			this.lbl_DEBUG_tax_type.TabIndex = 101;
			this.lbl_DEBUG_tax_type.Text = "";
			this.lbl_DEBUG_tax_type.AutoSize = false;
			this.Controls.Add(this.lbl_DEBUG_tax_type);
			//
			// Label6
			//
			this.Label6.Location = new Point(456, 2626);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(120, 20);
			this.Label6.TabIndex = 102;
			this.Label6.Text = "";
			this.Label6.AutoSize = false;
			this.Controls.Add(this.Label6);
			//
			// lbl_DEBUG_ins_coverage_rate
			//
			this.lbl_DEBUG_ins_coverage_rate.Location = new Point(12, 2656);
			this.lbl_DEBUG_ins_coverage_rate.Name = "lbl_DEBUG_ins_coverage_rate";
			this.lbl_DEBUG_ins_coverage_rate.Size = new Size(120, 20);
			this.lbl_DEBUG_ins_coverage_rate.TabIndex = 103;
			this.lbl_DEBUG_ins_coverage_rate.Text = "";
			this.lbl_DEBUG_ins_coverage_rate.AutoSize = false;
			this.Controls.Add(this.lbl_DEBUG_ins_coverage_rate);
			//
			// lbl_p2_ins_info1
			//
			this.lbl_p2_ins_info1.Location = new Point(140, 2656);
			this.lbl_p2_ins_info1.Name = "lbl_p2_ins_info1";
			this.lbl_p2_ins_info1.Size = new Size(120, 20);
			this.lbl_p2_ins_info1.TabIndex = 104;
			this.lbl_p2_ins_info1.Text = "";
			this.lbl_p2_ins_info1.AutoSize = false;
			this.Controls.Add(this.lbl_p2_ins_info1);
			//
			// cbx_p2_ins_op
			//
			this.cbx_p2_ins_op.Location = new Point(268, 2656);
			this.cbx_p2_ins_op.Name = "cbx_p2_ins_op";
			this.cbx_p2_ins_op.Size = new Size(150, 22);
			this.cbx_p2_ins_op.TabIndex = 105;
			this.cbx_p2_ins_op.Text = "手術";
			this.cbx_p2_ins_op.AutoSize = false;
			this.Controls.Add(this.cbx_p2_ins_op);
			//
			// gbx_p2_ins
			//
			this.gbx_p2_ins.Location = new Point(426, 2656);
			this.gbx_p2_ins.Name = "gbx_p2_ins";
			this.gbx_p2_ins.Size = new Size(200, 70);
			this.gbx_p2_ins.TabIndex = 106;
			this.gbx_p2_ins.Text = "保険";
			this.Controls.Add(this.gbx_p2_ins);
			//
			// lbl_p2_ins_limitdate
			//
			this.lbl_p2_ins_limitdate.Location = new Point(12, 2734);
			this.lbl_p2_ins_limitdate.Name = "lbl_p2_ins_limitdate";
			this.lbl_p2_ins_limitdate.Size = new Size(120, 20);
			this.lbl_p2_ins_limitdate.TabIndex = 107;
			this.lbl_p2_ins_limitdate.Text = "有効期限";
			this.lbl_p2_ins_limitdate.AutoSize = false;
			this.Controls.Add(this.lbl_p2_ins_limitdate);
			//
			// Label17
			//
			this.Label17.Location = new Point(140, 2734);
			this.Label17.Name = "Label17";
			this.Label17.Size = new Size(120, 20);
			this.Label17.TabIndex = 108;
			this.Label17.Text = "";
			this.Label17.AutoSize = false;
			this.Controls.Add(this.Label17);
			//
			// lbl_p2_ins_no
			//
			this.lbl_p2_ins_no.Location = new Point(268, 2734);
			this.lbl_p2_ins_no.Name = "lbl_p2_ins_no";
			this.lbl_p2_ins_no.Size = new Size(120, 20);
			this.lbl_p2_ins_no.TabIndex = 109;
			this.lbl_p2_ins_no.Text = "証券番号";
			this.lbl_p2_ins_no.AutoSize = false;
			this.Controls.Add(this.lbl_p2_ins_no);
			//
			// Label18
			//
			this.Label18.Location = new Point(396, 2734);
			this.Label18.Name = "Label18";
			this.Label18.Size = new Size(120, 20);
			this.Label18.TabIndex = 110;
			this.Label18.Text = "";
			this.Label18.AutoSize = false;
			this.Controls.Add(this.Label18);
			//
			// Label20
			//
			this.Label20.Location = new Point(524, 2734);
			this.Label20.Name = "Label20";
			this.Label20.Size = new Size(120, 20);
			this.Label20.TabIndex = 111;
			this.Label20.Text = "";
			this.Label20.AutoSize = false;
			this.Controls.Add(this.Label20);
			//
			// Label21
			//
			this.Label21.Location = new Point(12, 2762);
			this.Label21.Name = "Label21";
			this.Label21.Size = new Size(120, 20);
			this.Label21.TabIndex = 112;
			this.Label21.Text = "";
			this.Label21.AutoSize = false;
			this.Controls.Add(this.Label21);
			//
			// pnl_is_use_ins
			//
			this.pnl_is_use_ins.Location = new Point(140, 2762);
			this.pnl_is_use_ins.Name = "pnl_is_use_ins";
			this.pnl_is_use_ins.Size = new Size(200, 60);
			this.pnl_is_use_ins.TabIndex = 113;
			this.Controls.Add(this.pnl_is_use_ins);
			//
			// updown_p2_ins_inpatient_count
			//
			this.updown_p2_ins_inpatient_count.Location = new Point(348, 2762);
			this.updown_p2_ins_inpatient_count.Name = "updown_p2_ins_inpatient_count";
			this.updown_p2_ins_inpatient_count.Size = new Size(80, 22);
			this.updown_p2_ins_inpatient_count.TabIndex = 114;
			this.Controls.Add(this.updown_p2_ins_inpatient_count);
			//
			// pnl_p2_ins_setting
			//
			this.pnl_p2_ins_setting.Location = new Point(436, 2762);
			this.pnl_p2_ins_setting.Name = "pnl_p2_ins_setting";
			this.pnl_p2_ins_setting.Size = new Size(200, 60);
			this.pnl_p2_ins_setting.TabIndex = 115;
			this.Controls.Add(this.pnl_p2_ins_setting);
			//
			// lbl_p2_none_ins_msg
			//
			this.lbl_p2_none_ins_msg.Location = new Point(12, 2830);
			this.lbl_p2_none_ins_msg.Name = "lbl_p2_none_ins_msg";
			this.lbl_p2_none_ins_msg.Size = new Size(120, 20);
			this.lbl_p2_none_ins_msg.TabIndex = 116;
			this.lbl_p2_none_ins_msg.Text = "保険の登録がありません";
			this.lbl_p2_none_ins_msg.AutoSize = false;
			this.Controls.Add(this.lbl_p2_none_ins_msg);
			//
			// pnl_p2_ins_setting_inpatient_count
			//
			this.pnl_p2_ins_setting_inpatient_count.Location = new Point(140, 2830);
			this.pnl_p2_ins_setting_inpatient_count.Name = "pnl_p2_ins_setting_inpatient_count";
			this.pnl_p2_ins_setting_inpatient_count.Size = new Size(200, 60);
			this.pnl_p2_ins_setting_inpatient_count.TabIndex = 117;
			this.Controls.Add(this.pnl_p2_ins_setting_inpatient_count);
			//
			// rbtn_p2_ins_outpatient
			//
			this.rbtn_p2_ins_outpatient.Location = new Point(348, 2830);
			this.rbtn_p2_ins_outpatient.Name = "rbtn_p2_ins_outpatient";
			this.rbtn_p2_ins_outpatient.Size = new Size(150, 22);
			this.rbtn_p2_ins_outpatient.TabIndex = 118;
			this.rbtn_p2_ins_outpatient.Text = "通院";
			this.rbtn_p2_ins_outpatient.AutoSize = false;
			this.Controls.Add(this.rbtn_p2_ins_outpatient);
			//
			// rbtn_p2_ins_inpatient
			//
			this.rbtn_p2_ins_inpatient.Location = new Point(506, 2830);
			this.rbtn_p2_ins_inpatient.Name = "rbtn_p2_ins_inpatient";
			this.rbtn_p2_ins_inpatient.Size = new Size(150, 22);
			this.rbtn_p2_ins_inpatient.TabIndex = 119;
			this.rbtn_p2_ins_inpatient.Text = "入院";
			this.rbtn_p2_ins_inpatient.AutoSize = false;
			this.Controls.Add(this.rbtn_p2_ins_inpatient);
			//
			// pnl_p2_est_total
			//
			this.pnl_p2_est_total.Location = new Point(12, 2898);
			this.pnl_p2_est_total.Name = "pnl_p2_est_total";
			this.pnl_p2_est_total.Size = new Size(200, 60);
			this.pnl_p2_est_total.TabIndex = 120;
			this.Controls.Add(this.pnl_p2_est_total);
			//
			// pnl_p2_total
			//
			this.pnl_p2_total.Location = new Point(220, 2898);
			this.pnl_p2_total.Name = "pnl_p2_total";
			this.pnl_p2_total.Size = new Size(200, 60);
			this.pnl_p2_total.TabIndex = 121;
			this.Controls.Add(this.pnl_p2_total);
			//
			// lbl_p2_total
			//
			this.lbl_p2_total.Location = new Point(428, 2898);
			this.lbl_p2_total.Name = "lbl_p2_total";
			this.lbl_p2_total.Size = new Size(120, 20);
			this.lbl_p2_total.TabIndex = 122;
			this.lbl_p2_total.Text = "合計";
			this.lbl_p2_total.AutoSize = false;
			this.Controls.Add(this.lbl_p2_total);
			//
			// Label24
			//
			this.Label24.Location = new Point(12, 2966);
			this.Label24.Name = "Label24";
			this.Label24.Size = new Size(120, 20);
			this.Label24.TabIndex = 123;
			this.Label24.Text = "";
			this.Label24.AutoSize = false;
			this.Controls.Add(this.Label24);
			//
			// pnl_p2_inspayment
			//
			this.pnl_p2_inspayment.Location = new Point(140, 2966);
			this.pnl_p2_inspayment.Name = "pnl_p2_inspayment";
			this.pnl_p2_inspayment.Size = new Size(200, 60);
			this.pnl_p2_inspayment.TabIndex = 124;
			this.Controls.Add(this.pnl_p2_inspayment);
			//
			// lbl_p2_inspayment
			//
			this.lbl_p2_inspayment.Location = new Point(348, 2966);
			this.lbl_p2_inspayment.Name = "lbl_p2_inspayment";
			this.lbl_p2_inspayment.Size = new Size(120, 20);
			this.lbl_p2_inspayment.TabIndex = 125;
			this.lbl_p2_inspayment.Text = "保険支払額";
			this.lbl_p2_inspayment.AutoSize = false;
			this.Controls.Add(this.lbl_p2_inspayment);
			//
			// Label25
			//
			this.Label25.Location = new Point(476, 2966);
			this.Label25.Name = "Label25";
			this.Label25.Size = new Size(120, 20);
			this.Label25.TabIndex = 126;
			this.Label25.Text = "";
			this.Label25.AutoSize = false;
			this.Controls.Add(this.Label25);
			//
			// lbl_p2_copayment
			//
			this.lbl_p2_copayment.Location = new Point(12, 3034);
			this.lbl_p2_copayment.Name = "lbl_p2_copayment";
			this.lbl_p2_copayment.Size = new Size(120, 20);
			this.lbl_p2_copayment.TabIndex = 127;
			this.lbl_p2_copayment.Text = "自己負担額";
			this.lbl_p2_copayment.AutoSize = false;
			this.Controls.Add(this.lbl_p2_copayment);
			//
			// Label23
			//
			this.Label23.Location = new Point(140, 3034);
			this.Label23.Name = "Label23";
			this.Label23.Size = new Size(120, 20);
			this.Label23.TabIndex = 128;
			this.Label23.Text = "";
			this.Label23.AutoSize = false;
			this.Controls.Add(this.Label23);
			//
			// lbl_p2_ins_info2
			//
			this.lbl_p2_ins_info2.Location = new Point(268, 3034);
			this.lbl_p2_ins_info2.Name = "lbl_p2_ins_info2";
			this.lbl_p2_ins_info2.Size = new Size(120, 20);
			this.lbl_p2_ins_info2.TabIndex = 129;
			this.lbl_p2_ins_info2.Text = "";
			this.lbl_p2_ins_info2.AutoSize = false;
			this.Controls.Add(this.lbl_p2_ins_info2);
			//
			// lbl_p2_disclaimer_warn1
			//
			this.lbl_p2_disclaimer_warn1.Location = new Point(396, 3034);
			this.lbl_p2_disclaimer_warn1.Name = "lbl_p2_disclaimer_warn1";
			this.lbl_p2_disclaimer_warn1.Size = new Size(120, 20);
			this.lbl_p2_disclaimer_warn1.TabIndex = 130;
			this.lbl_p2_disclaimer_warn1.Text = "見積金額は目安です。";
			this.lbl_p2_disclaimer_warn1.AutoSize = false;
			this.Controls.Add(this.lbl_p2_disclaimer_warn1);
			//
			// lbl_p2_disclaimer_warn2
			//
			this.lbl_p2_disclaimer_warn2.Location = new Point(524, 3034);
			this.lbl_p2_disclaimer_warn2.Name = "lbl_p2_disclaimer_warn2";
			this.lbl_p2_disclaimer_warn2.Size = new Size(120, 20);
			this.lbl_p2_disclaimer_warn2.TabIndex = 131;
			this.lbl_p2_disclaimer_warn2.Text = "実際の金額とは異なる場合があります。";
			this.lbl_p2_disclaimer_warn2.AutoSize = false;
			this.Controls.Add(this.lbl_p2_disclaimer_warn2);
			//
			// DialogEstimate
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(668, 3066);
			this.Name = "DialogEstimate";
			this.ResumeLayout(false);
		}
	}
}
