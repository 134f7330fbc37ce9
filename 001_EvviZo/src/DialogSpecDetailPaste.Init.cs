/*
 * Creates the sales and estimate grids with their detail grids, the paste options and buttons,
 * each at fixed coordinates on the form.
 */
using System.Drawing;
using System.Windows.Forms;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic.CompilerServices;
using App.Settings;

namespace EvviZo
{
	partial class DialogSpecDetailPaste
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.cbx_disp_all = new CheckBox();
			this.c1fg_sales = new C1FlexGrid();
			this.pnl_btns = new Panel();
			this.btn_cancel = new Button();
			this.btn_paste = new Button();
			this.c1fg_sales_detail = new C1FlexGrid();
			this.lbl_cust_name = new Label();
			this.GroupBox1 = new GroupBox();
			this.Label18 = new Label();
			this.Label17 = new Label();
			this.rbtn_gear = new RadioButton();
			this.rbtn_not_gear = new RadioButton();
			this.cbx_paste_diagnosis = new CheckBox();
			this.lbl_paste_date = new Label();
			this.lbl_paste_count = new Label();
			this.C1DockingTab1 = new C1DockingTab();
			this.C1DockingTabPage1 = new C1DockingTabPage();
			this.C1DockingTabPage2 = new C1DockingTabPage();
			this.pnl_sales = new Panel();
			this.c1fg_est = new C1FlexGrid();
			this.pnl_est = new Panel();
			this.c1fg_est_detail = new C1FlexGrid();
			this.cbx_est_disp_all = new CheckBox();
			this.lbl_est_ins_msg1 = new Label();
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.Label4 = new Label();
			this.Label3 = new Label();
			this.SuspendLayout();
			//
			// cbx_disp_all
			//
			this.cbx_disp_all.Location = new Point(12, 12);
			this.cbx_disp_all.Name = "cbx_disp_all";
			this.cbx_disp_all.Size = new Size(150, 22);
			this.cbx_disp_all.TabIndex = 0;
			this.cbx_disp_all.Text = "すべて表示";
			this.cbx_disp_all.AutoSize = false;
			this.Controls.Add(this.cbx_disp_all);
			//
			// c1fg_sales
			//
			this.c1fg_sales.Location = new Point(170, 12);
			this.c1fg_sales.Name = "c1fg_sales";
			this.c1fg_sales.Size = new Size(420, 200);
			this.c1fg_sales.TabIndex = 1;
			this.Controls.Add(this.c1fg_sales);
			//
			// pnl_btns
			//
			this.pnl_btns.Location = new Point(12, 220);
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.Size = new Size(200, 60);
			this.pnl_btns.TabIndex = 2;
			this.Controls.Add(this.pnl_btns);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(220, 220);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(90, 28);
			this.btn_cancel.TabIndex = 3;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cancel);
			//
			// btn_paste
			//
			this.btn_paste.Location = new Point(318, 220);
			this.btn_paste.Name = "btn_paste";
			this.btn_paste.Size = new Size(90, 28);
			this.btn_paste.TabIndex = 4;
			this.btn_paste.Text = "貼り付け";
			this.btn_paste.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_paste);
			//
			// c1fg_sales_detail
			//
			this.c1fg_sales_detail.Location = new Point(12, 288);
			this.c1fg_sales_detail.Name = "c1fg_sales_detail";
			this.c1fg_sales_detail.Size = new Size(420, 200);
			this.c1fg_sales_detail.TabIndex = 5;
			this.Controls.Add(this.c1fg_sales_detail);
			//
			// lbl_cust_name
			//
			this.lbl_cust_name.Location = new Point(440, 288);
			this.lbl_cust_name.Name = "lbl_cust_name";
			this.lbl_cust_name.Size = new Size(120, 20);
			this.lbl_cust_name.TabIndex = 6;
			this.lbl_cust_name.Text = "";
			this.lbl_cust_name.AutoSize = false;
			this.Controls.Add(this.lbl_cust_name);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(12, 496);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(200, 70);
			this.GroupBox1.TabIndex = 7;
			this.GroupBox1.Text = "";
			this.Controls.Add(this.GroupBox1);
			//
			// Label18
			//
			this.Label18.Location = new Point(220, 496);
			this.Label18.Name = "Label18";
			this.Label18.Size = new Size(120, 20);
			this.Label18.TabIndex = 8;
			this.Label18.Text = "";
			this.Label18.AutoSize = false;
			this.Controls.Add(this.Label18);
			//
			// Label17
			//
			this.Label17.Location = new Point(348, 496);
			this.Label17.Name = "Label17";
			this.Label17.Size = new Size(120, 20);
			this.Label17.TabIndex = 9;
			this.Label17.Text = "";
			this.Label17.AutoSize = false;
			this.Controls.Add(this.Label17);
			//
			// rbtn_gear
			//
			this.rbtn_gear.Location = new Point(476, 496);
			this.rbtn_gear.Name = "rbtn_gear";
			this.rbtn_gear.Size = new Size(150, 22);
			this.rbtn_gear.TabIndex = 10;
			this.rbtn_gear.Text = "";
			this.rbtn_gear.AutoSize = false;
			this.Controls.Add(this.rbtn_gear);
			//
			// rbtn_not_gear
			//
			this.rbtn_not_gear.Location = new Point(12, 574);
			this.rbtn_not_gear.Name = "rbtn_not_gear";
			this.rbtn_not_gear.Size = new Size(150, 22);
			this.rbtn_not_gear.TabIndex = 11;
			this.rbtn_not_gear.Text = "";
			this.rbtn_not_gear.AutoSize = false;
			this.Controls.Add(this.rbtn_not_gear);
			//
			// cbx_paste_diagnosis
			//
			this.cbx_paste_diagnosis.Location = new Point(170, 574);
			this.cbx_paste_diagnosis.Name = "cbx_paste_diagnosis";
			this.cbx_paste_diagnosis.Size = new Size(150, 22);
			this.cbx_paste_diagnosis.TabIndex = 12;
			this.cbx_paste_diagnosis.Text = "病名も貼り付ける";
			this.cbx_paste_diagnosis.AutoSize = false;
			this.Controls.Add(this.cbx_paste_diagnosis);
			//
			// lbl_paste_date
			//
			this.lbl_paste_date.Location = new Point(328, 574);
			this.lbl_paste_date.Name = "lbl_paste_date";
			this.lbl_paste_date.Size = new Size(120, 20);
			this.lbl_paste_date.TabIndex = 13;
			this.lbl_paste_date.Text = "";
			this.lbl_paste_date.AutoSize = false;
			this.Controls.Add(this.lbl_paste_date);
			//
			// lbl_paste_count
			//
			this.lbl_paste_count.Location = new Point(456, 574);
			this.lbl_paste_count.Name = "lbl_paste_count";
			this.lbl_paste_count.Size = new Size(120, 20);
			this.lbl_paste_count.TabIndex = 14;
			this.lbl_paste_count.Text = "";
			this.lbl_paste_count.AutoSize = false;
			this.Controls.Add(this.lbl_paste_count);
			//
			// C1DockingTab1
			//
			this.C1DockingTab1.Location = new Point(12, 604);
			this.C1DockingTab1.Name = "C1DockingTab1";
			this.C1DockingTab1.Size = new Size(420, 240);
			this.C1DockingTab1.TabIndex = 15;
			this.Controls.Add(this.C1DockingTab1);
			//
			// C1DockingTabPage1
			//
			this.C1DockingTabPage1.Name = "C1DockingTabPage1";
			this.C1DockingTabPage1.Text = "";
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage1);
			//
			// C1DockingTabPage2
			//
			this.C1DockingTabPage2.Name = "C1DockingTabPage2";
			this.C1DockingTabPage2.Text = "";
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage2);
			//
			// pnl_sales
			//
			this.pnl_sales.Location = new Point(440, 604);
			this.pnl_sales.Name = "pnl_sales";
			this.pnl_sales.Size = new Size(200, 60);
			this.pnl_sales.TabIndex = 16;
			this.Controls.Add(this.pnl_sales);
			//
			// c1fg_est
			//
			this.c1fg_est.Location = new Point(12, 852);
			this.c1fg_est.Name = "c1fg_est";
			this.c1fg_est.Size = new Size(420, 200);
			this.c1fg_est.TabIndex = 17;
			this.Controls.Add(this.c1fg_est);
			//
			// pnl_est
			//
			this.pnl_est.Location = new Point(440, 852);
			this.pnl_est.Name = "pnl_est";
			this.pnl_est.Size = new Size(200, 60);
			this.pnl_est.TabIndex = 18;
			this.Controls.Add(this.pnl_est);
			//
			// c1fg_est_detail
			//
			this.c1fg_est_detail.Location = new Point(12, 1060);
			this.c1fg_est_detail.Name = "c1fg_est_detail";
			this.c1fg_est_detail.Size = new Size(420, 200);
			this.c1fg_est_detail.TabIndex = 19;
			this.Controls.Add(this.c1fg_est_detail);
			//
			// cbx_est_disp_all
			//
			this.cbx_est_disp_all.Location = new Point(440, 1060);
			this.cbx_est_disp_all.Name = "cbx_est_disp_all";
			this.cbx_est_disp_all.Size = new Size(150, 22);
			this.cbx_est_disp_all.TabIndex = 20;
			this.cbx_est_disp_all.Text = "すべて表示";
			this.cbx_est_disp_all.AutoSize = false;
			this.Controls.Add(this.cbx_est_disp_all);
			//
			// lbl_est_ins_msg1
			//
			this.lbl_est_ins_msg1.Location = new Point(12, 1268);
			this.lbl_est_ins_msg1.Name = "lbl_est_ins_msg1";
			this.lbl_est_ins_msg1.Size = new Size(120, 20);
			this.lbl_est_ins_msg1.TabIndex = 21;
			this.lbl_est_ins_msg1.Text = "";
			this.lbl_est_ins_msg1.AutoSize = false;
			this.Controls.Add(this.lbl_est_ins_msg1);
			//
			// Label1
			//
			this.Label1.Location = new Point(140, 1268);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 22;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// Label2
			//
			this.Label2.Location = new Point(268, 1268);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 23;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// Label4
			//
			this.Label4.Location = new Point(396, 1268);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(120, 20);
			this.Label4.TabIndex = 24;
			this.Label4.Text = "";
			this.Label4.AutoSize = false;
			this.Controls.Add(this.Label4);
			//
			// Label3
			//
			this.Label3.Location = new Point(524, 1268);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 25;
			this.Label3.Text = "";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// DialogSpecDetailPaste
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(656, 1300);
			this.Name = "DialogSpecDetailPaste";
			this.ResumeLayout(false);
		}
	}
}
