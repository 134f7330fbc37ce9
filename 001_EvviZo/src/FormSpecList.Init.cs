/*
 * Lays out the list screen: buttons and a title across the top, a tab with two grids on its first
 * page and one grid on its second, and labels below.
 */
using System.Drawing;
using System.Windows.Forms;
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Text;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
using C1.Win.C1Sizer;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	partial class FormSpecList
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.btn_ltab_account = new Button();
			this.btn_ltab_speclist = new Button();
			this.btn_back = new Button();
			this.btn_home = new Button();
			this.C1DockingTab1 = new C1DockingTab();
			this.C1DockingTabPage4 = new C1DockingTabPage();
			this.C1DockingTabPage5 = new C1DockingTabPage();
			this.c1fg_specpend_today = new C1FlexGrid();
			this.lbl_title = new Label();
			this.Panel2 = new Panel();
			this.c1fg_sales_today = new C1FlexGrid();
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.Label3 = new Label();
			this.c1fg_specpend_all = new C1FlexGrid();
			this.btn_dummy = new Button();
			this.C1SizerLight1 = new C1SizerLight();
			this.SuspendLayout();
			//
			// btn_ltab_account
			//
			this.btn_ltab_account.Location = new Point(12, 12);
			this.btn_ltab_account.Name = "btn_ltab_account";
			this.btn_ltab_account.Size = new Size(90, 28);
			this.btn_ltab_account.TabIndex = 0;
			this.btn_ltab_account.Text = "会計";
			this.btn_ltab_account.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_ltab_account);
			//
			// btn_ltab_speclist
			//
			this.btn_ltab_speclist.Location = new Point(110, 12);
			this.btn_ltab_speclist.Name = "btn_ltab_speclist";
			this.btn_ltab_speclist.Size = new Size(90, 28);
			this.btn_ltab_speclist.TabIndex = 1;
			this.btn_ltab_speclist.Text = "明細一覧";
			this.btn_ltab_speclist.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_ltab_speclist);
			//
			// btn_back
			//
			this.btn_back.Location = new Point(208, 12);
			this.btn_back.Name = "btn_back";
			this.btn_back.Size = new Size(90, 28);
			this.btn_back.TabIndex = 2;
			this.btn_back.Text = "戻る";
			this.btn_back.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_back);
			//
			// btn_home
			//
			this.btn_home.Location = new Point(306, 12);
			this.btn_home.Name = "btn_home";
			this.btn_home.Size = new Size(90, 28);
			this.btn_home.TabIndex = 3;
			this.btn_home.Text = "ホーム";
			this.btn_home.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_home);
			//
			// C1DockingTab1
			//
			this.C1DockingTab1.Location = new Point(12, 48);
			this.C1DockingTab1.Name = "C1DockingTab1";
			this.C1DockingTab1.Size = new Size(900, 560);
			this.C1DockingTab1.TabIndex = 4;
			this.Controls.Add(this.C1DockingTab1);
			//
			// C1DockingTabPage4
			//
			this.C1DockingTabPage4.Name = "C1DockingTabPage4";
			this.C1DockingTabPage4.Text = "";
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage4);
			//
			// C1DockingTabPage5
			//
			this.C1DockingTabPage5.Name = "C1DockingTabPage5";
			this.C1DockingTabPage5.Text = "";
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage5);
			//
			// c1fg_specpend_today
			//
			this.c1fg_specpend_today.Location = new Point(3, 3);
			this.c1fg_specpend_today.Name = "c1fg_specpend_today";
			this.c1fg_specpend_today.Size = new Size(880, 250);
			this.c1fg_specpend_today.TabIndex = 5;
			this.C1DockingTabPage4.Controls.Add(this.c1fg_specpend_today);
			//
			// lbl_title
			//
			this.lbl_title.Location = new Point(420, 16);
			this.lbl_title.Name = "lbl_title";
			this.lbl_title.Size = new Size(120, 20);
			this.lbl_title.TabIndex = 6;
			this.lbl_title.Text = "";
			this.lbl_title.AutoSize = false;
			this.Controls.Add(this.lbl_title);
			//
			// Panel2
			//
			this.Panel2.Location = new Point(560, 620);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new Size(200, 60);
			this.Panel2.TabIndex = 7;
			this.Controls.Add(this.Panel2);
			//
			// c1fg_sales_today
			//
			this.c1fg_sales_today.Location = new Point(3, 260);
			this.c1fg_sales_today.Name = "c1fg_sales_today";
			this.c1fg_sales_today.Size = new Size(880, 250);
			this.c1fg_sales_today.TabIndex = 8;
			this.C1DockingTabPage4.Controls.Add(this.c1fg_sales_today);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 632);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 9;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// Label2
			//
			this.Label2.Location = new Point(140, 632);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 10;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// Label3
			//
			this.Label3.Location = new Point(268, 632);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 11;
			this.Label3.Text = "";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// c1fg_specpend_all
			//
			this.c1fg_specpend_all.Location = new Point(3, 3);
			this.c1fg_specpend_all.Name = "c1fg_specpend_all";
			this.c1fg_specpend_all.Size = new Size(880, 510);
			this.c1fg_specpend_all.TabIndex = 12;
			this.C1DockingTabPage5.Controls.Add(this.c1fg_specpend_all);
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new Point(440, 660);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new Size(90, 28);
			this.btn_dummy.TabIndex = 13;
			this.btn_dummy.Text = "";
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_dummy);
			//
			// FormSpecList
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(924, 740);
			this.Name = "FormSpecList";
			this.ResumeLayout(false);
		}
	}
}
