/*
 * Builds the history dialog's layout: grids, tabs, filters and tooltip.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogReceptionHistory
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.superTooltip = new C1.Win.C1SuperTooltip.C1SuperTooltip(this.components);
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_close = new System.Windows.Forms.Button();
			this.C1DockingTab1 = new C1.Win.C1Command.C1DockingTab();
			this.C1DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			this.c1fg_visitor = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.rbtn_all = new System.Windows.Forms.RadioButton();
			this.rbtn_pet_select = new System.Windows.Forms.RadioButton();
			this.c1fg_hosp = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.Label1 = new System.Windows.Forms.Label();
			this.lbl_pet_name = new System.Windows.Forms.Label();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.Label2 = new System.Windows.Forms.Label();
			this.cbbx_range = new System.Windows.Forms.ComboBox();
			this.Panel1.SuspendLayout();
			this.C1DockingTab1.SuspendLayout();
			this.C1DockingTabPage1.SuspendLayout();
			this.C1DockingTabPage2.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.c1fg_visitor).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.c1fg_hosp).BeginInit();
			this.SuspendLayout();
			//
			// superTooltip
			//
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(8, 8);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(460, 40);
			//
			// btn_close
			//
			this.btn_close.Location = new System.Drawing.Point(474, 8);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new System.Drawing.Size(100, 30);
			this.btn_close.UseVisualStyleBackColor = true;
			this.btn_close.Text = "閉じる";
			//
			// C1DockingTab1
			//
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage1);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage2);
			this.C1DockingTab1.Location = new System.Drawing.Point(8, 54);
			this.C1DockingTab1.Name = "C1DockingTab1";
			this.C1DockingTab1.Size = new System.Drawing.Size(944, 68);
			//
			// C1DockingTabPage1
			//
			this.C1DockingTabPage1.Location = new System.Drawing.Point(1, 24);
			this.C1DockingTabPage1.Name = "C1DockingTabPage1";
			this.C1DockingTabPage1.Size = new System.Drawing.Size(942, 40);
			this.C1DockingTabPage1.Text = "";
			//
			// C1DockingTabPage2
			//
			this.C1DockingTabPage2.Location = new System.Drawing.Point(1, 24);
			this.C1DockingTabPage2.Name = "C1DockingTabPage2";
			this.C1DockingTabPage2.Size = new System.Drawing.Size(942, 40);
			this.C1DockingTabPage2.Text = "";
			//
			// c1fg_visitor
			//
			this.c1fg_visitor.Location = new System.Drawing.Point(8, 128);
			this.c1fg_visitor.Name = "c1fg_visitor";
			this.c1fg_visitor.Size = new System.Drawing.Size(460, 200);
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(474, 128);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(460, 40);
			//
			// rbtn_all
			//
			this.rbtn_all.Location = new System.Drawing.Point(8, 334);
			this.rbtn_all.Name = "rbtn_all";
			this.rbtn_all.Size = new System.Drawing.Size(140, 22);
			this.rbtn_all.Text = "全て";
			//
			// rbtn_pet_select
			//
			this.rbtn_pet_select.Location = new System.Drawing.Point(154, 334);
			this.rbtn_pet_select.Name = "rbtn_pet_select";
			this.rbtn_pet_select.Size = new System.Drawing.Size(140, 22);
			this.rbtn_pet_select.Text = "ペット選択";
			//
			// c1fg_hosp
			//
			this.c1fg_hosp.Location = new System.Drawing.Point(300, 334);
			this.c1fg_hosp.Name = "c1fg_hosp";
			this.c1fg_hosp.Size = new System.Drawing.Size(460, 200);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(766, 334);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(120, 20);
			this.Label1.Text = "";
			//
			// lbl_pet_name
			//
			this.lbl_pet_name.Location = new System.Drawing.Point(8, 540);
			this.lbl_pet_name.Name = "lbl_pet_name";
			this.lbl_pet_name.Size = new System.Drawing.Size(120, 20);
			this.lbl_pet_name.Text = "ペット名";
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(134, 540);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(460, 40);
			this.GroupBox1.Text = "";
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(600, 540);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(120, 20);
			this.Label2.Text = "";
			//
			// cbbx_range
			//
			this.cbbx_range.Location = new System.Drawing.Point(726, 540);
			this.cbbx_range.Name = "cbbx_range";
			this.cbbx_range.Size = new System.Drawing.Size(150, 23);
			((System.ComponentModel.ISupportInitialize)this.c1fg_visitor).EndInit();
			((System.ComponentModel.ISupportInitialize)this.c1fg_hosp).EndInit();
			//
			// DialogReceptionHistory
			//
			this.ClientSize = new System.Drawing.Size(960, 588);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.btn_close);
			this.Controls.Add(this.C1DockingTab1);
			this.Controls.Add(this.c1fg_visitor);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.rbtn_all);
			this.Controls.Add(this.rbtn_pet_select);
			this.Controls.Add(this.c1fg_hosp);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.lbl_pet_name);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.cbbx_range);
			this.Name = "DialogReceptionHistory";
			this.Text = "";
			this.GroupBox1.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.C1DockingTabPage2.ResumeLayout(false);
			this.C1DockingTabPage1.ResumeLayout(false);
			this.C1DockingTab1.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
