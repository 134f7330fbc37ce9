/*
 * Lays out a two-tab diagnosis picker, 一般 and アニコム, each tab holding a category combo box over a
 * one-column grid, and holds its choosing logic. On Shown, both combo boxes are filled from their
 * category tables and the open tab follows m_isAnicom. Changing a category refills that tab's grid
 * with the diagnoses whose category_no matches. A double-click or OK writes the choice into one or
 * two target text boxes through ResultText1 and ResultText2, which switching tabs clears.
 */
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
			this.pnl_diagnosislist.SuspendLayout();
			this.C1DockingTab1.SuspendLayout();
			this.C1DockingTabPage1.SuspendLayout();
			this.C1DockingTabPage2.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// C1DockingTab1
			//
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage1);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage2);
			this.C1DockingTab1.Location = new System.Drawing.Point(12, 12);
			this.C1DockingTab1.Name = "C1DockingTab1";
			this.C1DockingTab1.Size = new System.Drawing.Size(496, 410);
			this.C1DockingTab1.TabIndex = 0;
			//
			// C1DockingTabPage1
			//
			this.C1DockingTabPage1.Controls.Add(this.pnl_diagnosislist);
			this.C1DockingTabPage1.Name = "C1DockingTabPage1";
			this.C1DockingTabPage1.Text = "一般";
			//
			// pnl_diagnosislist
			//
			this.pnl_diagnosislist.Controls.Add(this.lbl_category);
			this.pnl_diagnosislist.Controls.Add(this.cbbx_general);
			this.pnl_diagnosislist.Controls.Add(this.c1fg_general);
			this.pnl_diagnosislist.Dock = System.Windows.Forms.DockStyle.Fill;
			this.pnl_diagnosislist.Name = "pnl_diagnosislist";
			//
			// lbl_category
			//
			this.lbl_category.Location = new System.Drawing.Point(8, 10);
			this.lbl_category.Name = "lbl_category";
			this.lbl_category.Size = new System.Drawing.Size(60, 20);
			this.lbl_category.Text = "分類";
			//
			// cbbx_general
			//
			this.cbbx_general.Location = new System.Drawing.Point(72, 7);
			this.cbbx_general.Name = "cbbx_general";
			this.cbbx_general.Size = new System.Drawing.Size(240, 23);
			this.cbbx_general.TabIndex = 0;
			//
			// c1fg_general
			//
			this.c1fg_general.Location = new System.Drawing.Point(8, 38);
			this.c1fg_general.Name = "c1fg_general";
			this.c1fg_general.Size = new System.Drawing.Size(470, 330);
			this.c1fg_general.TabIndex = 1;
			//
			// C1DockingTabPage2
			//
			this.C1DockingTabPage2.Controls.Add(this.Panel1);
			this.C1DockingTabPage2.Name = "C1DockingTabPage2";
			this.C1DockingTabPage2.Text = "アニコム";
			//
			// Panel1
			//
			this.Panel1.Controls.Add(this.Label1);
			this.Panel1.Controls.Add(this.cbbx_anicom);
			this.Panel1.Controls.Add(this.c1fg_anicom);
			this.Panel1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.Panel1.Name = "Panel1";
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(8, 10);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(60, 20);
			this.Label1.Text = "分類";
			//
			// cbbx_anicom
			//
			this.cbbx_anicom.Location = new System.Drawing.Point(72, 7);
			this.cbbx_anicom.Name = "cbbx_anicom";
			this.cbbx_anicom.Size = new System.Drawing.Size(240, 23);
			this.cbbx_anicom.TabIndex = 0;
			//
			// c1fg_anicom
			//
			this.c1fg_anicom.Location = new System.Drawing.Point(8, 38);
			this.c1fg_anicom.Name = "c1fg_anicom";
			this.c1fg_anicom.Size = new System.Drawing.Size(470, 330);
			this.c1fg_anicom.TabIndex = 1;
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(326, 430);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 1;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(420, 430);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 2;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// DialogDiagnosisList
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(520, 470);
			this.Controls.Add(this.C1DockingTab1);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.btn_cancel);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogDiagnosisList";
			this.Text = "診断名の選択";
			this.pnl_diagnosislist.ResumeLayout(false);
			this.C1DockingTab1.ResumeLayout(false);
			this.C1DockingTabPage1.ResumeLayout(false);
			this.C1DockingTabPage2.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// 一般の診断名: ダブルクリックで選ぶ
		private void c1fg_general_DoubleClick(object sender, EventArgs e)
		{
			ChooseDiagnosis(c1fg_general);
		}

		// 一般の分類: その分類の診断名を並べる
		private void cbbx_general_SelectedIndexChanged(object sender, EventArgs e)
		{
			ShowDiagnoses(c1fg_general, dt_generalCategory, dt_generalDiagnosis, cbbx_general.SelectedIndex);
		}

		// 一覧を替えたら、前の一覧で選びかけた診断名は取り消す
		private void C1DockingTab1_SelectedIndexChanged(object sender, EventArgs e)
		{
			ResultText1 = "";
			ResultText2 = "";
		}

		// アニコムの診断名: ダブルクリックで選ぶ
		private void c1fg_anicom_DoubleClick(object sender, EventArgs e)
		{
			ChooseDiagnosis(c1fg_anicom);
		}

		// アニコムの分類: その分類の診断名を並べる
		private void cbbx_anicom_SelectedIndexChanged(object sender, EventArgs e)
		{
			ShowDiagnoses(c1fg_anicom, dt_anicomCategory, dt_anicomDiagnosis, cbbx_anicom.SelectedIndex);
		}

		// 分類を並び順に箱へ入れ、アニコムの診断名のときはアニコムの一覧を開く
		private void DialogDiagnosisList_Shown(object sender, EventArgs e)
		{
			ShowCategories(cbbx_general, dt_generalCategory);
			ShowCategories(cbbx_anicom, dt_anicomCategory);
			C1DockingTab1.SelectedIndex = m_isAnicom ? 1 : 0;
		}

		// OK: 選んだ診断名 (ダブルクリックで選んでいなければ一覧の選択行) を入力欄へ書く
		private void btn_ok_Click(object sender, EventArgs e)
		{
			// Without a double-click, the highlighted row of the visible tab's grid fills only the
			// first name; a row below Rows.Fixed means nothing is highlighted.
			if (ResultText1 == "")
			{
				C1.Win.C1FlexGrid.C1FlexGrid grid = C1DockingTab1.SelectedIndex == 1 ? c1fg_anicom : c1fg_general;
				if (grid.Row >= grid.Rows.Fixed)
				{
					ResultText1 = Conversions.ToString(grid[grid.Row, grid.Cols.Fixed]);
				}
			}
			if (ResultText1 != "")
			{
				m_tbxDiagnosis1.Text = ResultText1;
			}
			if (m_tbxDiagnosis2 != null && ResultText2 != "")
			{
				m_tbxDiagnosis2.Text = ResultText2;
			}
			DialogResult = DialogResult.OK;
		}

		private static DataRow[] SortedRows(DataTable table, string filter)
		{
			// Orders by sort_no when the table has that column, else keeps Select's order.
			// ShowCategories and ShowDiagnoses both use it, so a combo box index maps to the same
			// sorted row.
			return table.Columns.Contains("sort_no") ? table.Select(filter, "sort_no") : table.Select(filter);
		}

		private static void ShowCategories(ComboBox box, DataTable categories)
		{
			box.Items.Clear();
			foreach (DataRow row in SortedRows(categories, ""))
			{
				box.Items.Add(Conversions.ToString(row["category_name"]));
			}
			if (box.Items.Count > 0)
			{
				box.SelectedIndex = 0;
			}
		}

		private static void ShowDiagnoses(C1.Win.C1FlexGrid.C1FlexGrid grid, DataTable categories, DataTable diagnoses, int index)
		{
			grid.Rows.Count = grid.Rows.Fixed;
			if (index < 0)
			{
				return;
			}
			// The combo box index is looked up in the same sorted order used to fill the box, so
			// index 2 is the third row by sort_no. category_no goes into the filter text unquoted.
			object category_no = SortedRows(categories, "")[index]["category_no"];
			foreach (DataRow row in SortedRows(diagnoses, "category_no = " + Conversions.ToString(category_no)))
			{
				grid.AddItem(new object[] { row["disp_name"] }, grid.Rows.Count, grid.Cols.Fixed);
			}
		}

		// 選んだ行の診断名: 入力欄が二つのときは一つ目、二つ目の順に入り、揃えば (一つのときはすぐに) OK
		private void ChooseDiagnosis(C1.Win.C1FlexGrid.C1FlexGrid grid)
		{
			if (grid.Row < grid.Rows.Fixed)
			{
				return;
			}
			string name = Conversions.ToString(grid[grid.Row, grid.Cols.Fixed]);
			if (m_tbxDiagnosis2 != null && ResultText1 != "")
			{
				ResultText2 = name;
			}
			else
			{
				ResultText1 = name;
			}
			if (m_tbxDiagnosis2 == null || ResultText2 != "")
			{
				btn_ok_Click(btn_ok, EventArgs.Empty);
			}
		}
	}
}
