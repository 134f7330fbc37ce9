/*
 * A template picker where the grid lists template titles under one header row. Grid row r maps to
 * table row r-1. Choosing a row shows that template's text column in the display box, and a double
 * click chooses and pastes in one step.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogEkarteInquiryTpl
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Panel1 = new Panel();
			this.btn_paste = new Button();
			this.btn_cancel = new Button();
			this.Panel2 = new Panel();
			this.tbx_tpl = new TextBox();
			this.c1fg_title = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.lbl_warn = new Label();
			this._displayTextBox = new TextBox();
			this.Panel1.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// btn_paste
			//
			this.btn_paste.Location = new System.Drawing.Point(218, 12);
			this.btn_paste.Name = "btn_paste";
			this.btn_paste.Size = new System.Drawing.Size(88, 28);
			this.btn_paste.TabIndex = 1;
			this.btn_paste.UseVisualStyleBackColor = true;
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
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(406, 12);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// tbx_tpl
			//
			this.tbx_tpl.Location = new System.Drawing.Point(612, 12);
			this.tbx_tpl.Name = "tbx_tpl";
			this.tbx_tpl.Size = new System.Drawing.Size(160, 23);
			this.tbx_tpl.TabIndex = 4;
			//
			// c1fg_title
			//
			this.c1fg_title.Location = new System.Drawing.Point(12, 138);
			this.c1fg_title.Name = "c1fg_title";
			this.c1fg_title.Size = new System.Drawing.Size(400, 200);
			this.c1fg_title.TabIndex = 5;
			//
			// lbl_warn
			//
			this.lbl_warn.Location = new System.Drawing.Point(418, 138);
			this.lbl_warn.Name = "lbl_warn";
			this.lbl_warn.Size = new System.Drawing.Size(100, 20);
			//
			// _displayTextBox
			//
			this._displayTextBox.Location = new System.Drawing.Point(524, 138);
			this._displayTextBox.Name = "_displayTextBox";
			this._displayTextBox.Size = new System.Drawing.Size(160, 23);
			this._displayTextBox.TabIndex = 7;
			//
			// DialogEkarteInquiryTpl
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 350);
			this.Controls.Add(this._displayTextBox);
			this.Controls.Add(this.lbl_warn);
			this.Controls.Add(this.c1fg_title);
			this.Controls.Add(this.tbx_tpl);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_paste);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteInquiryTpl";
			this.Panel1.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void c1fg_title_DoubleClick(object sender, EventArgs e)
		{
			// Selecting first makes the paste use the text of the row just clicked.
			c1fg_title_SelChange(sender, e);
			btn_paste_Click(sender, e);
		}

		private void c1fg_title_SelChange(object sender, EventArgs e)
		{
			int row = c1fg_title.Row;
			// The header is grid row 0, so grid row 1 reads table row 0, and a row past the
			// table's end is ignored.
			if (row >= 1 && row - 1 < _templateTable.Rows.Count)
			{
				_displayTextBox.Text = Conversions.ToString(_templateTable.Rows[row - 1][2]);
			}
		}

		// The first template is chosen once the dialog is up, when there is one (as the master's template
		// dialog does), which shows its text.
		private void DialogEkarteInquiryTpl_Shown(object sender, EventArgs e)
		{
			if (c1fg_title.Rows.Count > c1fg_title.Rows.Fixed)
			{
				c1fg_title.Row = c1fg_title.Rows.Fixed;
			}
		}

		// One column of template titles below a header row.
		private void InitializeGrid()
		{
			c1fg_title.Cols.Count = 1;
			c1fg_title.Cols.Fixed = 0;
			c1fg_title.Rows.Count = 1;
			c1fg_title.Rows.Fixed = 1;
			c1fg_title.AllowEditing = false;
			c1fg_title.ExtendLastCol = true;
		}

		// The titles of the loaded templates (their second column), in the order read.
		private void ShowTemplateTitles()
		{
			// There is one extra row for the header. For example, 3 templates give 4 grid rows.
			c1fg_title.Rows.Count = _templateTable.Rows.Count + 1;
			for (int i = 0; i < _templateTable.Rows.Count; i++)
			{
				// Column 1 of each table row supplies the title, and column 2 supplies the text
				// shown on selection.
				c1fg_title[i + 1, 0] = _templateTable.Rows[i][1];
			}
		}
	}
}
