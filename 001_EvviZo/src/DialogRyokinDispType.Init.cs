/*
 * Creates the dialog's buttons, radio buttons, checkbox and labels and places them inside one
 * suspended layout pass.
 */
using System.Drawing;
using System.Windows.Forms;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	partial class DialogRyokinDispType
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new Panel();
			this.btn_cancel = new Button();
			this.btn_ok = new Button();
			this.rbtn_disp_both = new RadioButton();
			this.rbtn_disp_supplement = new RadioButton();
			this.rbtn_disp_normal = new RadioButton();
			this.GroupBox1 = new GroupBox();
			this.cbx_is_disp_tooltip = new CheckBox();
			this.Label1 = new Label();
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
			// btn_ok
			//
			this.btn_ok.Location = new Point(318, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(90, 28);
			this.btn_ok.TabIndex = 2;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_ok);
			//
			// rbtn_disp_both
			//
			this.rbtn_disp_both.Location = new Point(416, 12);
			this.rbtn_disp_both.Name = "rbtn_disp_both";
			this.rbtn_disp_both.Size = new Size(150, 22);
			this.rbtn_disp_both.TabIndex = 3;
			this.rbtn_disp_both.Text = "両方";
			this.rbtn_disp_both.AutoSize = false;
			this.Controls.Add(this.rbtn_disp_both);
			//
			// rbtn_disp_supplement
			//
			this.rbtn_disp_supplement.Location = new Point(12, 80);
			this.rbtn_disp_supplement.Name = "rbtn_disp_supplement";
			this.rbtn_disp_supplement.Size = new Size(150, 22);
			this.rbtn_disp_supplement.TabIndex = 4;
			this.rbtn_disp_supplement.Text = "補足";
			this.rbtn_disp_supplement.AutoSize = false;
			this.Controls.Add(this.rbtn_disp_supplement);
			//
			// rbtn_disp_normal
			//
			this.rbtn_disp_normal.Location = new Point(170, 80);
			this.rbtn_disp_normal.Name = "rbtn_disp_normal";
			this.rbtn_disp_normal.Size = new Size(150, 22);
			this.rbtn_disp_normal.TabIndex = 5;
			this.rbtn_disp_normal.Text = "通常";
			this.rbtn_disp_normal.AutoSize = false;
			this.Controls.Add(this.rbtn_disp_normal);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(328, 80);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(200, 70);
			this.GroupBox1.TabIndex = 6;
			this.GroupBox1.Text = "";
			this.Controls.Add(this.GroupBox1);
			//
			// cbx_is_disp_tooltip
			//
			this.cbx_is_disp_tooltip.Location = new Point(12, 158);
			this.cbx_is_disp_tooltip.Name = "cbx_is_disp_tooltip";
			this.cbx_is_disp_tooltip.Size = new Size(150, 22);
			this.cbx_is_disp_tooltip.TabIndex = 7;
			this.cbx_is_disp_tooltip.Text = "ツールチップを表示";
			this.cbx_is_disp_tooltip.AutoSize = false;
			this.Controls.Add(this.cbx_is_disp_tooltip);
			//
			// Label1
			//
			this.Label1.Location = new Point(170, 158);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 8;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// DialogRyokinDispType
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(578, 192);
			this.Name = "DialogRyokinDispType";
			this.ResumeLayout(false);
		}
	}
}
