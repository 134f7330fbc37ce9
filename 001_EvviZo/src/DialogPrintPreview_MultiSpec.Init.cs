/*
 * Creates the multi-sheet preview dialog's close and total buttons, its labels, and the grid that
 * hosts the per-row buttons, and places them.
 */
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	partial class DialogPrintPreview_MultiSpec
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new Panel();
			this.Label1 = new Label();
			this.btn_close = new Button();
			this.c1fg = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.lbl_msg = new Label();
			this.btn_preview_total = new Button();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new Point(12, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(200, 60);
			this.Panel1.TabIndex = 0;
			this.Controls.Add(this.Panel1);
			//
			// Label1
			//
			this.Label1.Location = new Point(220, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 1;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// btn_close
			//
			this.btn_close.Location = new Point(348, 12);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(90, 28);
			this.btn_close.TabIndex = 2;
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_close);
			//
			// c1fg
			//
			this.c1fg.Location = new Point(12, 80);
			this.c1fg.Name = "c1fg";
			this.c1fg.Size = new Size(420, 200);
			this.c1fg.TabIndex = 3;
			this.Controls.Add(this.c1fg);
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new Point(440, 80);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new Size(120, 20);
			this.lbl_msg.TabIndex = 4;
			this.lbl_msg.Text = "";
			this.lbl_msg.AutoSize = false;
			this.Controls.Add(this.lbl_msg);
			//
			// btn_preview_total
			//
			this.btn_preview_total.Location = new Point(568, 80);
			this.btn_preview_total.Name = "btn_preview_total";
			this.btn_preview_total.Size = new Size(90, 28);
			this.btn_preview_total.TabIndex = 5;
			this.btn_preview_total.Text = "合計";
			this.btn_preview_total.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_preview_total);
			//
			// DialogPrintPreview_MultiSpec
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(670, 292);
			this.Name = "DialogPrintPreview_MultiSpec";
			this.ResumeLayout(false);
		}
	}
}
