using System.Drawing;
using System.Windows.Forms;
using System;
using System.Data.SqlClient;

namespace EvviZo
{
	partial class DialogAddFriend
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_ok = new System.Windows.Forms.Button();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.tbx_name = new System.Windows.Forms.TextBox();
			this.tbx_addr = new System.Windows.Forms.TextBox();
			this.tbx_tel1 = new System.Windows.Forms.TextBox();
			this.tbx_tel2 = new System.Windows.Forms.TextBox();
			this.tbx_memo = new System.Windows.Forms.TextBox();
			this.cbbx_type = new System.Windows.Forms.ComboBox();
			this.cbbx_teltype2 = new System.Windows.Forms.ComboBox();
			this.cbbx_teltype1 = new System.Windows.Forms.ComboBox();
			this.lbl_tel1 = new System.Windows.Forms.Label();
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
			// Label1
			//
			this.Label1.Location = new Point(416, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 3;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 80);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 4;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// Label3
			//
			this.Label3.Location = new Point(140, 80);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 5;
			this.Label3.Text = "";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// Label4
			//
			this.Label4.Location = new Point(268, 80);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(120, 20);
			this.Label4.TabIndex = 6;
			this.Label4.Text = "";
			this.Label4.AutoSize = false;
			this.Controls.Add(this.Label4);
			//
			// Label5
			//
			this.Label5.Location = new Point(396, 80);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(120, 20);
			this.Label5.TabIndex = 7;
			this.Label5.Text = "";
			this.Label5.AutoSize = false;
			this.Controls.Add(this.Label5);
			//
			// Label6
			//
			this.Label6.Location = new Point(524, 80);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(120, 20);
			this.Label6.TabIndex = 8;
			this.Label6.Text = "";
			this.Label6.AutoSize = false;
			this.Controls.Add(this.Label6);
			//
			// tbx_name
			//
			this.tbx_name.Location = new Point(12, 108);
			this.tbx_name.Name = "tbx_name";
			this.tbx_name.Size = new Size(120, 22);
			this.tbx_name.TabIndex = 9;
			this.Controls.Add(this.tbx_name);
			//
			// tbx_addr
			//
			this.tbx_addr.Location = new Point(140, 108);
			this.tbx_addr.Name = "tbx_addr";
			this.tbx_addr.Size = new Size(120, 22);
			this.tbx_addr.TabIndex = 10;
			this.Controls.Add(this.tbx_addr);
			//
			// tbx_tel1
			//
			this.tbx_tel1.Location = new Point(268, 108);
			this.tbx_tel1.Name = "tbx_tel1";
			this.tbx_tel1.Size = new Size(120, 22);
			this.tbx_tel1.TabIndex = 11;
			this.Controls.Add(this.tbx_tel1);
			//
			// tbx_tel2
			//
			this.tbx_tel2.Location = new Point(396, 108);
			this.tbx_tel2.Name = "tbx_tel2";
			this.tbx_tel2.Size = new Size(120, 22);
			this.tbx_tel2.TabIndex = 12;
			this.Controls.Add(this.tbx_tel2);
			//
			// tbx_memo
			//
			this.tbx_memo.Location = new Point(524, 108);
			this.tbx_memo.Name = "tbx_memo";
			this.tbx_memo.Size = new Size(120, 22);
			this.tbx_memo.TabIndex = 13;
			this.Controls.Add(this.tbx_memo);
			//
			// cbbx_type
			//
			this.cbbx_type.Location = new Point(12, 138);
			this.cbbx_type.Name = "cbbx_type";
			this.cbbx_type.Size = new Size(140, 22);
			this.cbbx_type.TabIndex = 14;
			this.Controls.Add(this.cbbx_type);
			//
			// cbbx_teltype2
			//
			this.cbbx_teltype2.Location = new Point(160, 138);
			this.cbbx_teltype2.Name = "cbbx_teltype2";
			this.cbbx_teltype2.Size = new Size(140, 22);
			this.cbbx_teltype2.TabIndex = 15;
			this.Controls.Add(this.cbbx_teltype2);
			//
			// cbbx_teltype1
			//
			this.cbbx_teltype1.Location = new Point(308, 138);
			this.cbbx_teltype1.Name = "cbbx_teltype1";
			this.cbbx_teltype1.Size = new Size(140, 22);
			this.cbbx_teltype1.TabIndex = 16;
			this.Controls.Add(this.cbbx_teltype1);
			//
			// lbl_tel1
			//
			this.lbl_tel1.Location = new Point(456, 138);
			this.lbl_tel1.Name = "lbl_tel1";
			this.lbl_tel1.Size = new Size(120, 20);
			this.lbl_tel1.TabIndex = 17;
			this.lbl_tel1.Text = "";
			this.lbl_tel1.AutoSize = false;
			this.Controls.Add(this.lbl_tel1);
			//
			// DialogAddFriend
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(656, 172);
			this.Name = "DialogAddFriend";
			this.ResumeLayout(false);
		}
	}
}
