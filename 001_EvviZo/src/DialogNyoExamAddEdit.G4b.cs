using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogNyoExamAddEdit
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.btn_add = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.rbtn_abnormal = new System.Windows.Forms.RadioButton();
			this.rbtn_normal = new System.Windows.Forms.RadioButton();
			this.btn_edit = new System.Windows.Forms.Button();
			this.cbbx_ph_val = new System.Windows.Forms.ComboBox();
			this.cbbx_spg = new System.Windows.Forms.ComboBox();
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
			// rbtn_abnormal
			//
			this.rbtn_abnormal.Location = new System.Drawing.Point(200, 12);
			this.rbtn_abnormal.Name = "rbtn_abnormal";
			this.rbtn_abnormal.Size = new System.Drawing.Size(120, 20);
			this.rbtn_abnormal.TabIndex = 2;
			this.rbtn_abnormal.UseVisualStyleBackColor = true;
			//
			// rbtn_normal
			//
			this.rbtn_normal.Location = new System.Drawing.Point(326, 12);
			this.rbtn_normal.Name = "rbtn_normal";
			this.rbtn_normal.Size = new System.Drawing.Size(120, 20);
			this.rbtn_normal.TabIndex = 3;
			this.rbtn_normal.UseVisualStyleBackColor = true;
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(452, 12);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 4;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// cbbx_ph_val
			//
			this.cbbx_ph_val.Location = new System.Drawing.Point(546, 12);
			this.cbbx_ph_val.Name = "cbbx_ph_val";
			this.cbbx_ph_val.Size = new System.Drawing.Size(160, 23);
			this.cbbx_ph_val.TabIndex = 5;
			//
			// cbbx_spg
			//
			this.cbbx_spg.Location = new System.Drawing.Point(12, 46);
			this.cbbx_spg.Name = "cbbx_spg";
			this.cbbx_spg.Size = new System.Drawing.Size(160, 23);
			this.cbbx_spg.TabIndex = 6;
			//
			// DialogNyoExamAddEdit
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 120);
			this.Controls.Add(this.cbbx_spg);
			this.Controls.Add(this.cbbx_ph_val);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.rbtn_normal);
			this.Controls.Add(this.rbtn_abnormal);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogNyoExamAddEdit";
			this.ResumeLayout(false);
		}

		private void WI(object sender, EventArgs e)
		{
		}

		private void WZ(object sender, EventArgs e)
		{
		}

		private void Wo(object sender, EventArgs e)
		{
		}

		private void Wp(object sender, EventArgs e)
		{
		}
	}
}
