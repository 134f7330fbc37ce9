/*
 * Creates and places the dialog's buttons, labels, icon box and text box.
 */
using System.Drawing;
using System.Windows.Forms;
using System;

namespace EvviZo
{
	partial class DialogAccountDateNotToday
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_today = new System.Windows.Forms.Button();
			this.btn_continue = new System.Windows.Forms.Button();
			this.lbl_msg = new System.Windows.Forms.Label();
			this.pbx_icon = new System.Windows.Forms.PictureBox();
			this.lbl_info1 = new System.Windows.Forms.Label();
			this.lbl_info2 = new System.Windows.Forms.Label();
			this.Label7 = new System.Windows.Forms.Label();
			this.m_tbx = new TextBox();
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
			// btn_today
			//
			this.btn_today.Location = new Point(318, 12);
			this.btn_today.Name = "btn_today";
			this.btn_today.Size = new Size(90, 28);
			this.btn_today.TabIndex = 2;
			this.btn_today.Text = "今日";
			this.btn_today.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_today);
			//
			// btn_continue
			//
			this.btn_continue.Location = new Point(416, 12);
			this.btn_continue.Name = "btn_continue";
			this.btn_continue.Size = new Size(90, 28);
			this.btn_continue.TabIndex = 3;
			this.btn_continue.Text = "続行";
			this.btn_continue.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_continue);
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new Point(514, 12);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new Size(120, 20);
			this.lbl_msg.TabIndex = 4;
			this.lbl_msg.Text = "";
			this.lbl_msg.AutoSize = false;
			this.Controls.Add(this.lbl_msg);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new Point(12, 80);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new Size(48, 48);
			this.pbx_icon.TabIndex = 5;
			this.Controls.Add(this.pbx_icon);
			//
			// lbl_info1
			//
			this.lbl_info1.Location = new Point(68, 80);
			this.lbl_info1.Name = "lbl_info1";
			this.lbl_info1.Size = new Size(120, 20);
			this.lbl_info1.TabIndex = 6;
			this.lbl_info1.Text = "";
			this.lbl_info1.AutoSize = false;
			this.Controls.Add(this.lbl_info1);
			//
			// lbl_info2
			//
			this.lbl_info2.Location = new Point(196, 80);
			this.lbl_info2.Name = "lbl_info2";
			this.lbl_info2.Size = new Size(120, 20);
			this.lbl_info2.TabIndex = 7;
			this.lbl_info2.Text = "";
			this.lbl_info2.AutoSize = false;
			this.Controls.Add(this.lbl_info2);
			//
			// Label7
			//
			this.Label7.Location = new Point(324, 80);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(120, 20);
			this.Label7.TabIndex = 8;
			this.Label7.Text = "";
			this.Label7.AutoSize = false;
			this.Controls.Add(this.Label7);
			//
			// m_tbx
			//
			this.m_tbx.Location = new Point(452, 80);
			this.m_tbx.Name = "m_tbx";
			this.m_tbx.Size = new Size(120, 22);
			this.m_tbx.TabIndex = 9;
			this.Controls.Add(this.m_tbx);
			//
			// DialogAccountDateNotToday
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(646, 140);
			this.Name = "DialogAccountDateNotToday";
			this.ResumeLayout(false);
		}
	}
}
