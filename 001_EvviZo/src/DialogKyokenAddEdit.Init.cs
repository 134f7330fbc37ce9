/*
 * Builds the rabies record dialog and handles its input. One constructor opens it for a new record
 * on a consult day (editMode 0); the other opens a saved row for editing (editMode 1). Both go
 * through Init, which makes the tables, builds the controls and hooks Load, where combo items are
 * fetched and only the matching add or edit button is shown. Ticking postpone swaps the injection
 * panel for the postponement fields. The range and number of those fields can follow the fiscal
 * year end and the tag number instead. Add and edit both set RecordSaved, each with its own flag,
 * and close.
 */
using System.Collections.Generic;
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogKyokenAddEdit
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.LabelEx3 = new LabelEx();
			this.lbl_rabies_date = new Label();
			this.LabelEx2 = new LabelEx();
			this.btn_add = new Button();
			this.btn_cancel = new Button();
			this.lbl_kyoken_date_last = new LabelEx();
			this.lbl_kyoken_area_last = new LabelEx();
			this.Panel1 = new Panel();
			this.LabelEx7 = new LabelEx();
			this.lbl_kyoken_no_secondlast = new LabelEx();
			this.LabelEx1 = new LabelEx();
			this.lbl_kyoken_no_last = new LabelEx();
			this.lbl_kyoken_date_secondlast = new LabelEx();
			this.lbl_kyoken_area_secondlast = new LabelEx();
			this.Label2 = new Label();
			this.Label1 = new Label();
			this.Label3 = new Label();
			this.LabelEx8 = new LabelEx();
			this.tbx_injection_no = new TextBox();
			this.cbx_new = new CheckBox();
			this.cbx_deputy = new CheckBox();
			this.cbbx_area = new ComboBox();
			this.btn_edit = new Button();
			this.lbl_consulte_date = new Label();
			this.btn_set_consult_date = new Button();
			this.pnl_kyoken_pet_info = new Panel();
			this.tbx_kyoken_features = new TextBox();
			this.Label5 = new Label();
			this.tbx_kyoken_reg_date = new TextBox();
			this.btn_kyoken_calendar = new Button();
			this.tbx_kyoken_no = new TextBox();
			this.Label43 = new Label();
			this.Label42 = new Label();
			this.GroupBox1 = new GroupBox();
			this.Panel6 = new Panel();
			this.lbl_warn_kyoken_no = new Label();
			this.lbl_DEBUG = new Label();
			this.Panel2 = new Panel();
			this.Label9 = new Label();
			this.pnl_postpone_info = new Panel();
			this.Label7 = new Label();
			this.Label6 = new Label();
			this.cbbx_postpone_reason = new ComboBox();
			this.tbx_postpone_range = new TextBox();
			this.cbx_postpone = new CheckBox();
			this.Label4 = new Label();
			this.pnl_kyoken_info = new Panel();
			this.cbx_postpone_fiscal_year = new CheckBox();
			this.Label8 = new Label();
			this.tbx_postpone_regist_no = new TextBox();
			this.Label10 = new Label();
			this.CheckBox1 = new CheckBox();
			this.ComboBox1 = new ComboBox();
			this.cbx_postpone_kyoken_no = new CheckBox();
			this.Label11 = new Label();
			this.cbbx_product_name = new ComboBox();
			this.Label12 = new Label();
			this.Label13 = new Label();
			this.cbbx_manufacturer = new ComboBox();
			this.tbx_lot_no = new TextBox();
			this.Label14 = new Label();
			this.Label15 = new Label();
			this.updown_immune_period = new NumericUpDown();
			this.btn_product_name_default = new Button();
			this.btn_manufacturer_default = new Button();
			this.Label17 = new Label();
			this.Label16 = new Label();
			this.Panel1.SuspendLayout();
			this.pnl_kyoken_pet_info.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			this.Panel6.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.pnl_postpone_info.SuspendLayout();
			this.pnl_kyoken_info.SuspendLayout();
			this.SuspendLayout();
			//
			// LabelEx3
			//
			this.LabelEx3.Location = new System.Drawing.Point(12, 12);
			this.LabelEx3.Name = "LabelEx3";
			this.LabelEx3.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_rabies_date
			//
			this.lbl_rabies_date.Location = new System.Drawing.Point(118, 12);
			this.lbl_rabies_date.Name = "lbl_rabies_date";
			this.lbl_rabies_date.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx2
			//
			this.LabelEx2.Location = new System.Drawing.Point(224, 12);
			this.LabelEx2.Name = "LabelEx2";
			this.LabelEx2.Size = new System.Drawing.Size(100, 20);
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(330, 12);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 3;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(424, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 4;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// lbl_kyoken_date_last
			//
			this.lbl_kyoken_date_last.Location = new System.Drawing.Point(518, 12);
			this.lbl_kyoken_date_last.Name = "lbl_kyoken_date_last";
			this.lbl_kyoken_date_last.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_kyoken_area_last
			//
			this.lbl_kyoken_area_last.Location = new System.Drawing.Point(624, 12);
			this.lbl_kyoken_area_last.Name = "lbl_kyoken_area_last";
			this.lbl_kyoken_area_last.Size = new System.Drawing.Size(100, 20);
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 46);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// LabelEx7
			//
			this.LabelEx7.Location = new System.Drawing.Point(218, 46);
			this.LabelEx7.Name = "LabelEx7";
			this.LabelEx7.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_kyoken_no_secondlast
			//
			this.lbl_kyoken_no_secondlast.Location = new System.Drawing.Point(324, 46);
			this.lbl_kyoken_no_secondlast.Name = "lbl_kyoken_no_secondlast";
			this.lbl_kyoken_no_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx1
			//
			this.LabelEx1.Location = new System.Drawing.Point(430, 46);
			this.LabelEx1.Name = "LabelEx1";
			this.LabelEx1.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_kyoken_no_last
			//
			this.lbl_kyoken_no_last.Location = new System.Drawing.Point(536, 46);
			this.lbl_kyoken_no_last.Name = "lbl_kyoken_no_last";
			this.lbl_kyoken_no_last.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_kyoken_date_secondlast
			//
			this.lbl_kyoken_date_secondlast.Location = new System.Drawing.Point(642, 46);
			this.lbl_kyoken_date_secondlast.Name = "lbl_kyoken_date_secondlast";
			this.lbl_kyoken_date_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_kyoken_area_secondlast
			//
			this.lbl_kyoken_area_secondlast.Location = new System.Drawing.Point(12, 172);
			this.lbl_kyoken_area_secondlast.Name = "lbl_kyoken_area_secondlast";
			this.lbl_kyoken_area_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(118, 172);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(224, 172);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(330, 172);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx8
			//
			this.LabelEx8.Location = new System.Drawing.Point(436, 172);
			this.LabelEx8.Name = "LabelEx8";
			this.LabelEx8.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_injection_no
			//
			this.tbx_injection_no.Location = new System.Drawing.Point(542, 172);
			this.tbx_injection_no.Name = "tbx_injection_no";
			this.tbx_injection_no.Size = new System.Drawing.Size(160, 23);
			this.tbx_injection_no.TabIndex = 18;
			//
			// cbx_new
			//
			this.cbx_new.Location = new System.Drawing.Point(12, 201);
			this.cbx_new.Name = "cbx_new";
			this.cbx_new.Size = new System.Drawing.Size(120, 20);
			this.cbx_new.TabIndex = 19;
			this.cbx_new.UseVisualStyleBackColor = true;
			//
			// cbx_deputy
			//
			this.cbx_deputy.Location = new System.Drawing.Point(138, 201);
			this.cbx_deputy.Name = "cbx_deputy";
			this.cbx_deputy.Size = new System.Drawing.Size(120, 20);
			this.cbx_deputy.TabIndex = 20;
			this.cbx_deputy.UseVisualStyleBackColor = true;
			//
			// cbbx_area
			//
			this.cbbx_area.Location = new System.Drawing.Point(264, 201);
			this.cbbx_area.Name = "cbbx_area";
			this.cbbx_area.Size = new System.Drawing.Size(160, 23);
			this.cbbx_area.TabIndex = 21;
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(430, 201);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 22;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// lbl_consulte_date
			//
			this.lbl_consulte_date.Location = new System.Drawing.Point(524, 201);
			this.lbl_consulte_date.Name = "lbl_consulte_date";
			this.lbl_consulte_date.Size = new System.Drawing.Size(100, 20);
			//
			// btn_set_consult_date
			//
			this.btn_set_consult_date.Location = new System.Drawing.Point(630, 201);
			this.btn_set_consult_date.Name = "btn_set_consult_date";
			this.btn_set_consult_date.Size = new System.Drawing.Size(88, 28);
			this.btn_set_consult_date.TabIndex = 24;
			this.btn_set_consult_date.Text = "設定";
			this.btn_set_consult_date.UseVisualStyleBackColor = true;
			//
			// pnl_kyoken_pet_info
			//
			this.pnl_kyoken_pet_info.Location = new System.Drawing.Point(12, 235);
			this.pnl_kyoken_pet_info.Name = "pnl_kyoken_pet_info";
			this.pnl_kyoken_pet_info.Size = new System.Drawing.Size(200, 120);
			//
			// tbx_kyoken_features
			//
			this.tbx_kyoken_features.Location = new System.Drawing.Point(218, 235);
			this.tbx_kyoken_features.Name = "tbx_kyoken_features";
			this.tbx_kyoken_features.Size = new System.Drawing.Size(160, 23);
			this.tbx_kyoken_features.TabIndex = 26;
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(384, 235);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_kyoken_reg_date
			//
			this.tbx_kyoken_reg_date.Location = new System.Drawing.Point(490, 235);
			this.tbx_kyoken_reg_date.Name = "tbx_kyoken_reg_date";
			this.tbx_kyoken_reg_date.Size = new System.Drawing.Size(160, 23);
			this.tbx_kyoken_reg_date.TabIndex = 28;
			//
			// btn_kyoken_calendar
			//
			this.btn_kyoken_calendar.Location = new System.Drawing.Point(656, 235);
			this.btn_kyoken_calendar.Name = "btn_kyoken_calendar";
			this.btn_kyoken_calendar.Size = new System.Drawing.Size(88, 28);
			this.btn_kyoken_calendar.TabIndex = 29;
			this.btn_kyoken_calendar.UseVisualStyleBackColor = true;
			//
			// tbx_kyoken_no
			//
			this.tbx_kyoken_no.Location = new System.Drawing.Point(12, 361);
			this.tbx_kyoken_no.Name = "tbx_kyoken_no";
			this.tbx_kyoken_no.Size = new System.Drawing.Size(160, 23);
			this.tbx_kyoken_no.TabIndex = 30;
			//
			// Label43
			//
			this.Label43.Location = new System.Drawing.Point(178, 361);
			this.Label43.Name = "Label43";
			this.Label43.Size = new System.Drawing.Size(100, 20);
			//
			// Label42
			//
			this.Label42.Location = new System.Drawing.Point(284, 361);
			this.Label42.Name = "Label42";
			this.Label42.Size = new System.Drawing.Size(100, 20);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(390, 361);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(200, 120);
			this.GroupBox1.TabStop = false;
			//
			// Panel6
			//
			this.Panel6.Location = new System.Drawing.Point(596, 361);
			this.Panel6.Name = "Panel6";
			this.Panel6.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_warn_kyoken_no
			//
			this.lbl_warn_kyoken_no.Location = new System.Drawing.Point(12, 487);
			this.lbl_warn_kyoken_no.Name = "lbl_warn_kyoken_no";
			this.lbl_warn_kyoken_no.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_DEBUG
			//
			this.lbl_DEBUG.Location = new System.Drawing.Point(118, 487);
			this.lbl_DEBUG.Name = "lbl_DEBUG";
			this.lbl_DEBUG.Size = new System.Drawing.Size(100, 20);
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(224, 487);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(430, 487);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_postpone_info
			//
			this.pnl_postpone_info.Location = new System.Drawing.Point(536, 487);
			this.pnl_postpone_info.Name = "pnl_postpone_info";
			this.pnl_postpone_info.Size = new System.Drawing.Size(200, 120);
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(12, 613);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(118, 613);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_postpone_reason
			//
			this.cbbx_postpone_reason.Location = new System.Drawing.Point(224, 613);
			this.cbbx_postpone_reason.Name = "cbbx_postpone_reason";
			this.cbbx_postpone_reason.Size = new System.Drawing.Size(160, 23);
			this.cbbx_postpone_reason.TabIndex = 42;
			//
			// tbx_postpone_range
			//
			this.tbx_postpone_range.Location = new System.Drawing.Point(390, 613);
			this.tbx_postpone_range.Name = "tbx_postpone_range";
			this.tbx_postpone_range.Size = new System.Drawing.Size(160, 23);
			this.tbx_postpone_range.TabIndex = 43;
			//
			// cbx_postpone
			//
			this.cbx_postpone.Location = new System.Drawing.Point(556, 613);
			this.cbx_postpone.Name = "cbx_postpone";
			this.cbx_postpone.Size = new System.Drawing.Size(120, 20);
			this.cbx_postpone.TabIndex = 44;
			this.cbx_postpone.UseVisualStyleBackColor = true;
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(682, 613);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_kyoken_info
			//
			this.pnl_kyoken_info.Location = new System.Drawing.Point(12, 642);
			this.pnl_kyoken_info.Name = "pnl_kyoken_info";
			this.pnl_kyoken_info.Size = new System.Drawing.Size(200, 120);
			//
			// cbx_postpone_fiscal_year
			//
			this.cbx_postpone_fiscal_year.Location = new System.Drawing.Point(218, 642);
			this.cbx_postpone_fiscal_year.Name = "cbx_postpone_fiscal_year";
			this.cbx_postpone_fiscal_year.Size = new System.Drawing.Size(120, 20);
			this.cbx_postpone_fiscal_year.TabIndex = 47;
			this.cbx_postpone_fiscal_year.UseVisualStyleBackColor = true;
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(344, 642);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_postpone_regist_no
			//
			this.tbx_postpone_regist_no.Location = new System.Drawing.Point(450, 642);
			this.tbx_postpone_regist_no.Name = "tbx_postpone_regist_no";
			this.tbx_postpone_regist_no.Size = new System.Drawing.Size(160, 23);
			this.tbx_postpone_regist_no.TabIndex = 49;
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(616, 642);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			//
			// CheckBox1
			//
			this.CheckBox1.Location = new System.Drawing.Point(12, 768);
			this.CheckBox1.Name = "CheckBox1";
			this.CheckBox1.Size = new System.Drawing.Size(120, 20);
			this.CheckBox1.TabIndex = 51;
			this.CheckBox1.UseVisualStyleBackColor = true;
			//
			// ComboBox1
			//
			this.ComboBox1.Location = new System.Drawing.Point(138, 768);
			this.ComboBox1.Name = "ComboBox1";
			this.ComboBox1.Size = new System.Drawing.Size(160, 23);
			this.ComboBox1.TabIndex = 52;
			//
			// cbx_postpone_kyoken_no
			//
			this.cbx_postpone_kyoken_no.Location = new System.Drawing.Point(304, 768);
			this.cbx_postpone_kyoken_no.Name = "cbx_postpone_kyoken_no";
			this.cbx_postpone_kyoken_no.Size = new System.Drawing.Size(120, 20);
			this.cbx_postpone_kyoken_no.TabIndex = 53;
			this.cbx_postpone_kyoken_no.UseVisualStyleBackColor = true;
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(430, 768);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_product_name
			//
			this.cbbx_product_name.Location = new System.Drawing.Point(536, 768);
			this.cbbx_product_name.Name = "cbbx_product_name";
			this.cbbx_product_name.Size = new System.Drawing.Size(160, 23);
			this.cbbx_product_name.TabIndex = 55;
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(12, 797);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(100, 20);
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(118, 797);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_manufacturer
			//
			this.cbbx_manufacturer.Location = new System.Drawing.Point(224, 797);
			this.cbbx_manufacturer.Name = "cbbx_manufacturer";
			this.cbbx_manufacturer.Size = new System.Drawing.Size(160, 23);
			this.cbbx_manufacturer.TabIndex = 58;
			//
			// tbx_lot_no
			//
			this.tbx_lot_no.Location = new System.Drawing.Point(390, 797);
			this.tbx_lot_no.Name = "tbx_lot_no";
			this.tbx_lot_no.Size = new System.Drawing.Size(160, 23);
			this.tbx_lot_no.TabIndex = 59;
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(556, 797);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(662, 797);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// updown_immune_period
			//
			this.updown_immune_period.Location = new System.Drawing.Point(12, 826);
			this.updown_immune_period.Name = "updown_immune_period";
			this.updown_immune_period.Size = new System.Drawing.Size(80, 23);
			this.updown_immune_period.TabIndex = 62;
			//
			// btn_product_name_default
			//
			this.btn_product_name_default.Location = new System.Drawing.Point(98, 826);
			this.btn_product_name_default.Name = "btn_product_name_default";
			this.btn_product_name_default.Size = new System.Drawing.Size(88, 28);
			this.btn_product_name_default.TabIndex = 63;
			this.btn_product_name_default.UseVisualStyleBackColor = true;
			//
			// btn_manufacturer_default
			//
			this.btn_manufacturer_default.Location = new System.Drawing.Point(192, 826);
			this.btn_manufacturer_default.Name = "btn_manufacturer_default";
			this.btn_manufacturer_default.Size = new System.Drawing.Size(88, 28);
			this.btn_manufacturer_default.TabIndex = 64;
			this.btn_manufacturer_default.UseVisualStyleBackColor = true;
			//
			// Label17
			//
			this.Label17.Location = new System.Drawing.Point(286, 826);
			this.Label17.Name = "Label17";
			this.Label17.Size = new System.Drawing.Size(100, 20);
			//
			// Label16
			//
			this.Label16.Location = new System.Drawing.Point(392, 826);
			this.Label16.Name = "Label16";
			this.Label16.Size = new System.Drawing.Size(100, 20);
			//
			// DialogKyokenAddEdit
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 866);
			this.Controls.Add(this.Label16);
			this.Controls.Add(this.Label17);
			this.Controls.Add(this.btn_manufacturer_default);
			this.Controls.Add(this.btn_product_name_default);
			this.Controls.Add(this.updown_immune_period);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.tbx_lot_no);
			this.Controls.Add(this.cbbx_manufacturer);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.cbbx_product_name);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.cbx_postpone_kyoken_no);
			this.Controls.Add(this.ComboBox1);
			this.Controls.Add(this.CheckBox1);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.tbx_postpone_regist_no);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.cbx_postpone_fiscal_year);
			this.Controls.Add(this.pnl_kyoken_info);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.cbx_postpone);
			this.Controls.Add(this.tbx_postpone_range);
			this.Controls.Add(this.cbbx_postpone_reason);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.pnl_postpone_info);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.lbl_DEBUG);
			this.Controls.Add(this.lbl_warn_kyoken_no);
			this.Controls.Add(this.Panel6);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.Label42);
			this.Controls.Add(this.Label43);
			this.Controls.Add(this.tbx_kyoken_no);
			this.Controls.Add(this.btn_kyoken_calendar);
			this.Controls.Add(this.tbx_kyoken_reg_date);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.tbx_kyoken_features);
			this.Controls.Add(this.pnl_kyoken_pet_info);
			this.Controls.Add(this.btn_set_consult_date);
			this.Controls.Add(this.lbl_consulte_date);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.cbbx_area);
			this.Controls.Add(this.cbx_deputy);
			this.Controls.Add(this.cbx_new);
			this.Controls.Add(this.tbx_injection_no);
			this.Controls.Add(this.LabelEx8);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.lbl_kyoken_area_secondlast);
			this.Controls.Add(this.lbl_kyoken_date_secondlast);
			this.Controls.Add(this.lbl_kyoken_no_last);
			this.Controls.Add(this.LabelEx1);
			this.Controls.Add(this.lbl_kyoken_no_secondlast);
			this.Controls.Add(this.LabelEx7);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.lbl_kyoken_area_last);
			this.Controls.Add(this.lbl_kyoken_date_last);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.LabelEx2);
			this.Controls.Add(this.lbl_rabies_date);
			this.Controls.Add(this.LabelEx3);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogKyokenAddEdit";
			this.Panel1.ResumeLayout(false);
			this.pnl_kyoken_pet_info.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.Panel6.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.pnl_postpone_info.ResumeLayout(false);
			this.pnl_kyoken_info.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void cbbx_area_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Enter で次の入力へ
			if (e.KeyChar == (char)Keys.Return)
			{
				e.Handled = true;
				// Handled keeps the Enter key from reaching the combo box. Focus moves to the next
				// tab stop, wrapping at the end.
				SelectNextControl(cbbx_area, true, true, true, true);
			}
		}

		private void cbbx_area_TextChanged(object sender, EventArgs e)
		{
		}

		private void btn_edit_Click(object sender, EventArgs e)
		{
			updateOnlyFlag = true;
			// RecordSaved is set before Close so the caller can read it once the dialog returns.
			RecordSaved = true;
			Close();
		}

		private void btn_set_consult_date_Click(object sender, EventArgs e)
		{
			// Only a consult day that parses as a date is copied. An empty day leaves the
			// registration date as it is.
			if (Information.IsDate(m_consult_date))
			{
				tbx_kyoken_reg_date.Text = Conversions.ToDate(m_consult_date).ToString((string)global::g.kk.ydn());
			}
		}

		private void tbx_datetime_Enter(object sender, EventArgs e)
		{
			// Focus comes back here after a refused day (tbx_datetime_Leave): keep the day to go back to.
			string text = ((TextBox)sender).Text;
			// An unparsable entry leaves the previously kept value in place, so only empty or
			// valid date text is stored.
			if (text.Length == 0 || Information.IsDate(text))
			{
				m_old_datetime = text;
			}
		}

		private void btn_kyoken_calendar_Click(object sender, EventArgs e)
		{
			// 登録日をカレンダーで選ぶ
			using (FormSelectConsultDay calendar = new FormSelectConsultDay())
			{
				if (Information.IsDate(tbx_kyoken_reg_date.Text))
				{
					// The calendar starts on the current registration date when that date parses.
					calendar.selected_day = Conversions.ToDate(tbx_kyoken_reg_date.Text).ToString("yyyy/MM/dd");
				}
				calendar.ShowDialog(this);
				// The box changes only when the calendar reports OK and returns a parseable day.
				// Cancelling leaves the box unchanged.
				if (calendar.is_ok && Information.IsDate(calendar.selected_day))
				{
					tbx_kyoken_reg_date.Text = Conversions.ToDate(calendar.selected_day).ToString((string)global::g.kk.ydn());
				}
			}
		}

		private void tbx_kyoken_no_TextChanged(object sender, EventArgs e)
		{
			// The text is trimmed so that surrounding spaces reach neither targetKyokenNo nor the
			// copied postponement number.
			targetKyokenNo = tbx_kyoken_no.Text.Trim();
			// 猶予の番号を鑑札番号と同じにしているときは、それも写す
			if (cbx_postpone_kyoken_no.Checked)
			{
				tbx_postpone_regist_no.Text = targetKyokenNo;
			}
		}

		private void cbbx_postpone_reason_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == (char)Keys.Return)
			{
				e.Handled = true;
				SelectNextControl(cbbx_postpone_reason, true, true, true, true);
			}
		}

		private void cbx_postpone_CheckedChanged(object sender, EventArgs e)
		{
			// 猶予: 注射の欄に代えて猶予の欄 (理由・期間・番号) を入れる
			pnl_postpone_info.Enabled = cbx_postpone.Checked;
			// The range and number boxes stay disabled while their automatic checkbox is ticked,
			// because their text is filled in for them.
			pnl_kyoken_info.Enabled = !cbx_postpone.Checked;
			cbbx_postpone_reason.Enabled = cbx_postpone.Checked;
			tbx_postpone_range.Enabled = cbx_postpone.Checked && !cbx_postpone_fiscal_year.Checked;
			tbx_postpone_regist_no.Enabled = cbx_postpone.Checked && !cbx_postpone_kyoken_no.Checked;
			cbx_postpone_fiscal_year.Enabled = cbx_postpone.Checked;
			cbx_postpone_kyoken_no.Enabled = cbx_postpone.Checked;
			// Reasons are loaded only while the list is empty, so ticking the box again does not
			// add them twice.
			if (cbx_postpone.Checked && cbbx_postpone_reason.Items.Count == 0)
			{
				foreach (DataRow row in dtb_kyoken_except_products_reason.Rows)
				{
					cbbx_postpone_reason.Items.Add(Conversions.ToString(row["reason"]));
				}
			}
		}

		private void cbx_postpone_fiscal_year_CheckedChanged(object sender, EventArgs e)
		{
			// 年度末まで: 猶予の期間は登録日の年度 (4月から翌3月) の終わりまで
			tbx_postpone_range.Enabled = cbx_postpone.Checked && !cbx_postpone_fiscal_year.Checked;
			if (!cbx_postpone_fiscal_year.Checked)
			{
				return;
			}
			// An unparsable registration date falls back to today.
			DateTime day = Information.IsDate(tbx_kyoken_reg_date.Text) ? Conversions.ToDate(tbx_kyoken_reg_date.Text) : DateAndTime.Today;
			// The fiscal year starts in April. A day in March of year Y gives fiscal year Y-1 and
			// a range ending March 31 of Y. A day in April of Y gives Y and a range ending March
			// 31 of Y+1.
			int fiscal_year = day.Month >= 4 ? day.Year : day.Year - 1;
			targetFiscalYear = Conversions.ToString(fiscal_year);
			tbx_postpone_range.Text = new DateTime(fiscal_year + 1, 3, 31).ToString("yyyy/MM/dd");
		}

		private void btn_additon_Click(object sender, EventArgs e)
		{
			isNewRegistration = true;
			RecordSaved = true;
			Close();
		}

		private void cbx_postpone_kyoken_no_CheckedChanged(object sender, EventArgs e)
		{
			// 猶予の番号に鑑札番号を使う
			tbx_postpone_regist_no.Enabled = cbx_postpone.Checked && !cbx_postpone_kyoken_no.Checked;
			if (cbx_postpone_kyoken_no.Checked)
			{
				// The number is copied here because TextChanged copies it only on later edits of
				// the tag number.
				tbx_postpone_regist_no.Text = tbx_kyoken_no.Text.Trim();
			}
		}

		private void btn_product_name_default_Click(object sender, EventArgs e)
		{
			SetDefaultItem(cbbx_product_name, "SELECT ProductName FROM " + global::w.ac.PVNT_KYOKEN_PRODUCT_NAME + " ORDER BY Seq");
		}

		private void btn_manufacturer_default_Click(object sender, EventArgs e)
		{
			SetDefaultItem(cbbx_manufacturer, "SELECT Manufacturer FROM " + global::w.ac.MST_PVNT_PRODUCT_MANUFACTURER + " ORDER BY Seq");
		}

		/// <summary>
		/// Set once the dialog has saved a rabies record; the karte then reloads the pet's records.
		/// </summary>
		internal bool RecordSaved;

		/// <summary>
		/// Set when the karte is to open the saved record's certificate once the dialog has closed.
		/// </summary>
		internal bool OpenCertificate;

		/// <summary>
		/// New rabies vaccination record for the pet on the given day.
		/// </summary>
		internal DialogKyokenAddEdit(int pet_id, string consult_date)
		{
			// Init must run first, since it builds the controls and tables that Load and the
			// handlers use.
			Init();
			targetPetID = Conversions.ToString(pet_id);
			m_consult_date = consult_date;
			editMode = 0;
		}

		/// <summary>
		/// Edit of a saved rabies record: row is its row as FormConsultHistory reads it.
		/// </summary>
		internal DialogKyokenAddEdit(w.PetRecord pet, DataRow row)
		{
			Init();
			targetPetID = Conversions.ToString(pet.w);
			targetKyokenDataRow = row;
			m_consult_date = "";
			editMode = 1;
		}

		private void Init()
		{
			dtb_kyoken_history = new DataTable();
			dtb_kyoken_prefectures = new DataTable();
			dtb_kyoken_except_products_reason = new DataTable();
			m_old_datetime = "";
			InitializeComponent();
			Load += DialogKyokenAddEdit_Load;
		}

		private void DialogKyokenAddEdit_Load(object sender, EventArgs e)
		{
			GetCboItems();
			// This call runs by hand so the panels' enabled states match the postpone box before
			// the user touches it.
			cbx_postpone_CheckedChanged(cbx_postpone, EventArgs.Empty);
			btn_add.Visible = editMode == 0;
			btn_edit.Visible = editMode == 1;
			// The edit constructor passes an empty consult day, which does not parse, so this
			// button stays disabled when editing.
			btn_set_consult_date.Enabled = Information.IsDate(m_consult_date);
			if (editMode == 0 && Information.IsDate(m_consult_date))
			{
				tbx_kyoken_reg_date.Text = Conversions.ToDate(m_consult_date).ToString((string)global::g.kk.ydn());
			}
		}

		/// <summary>
		/// Lists the master's names (the query's first column, in its order) in the box and enters the
		/// first, the default.
		/// </summary>
		private void SetDefaultItem(ComboBox box, string sql)
		{
			DataTable names = new DataTable();
			try
			{
				using (SqlDataAdapter adapter = new SqlDataAdapter(sql, global::w.ac.ConnectionString2))
				{
					adapter.Fill(names);
				}
			}
			catch (Exception ex)
			{
				// A failed query shows its message and returns before Clear, so the box keeps its
				// previous items.
				MessageBox.Show(ex.Message);
				return;
			}
			box.Items.Clear();
			foreach (DataRow row in names.Rows)
			{
				box.Items.Add(Conversions.ToString(row[0]));
			}
			// An empty result leaves the box cleared with nothing selected.
			if (box.Items.Count > 0)
			{
				box.SelectedIndex = 0;
			}
		}
	}
}
