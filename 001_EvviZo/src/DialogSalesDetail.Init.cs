/*
 * Creates the sales-detail dialog's labels and two buttons and adds each to the form at a fixed
 * position.
 */
using System.Drawing;
using System.Windows.Forms;
using System;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Text;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	partial class DialogSalesDetail
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Label4 = new Label();
			this.cap_execlude_date = new Label();
			this.cap_execlude_comment = new Label();
			this.Label6 = new Label();
			this.lbl_karte_no = new Label();
			this.Label8 = new Label();
			this.Label9 = new Label();
			this.lbl_custname = new Label();
			this.lbl_sales_date = new Label();
			this.Label22 = new Label();
			this.lbl_create_date = new Label();
			this.lbl_execlude_date = new Label();
			this.lbl_pt = new Label();
			this.Label32 = new Label();
			this.Label36 = new Label();
			this.Panel1 = new Panel();
			this.btn_close = new Button();
			this.lbl_execlude_comment = new Label();
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.Label3 = new Label();
			this.lbl_ins_name = new Label();
			this.lbl_ins_plan = new Label();
			this.Label5 = new Label();
			this.lbl_ins_approval_no = new Label();
			this.btn_undo_exclude = new Button();
			this.SuspendLayout();
			//
			// Label4
			//
			this.Label4.Location = new Point(12, 12);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(120, 20);
			this.Label4.TabIndex = 0;
			this.Label4.Text = "";
			this.Label4.AutoSize = false;
			this.Controls.Add(this.Label4);
			//
			// cap_execlude_date
			//
			this.cap_execlude_date.Location = new Point(140, 12);
			this.cap_execlude_date.Name = "cap_execlude_date";
			this.cap_execlude_date.Size = new Size(120, 20);
			this.cap_execlude_date.TabIndex = 1;
			this.cap_execlude_date.Text = "除外日";
			this.cap_execlude_date.AutoSize = false;
			this.Controls.Add(this.cap_execlude_date);
			//
			// cap_execlude_comment
			//
			this.cap_execlude_comment.Location = new Point(268, 12);
			this.cap_execlude_comment.Name = "cap_execlude_comment";
			this.cap_execlude_comment.Size = new Size(120, 20);
			this.cap_execlude_comment.TabIndex = 2;
			this.cap_execlude_comment.Text = "除外理由";
			this.cap_execlude_comment.AutoSize = false;
			this.Controls.Add(this.cap_execlude_comment);
			//
			// Label6
			//
			this.Label6.Location = new Point(396, 12);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(120, 20);
			this.Label6.TabIndex = 3;
			this.Label6.Text = "";
			this.Label6.AutoSize = false;
			this.Controls.Add(this.Label6);
			//
			// lbl_karte_no
			//
			this.lbl_karte_no.Location = new Point(524, 12);
			this.lbl_karte_no.Name = "lbl_karte_no";
			this.lbl_karte_no.Size = new Size(120, 20);
			this.lbl_karte_no.TabIndex = 4;
			this.lbl_karte_no.Text = "カルテ番号";
			this.lbl_karte_no.AutoSize = false;
			this.Controls.Add(this.lbl_karte_no);
			//
			// Label8
			//
			this.Label8.Location = new Point(12, 40);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(120, 20);
			this.Label8.TabIndex = 5;
			this.Label8.Text = "";
			this.Label8.AutoSize = false;
			this.Controls.Add(this.Label8);
			//
			// Label9
			//
			this.Label9.Location = new Point(140, 40);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(120, 20);
			this.Label9.TabIndex = 6;
			this.Label9.Text = "";
			this.Label9.AutoSize = false;
			this.Controls.Add(this.Label9);
			//
			// lbl_custname
			//
			this.lbl_custname.Location = new Point(268, 40);
			this.lbl_custname.Name = "lbl_custname";
			this.lbl_custname.Size = new Size(120, 20);
			this.lbl_custname.TabIndex = 7;
			this.lbl_custname.Text = "";
			this.lbl_custname.AutoSize = false;
			this.Controls.Add(this.lbl_custname);
			//
			// lbl_sales_date
			//
			this.lbl_sales_date.Location = new Point(396, 40);
			this.lbl_sales_date.Name = "lbl_sales_date";
			this.lbl_sales_date.Size = new Size(120, 20);
			this.lbl_sales_date.TabIndex = 8;
			this.lbl_sales_date.Text = "売上日";
			this.lbl_sales_date.AutoSize = false;
			this.Controls.Add(this.lbl_sales_date);
			//
			// Label22
			//
			this.Label22.Location = new Point(524, 40);
			this.Label22.Name = "Label22";
			this.Label22.Size = new Size(120, 20);
			this.Label22.TabIndex = 9;
			this.Label22.Text = "";
			this.Label22.AutoSize = false;
			this.Controls.Add(this.Label22);
			//
			// lbl_create_date
			//
			this.lbl_create_date.Location = new Point(12, 68);
			this.lbl_create_date.Name = "lbl_create_date";
			this.lbl_create_date.Size = new Size(120, 20);
			this.lbl_create_date.TabIndex = 10;
			this.lbl_create_date.Text = "作成日";
			this.lbl_create_date.AutoSize = false;
			this.Controls.Add(this.lbl_create_date);
			//
			// lbl_execlude_date
			//
			this.lbl_execlude_date.Location = new Point(140, 68);
			this.lbl_execlude_date.Name = "lbl_execlude_date";
			this.lbl_execlude_date.Size = new Size(120, 20);
			this.lbl_execlude_date.TabIndex = 11;
			this.lbl_execlude_date.Text = "除外日";
			this.lbl_execlude_date.AutoSize = false;
			this.Controls.Add(this.lbl_execlude_date);
			//
			// lbl_pt
			//
			this.lbl_pt.Location = new Point(268, 68);
			this.lbl_pt.Name = "lbl_pt";
			this.lbl_pt.Size = new Size(120, 20);
			this.lbl_pt.TabIndex = 12;
			this.lbl_pt.Text = "ポイント";
			this.lbl_pt.AutoSize = false;
			this.Controls.Add(this.lbl_pt);
			//
			// Label32
			//
			this.Label32.Location = new Point(396, 68);
			this.Label32.Name = "Label32";
			this.Label32.Size = new Size(120, 20);
			this.Label32.TabIndex = 13;
			this.Label32.Text = "";
			this.Label32.AutoSize = false;
			this.Controls.Add(this.Label32);
			//
			// Label36
			//
			this.Label36.Location = new Point(524, 68);
			this.Label36.Name = "Label36";
			this.Label36.Size = new Size(120, 20);
			this.Label36.TabIndex = 14;
			this.Label36.Text = "";
			this.Label36.AutoSize = false;
			this.Controls.Add(this.Label36);
			//
			// Panel1
			//
			this.Panel1.Location = new Point(12, 96);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(200, 60);
			this.Panel1.TabIndex = 15;
			this.Controls.Add(this.Panel1);
			//
			// btn_close
			//
			this.btn_close.Location = new Point(220, 96);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(90, 28);
			this.btn_close.TabIndex = 16;
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_close);
			//
			// lbl_execlude_comment
			//
			this.lbl_execlude_comment.Location = new Point(318, 96);
			this.lbl_execlude_comment.Name = "lbl_execlude_comment";
			this.lbl_execlude_comment.Size = new Size(120, 20);
			this.lbl_execlude_comment.TabIndex = 17;
			this.lbl_execlude_comment.Text = "除外理由";
			this.lbl_execlude_comment.AutoSize = false;
			this.Controls.Add(this.lbl_execlude_comment);
			//
			// Label1
			//
			this.Label1.Location = new Point(446, 96);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 18;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 164);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 19;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// Label3
			//
			this.Label3.Location = new Point(140, 164);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 20;
			this.Label3.Text = "";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// lbl_ins_name
			//
			this.lbl_ins_name.Location = new Point(268, 164);
			this.lbl_ins_name.Name = "lbl_ins_name";
			this.lbl_ins_name.Size = new Size(120, 20);
			this.lbl_ins_name.TabIndex = 21;
			this.lbl_ins_name.Text = "保険名";
			this.lbl_ins_name.AutoSize = false;
			this.Controls.Add(this.lbl_ins_name);
			//
			// lbl_ins_plan
			//
			this.lbl_ins_plan.Location = new Point(396, 164);
			this.lbl_ins_plan.Name = "lbl_ins_plan";
			this.lbl_ins_plan.Size = new Size(120, 20);
			this.lbl_ins_plan.TabIndex = 22;
			this.lbl_ins_plan.Text = "保険プラン";
			this.lbl_ins_plan.AutoSize = false;
			this.Controls.Add(this.lbl_ins_plan);
			//
			// Label5
			//
			this.Label5.Location = new Point(524, 164);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(120, 20);
			this.Label5.TabIndex = 23;
			this.Label5.Text = "";
			this.Label5.AutoSize = false;
			this.Controls.Add(this.Label5);
			//
			// lbl_ins_approval_no
			//
			this.lbl_ins_approval_no.Location = new Point(12, 192);
			this.lbl_ins_approval_no.Name = "lbl_ins_approval_no";
			this.lbl_ins_approval_no.Size = new Size(120, 20);
			this.lbl_ins_approval_no.TabIndex = 24;
			this.lbl_ins_approval_no.Text = "承認番号";
			this.lbl_ins_approval_no.AutoSize = false;
			this.Controls.Add(this.lbl_ins_approval_no);
			//
			// btn_undo_exclude
			//
			this.btn_undo_exclude.Location = new Point(140, 192);
			this.btn_undo_exclude.Name = "btn_undo_exclude";
			this.btn_undo_exclude.Size = new Size(90, 28);
			this.btn_undo_exclude.TabIndex = 25;
			this.btn_undo_exclude.Text = "除外を戻す";
			this.btn_undo_exclude.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_undo_exclude);
			//
			// DialogSalesDetail
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(656, 232);
			this.Name = "DialogSalesDetail";
			this.ResumeLayout(false);
		}
	}
}
