using System.Collections.Generic;
using System;
using System.Windows.Forms;
using System.Data;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogFilariaExamAdd
	{
		private System.ComponentModel.IContainer components;

		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.btn_add = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.lbl_fk_date = new System.Windows.Forms.Label();
			this.btn_edit = new System.Windows.Forms.Button();
			this.SuspendLayout();
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(12, 12);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 0;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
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
			// lbl_fk_date
			//
			this.lbl_fk_date.Location = new System.Drawing.Point(200, 12);
			this.lbl_fk_date.Name = "lbl_fk_date";
			this.lbl_fk_date.Size = new System.Drawing.Size(100, 20);
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(306, 12);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 3;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// DialogFilariaExamAdd
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 120);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.lbl_fk_date);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogFilariaExamAdd";
			this.ResumeLayout(false);
		}

		private void btn_edit_Click(object sender, EventArgs e)
		{
		}

		private void btn_add_Click(object sender, EventArgs e)
		{
		}

		private void lbl_fk_date_TextChanged(object sender, EventArgs e)
		{
		}

		private void DialogFilariaExamAdd_Load(object sender, EventArgs e)
		{
		}
	}
}
