/*
 * Builds the visit question dialog, with lbl_msg and pbx_icon placed inside Panel1.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogVisitorIsNothing
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.lbl_msg = new System.Windows.Forms.Label();
			this.btn_visit = new System.Windows.Forms.Button();
			this.btn_not_visit = new System.Windows.Forms.Button();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.pbx_icon = new System.Windows.Forms.PictureBox();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new System.Drawing.Point(8, 8);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new System.Drawing.Size(120, 20);
			this.lbl_msg.Text = "";
			//
			// btn_visit
			//
			this.btn_visit.Location = new System.Drawing.Point(8, 8);
			this.btn_visit.Name = "btn_visit";
			this.btn_visit.Size = new System.Drawing.Size(100, 30);
			this.btn_visit.UseVisualStyleBackColor = true;
			this.btn_visit.Text = "来院";
			//
			// btn_not_visit
			//
			this.btn_not_visit.Location = new System.Drawing.Point(114, 8);
			this.btn_not_visit.Name = "btn_not_visit";
			this.btn_not_visit.Size = new System.Drawing.Size(100, 30);
			this.btn_not_visit.UseVisualStyleBackColor = true;
			this.btn_not_visit.Text = "来院なし";
			//
			// Panel1
			//
			this.Panel1.Controls.Add(this.lbl_msg);
			this.Panel1.Controls.Add(this.pbx_icon);
			this.Panel1.Location = new System.Drawing.Point(220, 8);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(460, 48);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(686, 8);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(100, 30);
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.btn_cancel.Text = "キャンセル";
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new System.Drawing.Point(134, 8);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new System.Drawing.Size(32, 32);
			//
			// DialogVisitorIsNothing
			//
			this.ClientSize = new System.Drawing.Size(960, 120);
			this.Controls.Add(this.btn_visit);
			this.Controls.Add(this.btn_not_visit);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.btn_cancel);
			this.Name = "DialogVisitorIsNothing";
			this.Text = "";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
