/*
 * Lays out the confirmation dialog for deleting a consult history and, on load, shows a warning
 * icon with a message naming m_consult_date.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogConsultHistoryDelete
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_yes = new System.Windows.Forms.Button();
			this.pbx_icon = new System.Windows.Forms.PictureBox();
			this.lbl_msg = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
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
			// btn_yes
			//
			this.btn_yes.Location = new System.Drawing.Point(312, 12);
			this.btn_yes.Name = "btn_yes";
			this.btn_yes.Size = new System.Drawing.Size(88, 28);
			this.btn_yes.TabIndex = 2;
			this.btn_yes.Text = "はい";
			this.btn_yes.UseVisualStyleBackColor = true;
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new System.Drawing.Point(406, 12);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new System.Drawing.Size(100, 100);
			this.pbx_icon.TabStop = false;
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new System.Drawing.Point(512, 12);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new System.Drawing.Size(300, 40);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(618, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// DialogConsultHistoryDelete
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 144);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.lbl_msg);
			this.Controls.Add(this.pbx_icon);
			this.Controls.Add(this.btn_yes);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogConsultHistoryDelete";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// The day whose consult is deleted, asked beside the warning icon.
		private void DialogConsultHistoryDelete_Load(object sender, EventArgs e)
		{
			pbx_icon.Image = System.Drawing.SystemIcons.Warning.ToBitmap();
			// m_consult_date is inserted exactly as the caller formatted it.
			lbl_msg.Text = m_consult_date + " の診察履歴を削除します。よろしいですか？";
		}
	}
}
