using System.Collections.Generic;
using Microsoft.VisualBasic;
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogDiagnosisList
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.btn_ok = new Button();
			this.btn_cancel = new Button();
			this.pnl_diagnosislist = new Panel();
			this.c1fg_general = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.cbbx_general = new ComboBox();
			this.lbl_category = new Label();
			this.C1DockingTab1 = new C1.Win.C1Command.C1DockingTab();
			this.C1DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			this.Panel1 = new Panel();
			this.c1fg_anicom = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.cbbx_anicom = new ComboBox();
			this.Label1 = new Label();
			this.m_tbxDiagnosis1 = new TextBox();
			this.m_tbxDiagnosis2 = new TextBox();
			this.pnl_diagnosislist.SuspendLayout();
			this.C1DockingTab1.SuspendLayout();
			this.C1DockingTabPage1.SuspendLayout();
			this.C1DockingTabPage2.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(12, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 0;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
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
			// pnl_diagnosislist
			//
			this.pnl_diagnosislist.Location = new System.Drawing.Point(200, 12);
			this.pnl_diagnosislist.Name = "pnl_diagnosislist";
			this.pnl_diagnosislist.Size = new System.Drawing.Size(200, 120);
			//
			// c1fg_general
			//
			this.c1fg_general.Location = new System.Drawing.Point(12, 138);
			this.c1fg_general.Name = "c1fg_general";
			this.c1fg_general.Size = new System.Drawing.Size(400, 200);
			this.c1fg_general.TabIndex = 3;
			//
			// cbbx_general
			//
			this.cbbx_general.Location = new System.Drawing.Point(418, 138);
			this.cbbx_general.Name = "cbbx_general";
			this.cbbx_general.Size = new System.Drawing.Size(160, 23);
			this.cbbx_general.TabIndex = 4;
			//
			// lbl_category
			//
			this.lbl_category.Location = new System.Drawing.Point(584, 138);
			this.lbl_category.Name = "lbl_category";
			this.lbl_category.Size = new System.Drawing.Size(100, 20);
			//
			// C1DockingTab1
			//
			this.C1DockingTab1.Location = new System.Drawing.Point(12, 344);
			this.C1DockingTab1.Name = "C1DockingTab1";
			this.C1DockingTab1.Size = new System.Drawing.Size(780, 300);
			this.C1DockingTab1.TabIndex = 6;
			//
			// C1DockingTabPage1
			//
			this.C1DockingTabPage1.Name = "C1DockingTabPage1";
			//
			// C1DockingTabPage2
			//
			this.C1DockingTabPage2.Name = "C1DockingTabPage2";
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 650);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// c1fg_anicom
			//
			this.c1fg_anicom.Location = new System.Drawing.Point(218, 650);
			this.c1fg_anicom.Name = "c1fg_anicom";
			this.c1fg_anicom.Size = new System.Drawing.Size(400, 200);
			this.c1fg_anicom.TabIndex = 10;
			//
			// cbbx_anicom
			//
			this.cbbx_anicom.Location = new System.Drawing.Point(624, 650);
			this.cbbx_anicom.Name = "cbbx_anicom";
			this.cbbx_anicom.Size = new System.Drawing.Size(160, 23);
			this.cbbx_anicom.TabIndex = 11;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(12, 856);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// m_tbxDiagnosis1
			//
			this.m_tbxDiagnosis1.Location = new System.Drawing.Point(118, 856);
			this.m_tbxDiagnosis1.Name = "m_tbxDiagnosis1";
			this.m_tbxDiagnosis1.Size = new System.Drawing.Size(160, 23);
			this.m_tbxDiagnosis1.TabIndex = 13;
			//
			// m_tbxDiagnosis2
			//
			this.m_tbxDiagnosis2.Location = new System.Drawing.Point(284, 856);
			this.m_tbxDiagnosis2.Name = "m_tbxDiagnosis2";
			this.m_tbxDiagnosis2.Size = new System.Drawing.Size(160, 23);
			this.m_tbxDiagnosis2.TabIndex = 14;
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage1);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage2);
			//
			// DialogDiagnosisList
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 891);
			this.Controls.Add(this.m_tbxDiagnosis2);
			this.Controls.Add(this.m_tbxDiagnosis1);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.cbbx_anicom);
			this.Controls.Add(this.c1fg_anicom);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.C1DockingTab1);
			this.Controls.Add(this.lbl_category);
			this.Controls.Add(this.cbbx_general);
			this.Controls.Add(this.c1fg_general);
			this.Controls.Add(this.pnl_diagnosislist);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_ok);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogDiagnosisList";
			this.pnl_diagnosislist.ResumeLayout(false);
			this.C1DockingTab1.ResumeLayout(false);
			this.C1DockingTabPage1.ResumeLayout(false);
			this.C1DockingTabPage2.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void c1fg_general_DoubleClick(object sender, EventArgs e)
		{
		}

		private void cbbx_general_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void C1DockingTab1_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void c1fg_anicom_DoubleClick(object sender, EventArgs e)
		{
		}

		private void cbbx_anicom_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void DialogDiagnosisList_Shown(object sender, EventArgs e)
		{
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
		}
	}
}
