/*
 * Builds a yes/no dialog with an icon, two message labels, and checkboxes for adding a spec and
 * printing a certificate. Its Yes handler sets DialogResult to Yes.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using System.Diagnostics;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogEkartePvnt_AddSpec
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.pbx_icon = new System.Windows.Forms.PictureBox();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_no = new System.Windows.Forms.Button();
			this.btn_yes = new System.Windows.Forms.Button();
			this.lbl_msg1 = new System.Windows.Forms.Label();
			this.lbl_msg2 = new System.Windows.Forms.Label();
			this.cbx_add_spec = new System.Windows.Forms.CheckBox();
			this.cbx_print_certi = new System.Windows.Forms.CheckBox();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new System.Drawing.Point(12, 12);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new System.Drawing.Size(100, 100);
			this.pbx_icon.TabStop = false;
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(118, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// btn_no
			//
			this.btn_no.Location = new System.Drawing.Point(324, 12);
			this.btn_no.Name = "btn_no";
			this.btn_no.Size = new System.Drawing.Size(88, 28);
			this.btn_no.TabIndex = 2;
			this.btn_no.Text = "いいえ";
			this.btn_no.UseVisualStyleBackColor = true;
			//
			// btn_yes
			//
			this.btn_yes.Location = new System.Drawing.Point(418, 12);
			this.btn_yes.Name = "btn_yes";
			this.btn_yes.Size = new System.Drawing.Size(88, 28);
			this.btn_yes.TabIndex = 3;
			this.btn_yes.Text = "はい";
			this.btn_yes.UseVisualStyleBackColor = true;
			//
			// lbl_msg1
			//
			this.lbl_msg1.Location = new System.Drawing.Point(512, 12);
			this.lbl_msg1.Name = "lbl_msg1";
			this.lbl_msg1.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_msg2
			//
			this.lbl_msg2.Location = new System.Drawing.Point(618, 12);
			this.lbl_msg2.Name = "lbl_msg2";
			this.lbl_msg2.Size = new System.Drawing.Size(100, 20);
			//
			// cbx_add_spec
			//
			this.cbx_add_spec.Location = new System.Drawing.Point(12, 138);
			this.cbx_add_spec.Name = "cbx_add_spec";
			this.cbx_add_spec.Size = new System.Drawing.Size(120, 20);
			this.cbx_add_spec.TabIndex = 6;
			this.cbx_add_spec.UseVisualStyleBackColor = true;
			//
			// cbx_print_certi
			//
			this.cbx_print_certi.Location = new System.Drawing.Point(138, 138);
			this.cbx_print_certi.Name = "cbx_print_certi";
			this.cbx_print_certi.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_certi.TabIndex = 7;
			this.cbx_print_certi.UseVisualStyleBackColor = true;
			//
			// DialogEkartePvnt_AddSpec
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 170);
			this.Controls.Add(this.cbx_print_certi);
			this.Controls.Add(this.cbx_add_spec);
			this.Controls.Add(this.lbl_msg2);
			this.Controls.Add(this.lbl_msg1);
			this.Controls.Add(this.btn_yes);
			this.Controls.Add(this.btn_no);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.pbx_icon);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkartePvnt_AddSpec";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void btn_yes_Click(object sender, EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.Yes;
		}

		private void DialogEkartePvnt_AddSpec_Load(object sender, EventArgs e)
		{
		}
	}
}
