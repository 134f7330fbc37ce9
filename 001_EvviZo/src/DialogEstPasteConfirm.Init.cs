/*
 * Builds the estimate paste confirmation layout, with yes and no buttons, an icon box and labels
 * at fixed positions.
 */
using System.Drawing;
using System.Windows.Forms;
using g;
using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	partial class DialogEstPasteConfirm
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new Panel();
			this.btn_no = new Button();
			this.btn_yes = new Button();
			this.pbx_icon = new PictureBox();
			this.Label3 = new Label();
			this.Label2 = new Label();
			this.lbl_expire_date = new Label();
			this.lbl_create_date = new Label();
			this.lbl_est_no = new Label();
			this.Label6 = new Label();
			this.Label5 = new Label();
			this.Label1 = new Label();
			this.Label4 = new Label();
			this.lbl_msg1 = new Label();
			this.lbl_msg2 = new Label();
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
			// btn_no
			//
			this.btn_no.Location = new Point(220, 12);
			this.btn_no.Name = "btn_no";
			this.btn_no.Size = new Size(90, 28);
			this.btn_no.TabIndex = 1;
			this.btn_no.Text = "いいえ";
			this.btn_no.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_no);
			//
			// btn_yes
			//
			this.btn_yes.Location = new Point(318, 12);
			this.btn_yes.Name = "btn_yes";
			this.btn_yes.Size = new Size(90, 28);
			this.btn_yes.TabIndex = 2;
			this.btn_yes.Text = "はい";
			this.btn_yes.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_yes);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new Point(416, 12);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new Size(48, 48);
			this.pbx_icon.TabIndex = 3;
			this.Controls.Add(this.pbx_icon);
			//
			// Label3
			//
			this.Label3.Location = new Point(472, 12);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 4;
			this.Label3.Text = "";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 80);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 5;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// lbl_expire_date
			//
			this.lbl_expire_date.Location = new Point(140, 80);
			this.lbl_expire_date.Name = "lbl_expire_date";
			this.lbl_expire_date.Size = new Size(120, 20);
			this.lbl_expire_date.TabIndex = 6;
			this.lbl_expire_date.Text = "有効期限";
			this.lbl_expire_date.AutoSize = false;
			this.Controls.Add(this.lbl_expire_date);
			//
			// lbl_create_date
			//
			this.lbl_create_date.Location = new Point(268, 80);
			this.lbl_create_date.Name = "lbl_create_date";
			this.lbl_create_date.Size = new Size(120, 20);
			this.lbl_create_date.TabIndex = 7;
			this.lbl_create_date.Text = "作成日";
			this.lbl_create_date.AutoSize = false;
			this.Controls.Add(this.lbl_create_date);
			//
			// lbl_est_no
			//
			this.lbl_est_no.Location = new Point(396, 80);
			this.lbl_est_no.Name = "lbl_est_no";
			this.lbl_est_no.Size = new Size(120, 20);
			this.lbl_est_no.TabIndex = 8;
			this.lbl_est_no.Text = "見積番号";
			this.lbl_est_no.AutoSize = false;
			this.Controls.Add(this.lbl_est_no);
			//
			// Label6
			//
			this.Label6.Location = new Point(524, 80);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(120, 20);
			this.Label6.TabIndex = 9;
			this.Label6.Text = "";
			this.Label6.AutoSize = false;
			this.Controls.Add(this.Label6);
			//
			// Label5
			//
			this.Label5.Location = new Point(12, 108);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(120, 20);
			this.Label5.TabIndex = 10;
			this.Label5.Text = "";
			this.Label5.AutoSize = false;
			this.Controls.Add(this.Label5);
			//
			// Label1
			//
			this.Label1.Location = new Point(140, 108);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 11;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// Label4
			//
			this.Label4.Location = new Point(268, 108);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(120, 20);
			this.Label4.TabIndex = 12;
			this.Label4.Text = "";
			this.Label4.AutoSize = false;
			this.Controls.Add(this.Label4);
			//
			// lbl_msg1
			//
			this.lbl_msg1.Location = new Point(396, 108);
			this.lbl_msg1.Name = "lbl_msg1";
			this.lbl_msg1.Size = new Size(120, 20);
			this.lbl_msg1.TabIndex = 13;
			this.lbl_msg1.Text = "";
			this.lbl_msg1.AutoSize = false;
			this.Controls.Add(this.lbl_msg1);
			//
			// lbl_msg2
			//
			this.lbl_msg2.Location = new Point(524, 108);
			this.lbl_msg2.Name = "lbl_msg2";
			this.lbl_msg2.Size = new Size(120, 20);
			this.lbl_msg2.TabIndex = 14;
			this.lbl_msg2.Text = "";
			this.lbl_msg2.AutoSize = false;
			this.Controls.Add(this.lbl_msg2);
			//
			// DialogEstPasteConfirm
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(656, 140);
			this.Name = "DialogEstPasteConfirm";
			this.ResumeLayout(false);
		}
	}
}
