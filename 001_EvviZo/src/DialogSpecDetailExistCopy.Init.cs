/*
 * Places the three buttons, icon box, label and panel directly on the form at fixed positions.
 */
using System.Drawing;
using System.Windows.Forms;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	partial class DialogSpecDetailExistCopy
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new Panel();
			this.btn_cancel = new Button();
			this.btn_sales_list = new Button();
			this.btn_paste = new Button();
			this.pbx_icon = new PictureBox();
			this.Label6 = new Label();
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
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(220, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(90, 28);
			this.btn_cancel.TabIndex = 1;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cancel);
			//
			// btn_sales_list
			//
			this.btn_sales_list.Location = new Point(318, 12);
			this.btn_sales_list.Name = "btn_sales_list";
			this.btn_sales_list.Size = new Size(90, 28);
			this.btn_sales_list.TabIndex = 2;
			this.btn_sales_list.Text = "売上一覧";
			this.btn_sales_list.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_sales_list);
			//
			// btn_paste
			//
			this.btn_paste.Location = new Point(416, 12);
			this.btn_paste.Name = "btn_paste";
			this.btn_paste.Size = new Size(90, 28);
			this.btn_paste.TabIndex = 3;
			this.btn_paste.Text = "貼り付け";
			this.btn_paste.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_paste);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new Point(514, 12);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new Size(48, 48);
			this.pbx_icon.TabIndex = 4;
			this.Controls.Add(this.pbx_icon);
			//
			// Label6
			//
			this.Label6.Location = new Point(12, 80);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(120, 20);
			this.Label6.TabIndex = 5;
			this.Label6.Text = "";
			this.Label6.AutoSize = false;
			this.Controls.Add(this.Label6);
			//
			// DialogSpecDetailExistCopy
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(574, 112);
			this.Name = "DialogSpecDetailExistCopy";
			this.ResumeLayout(false);
		}
	}
}
