/*
 * A replace-or-insert choice for pasting the last entry, held in InsertMode. Load sets the two
 * radio buttons from it, OK reads it back from the insert button, and IsOverwrite is its negation.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogEkarteLastDo
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Panel2 = new Panel();
			this.btn_cancel = new Button();
			this.btn_ok = new Button();
			this.pbx_icon = new PictureBox();
			this.GroupBox1 = new GroupBox();
			this.lbl_msg = new Label();
			this.rbtn_new = new RadioButton();
			this.rbtn_insert = new RadioButton();
			this.Panel2.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(12, 12);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(218, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 1;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(312, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 2;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new System.Drawing.Point(406, 12);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new System.Drawing.Size(100, 100);
			this.pbx_icon.TabStop = false;
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(512, 12);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(200, 120);
			this.GroupBox1.TabStop = false;
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new System.Drawing.Point(12, 138);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new System.Drawing.Size(100, 20);
			//
			// rbtn_new
			//
			this.rbtn_new.Location = new System.Drawing.Point(118, 138);
			this.rbtn_new.Name = "rbtn_new";
			this.rbtn_new.Size = new System.Drawing.Size(120, 20);
			this.rbtn_new.TabIndex = 6;
			this.rbtn_new.Text = "置き換える";
			this.rbtn_new.UseVisualStyleBackColor = true;
			//
			// rbtn_insert
			//
			this.rbtn_insert.Location = new System.Drawing.Point(244, 138);
			this.rbtn_insert.Name = "rbtn_insert";
			this.rbtn_insert.Size = new System.Drawing.Size(120, 20);
			this.rbtn_insert.TabIndex = 7;
			this.rbtn_insert.Text = "カーソル位置に挿入する";
			this.rbtn_insert.UseVisualStyleBackColor = true;
			//
			// DialogEkarteLastDo
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 170);
			this.Controls.Add(this.rbtn_insert);
			this.Controls.Add(this.rbtn_new);
			this.Controls.Add(this.lbl_msg);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.pbx_icon);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.Panel2);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteLastDo";
			this.Panel2.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			// InsertMode is read back only on OK, so cancelling leaves its earlier value.
			InsertMode = rbtn_insert.Checked;
			DialogResult = DialogResult.OK;
		}

		// The last entry goes over the present text (the default), or is inserted at the caret.
		private void DialogEkarteLastDo_Load(object sender, EventArgs e)
		{
			rbtn_new.Checked = !InsertMode;
			rbtn_insert.Checked = InsertMode;
		}

		// The item list asks after OK whether the last treatment replaces the entered one (UserCtrlEkarteItemList.OnLastDoClick):
		// it does unless the dialog was left in insert mode.
		internal bool IsOverwrite
		{
			get { return !InsertMode; }
		}
	}
}
