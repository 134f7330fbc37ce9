/*
 * Builds the form's labelled fields, with OK and Cancel inside Panel1.
 */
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
			// lbl_tel1
			//
			this.lbl_tel1.Location = new Point(96, 12);
			this.lbl_tel1.Name = "lbl_tel1";
			this.lbl_tel1.Size = new Size(300, 20);
			this.lbl_tel1.TabIndex = 0;
			this.lbl_tel1.Text = "";
			this.lbl_tel1.AutoSize = false;
			this.Controls.Add(this.lbl_tel1);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 40);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(80, 20);
			this.Label1.TabIndex = 1;
			this.Label1.Text = "名前";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// tbx_name
			//
			this.tbx_name.Location = new Point(96, 37);
			this.tbx_name.Name = "tbx_name";
			this.tbx_name.Size = new Size(300, 22);
			this.tbx_name.TabIndex = 2;
			this.Controls.Add(this.tbx_name);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 68);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(80, 20);
			this.Label2.TabIndex = 3;
			this.Label2.Text = "役割";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// cbbx_type
			//
			this.cbbx_type.Location = new Point(96, 65);
			this.cbbx_type.Name = "cbbx_type";
			this.cbbx_type.Size = new Size(150, 22);
			this.cbbx_type.TabIndex = 4;
			this.Controls.Add(this.cbbx_type);
			//
			// Label3
			//
			this.Label3.Location = new Point(12, 96);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(80, 20);
			this.Label3.TabIndex = 5;
			this.Label3.Text = "住所";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// tbx_addr
			//
			this.tbx_addr.Location = new Point(96, 93);
			this.tbx_addr.Name = "tbx_addr";
			this.tbx_addr.Size = new Size(300, 22);
			this.tbx_addr.TabIndex = 6;
			this.Controls.Add(this.tbx_addr);
			//
			// Label4
			//
			this.Label4.Location = new Point(12, 124);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(80, 20);
			this.Label4.TabIndex = 7;
			this.Label4.Text = "電話番号1";
			this.Label4.AutoSize = false;
			this.Controls.Add(this.Label4);
			//
			// tbx_tel1
			//
			this.tbx_tel1.Location = new Point(96, 121);
			this.tbx_tel1.Name = "tbx_tel1";
			this.tbx_tel1.Size = new Size(150, 22);
			this.tbx_tel1.TabIndex = 8;
			this.Controls.Add(this.tbx_tel1);
			//
			// cbbx_teltype1
			//
			this.cbbx_teltype1.Location = new Point(252, 121);
			this.cbbx_teltype1.Name = "cbbx_teltype1";
			this.cbbx_teltype1.Size = new Size(100, 22);
			this.cbbx_teltype1.TabIndex = 9;
			this.Controls.Add(this.cbbx_teltype1);
			//
			// Label5
			//
			this.Label5.Location = new Point(12, 152);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(80, 20);
			this.Label5.TabIndex = 10;
			this.Label5.Text = "電話番号2";
			this.Label5.AutoSize = false;
			this.Controls.Add(this.Label5);
			//
			// tbx_tel2
			//
			this.tbx_tel2.Location = new Point(96, 149);
			this.tbx_tel2.Name = "tbx_tel2";
			this.tbx_tel2.Size = new Size(150, 22);
			this.tbx_tel2.TabIndex = 11;
			this.Controls.Add(this.tbx_tel2);
			//
			// cbbx_teltype2
			//
			this.cbbx_teltype2.Location = new Point(252, 149);
			this.cbbx_teltype2.Name = "cbbx_teltype2";
			this.cbbx_teltype2.Size = new Size(100, 22);
			this.cbbx_teltype2.TabIndex = 12;
			this.Controls.Add(this.cbbx_teltype2);
			//
			// Label6
			//
			this.Label6.Location = new Point(12, 180);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(80, 20);
			this.Label6.TabIndex = 13;
			this.Label6.Text = "メモ";
			this.Label6.AutoSize = false;
			this.Controls.Add(this.Label6);
			//
			// tbx_memo
			//
			this.tbx_memo.Location = new Point(96, 177);
			this.tbx_memo.Name = "tbx_memo";
			this.tbx_memo.Size = new Size(300, 22);
			this.tbx_memo.TabIndex = 14;
			this.Controls.Add(this.tbx_memo);
			//
			// Panel1
			//
			this.Panel1.Location = new Point(12, 210);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(384, 34);
			this.Panel1.TabIndex = 15;
			this.Controls.Add(this.Panel1);
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(200, 3);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(88, 28);
			this.btn_ok.TabIndex = 0;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			this.Panel1.Controls.Add(this.btn_ok);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(296, 3);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(88, 28);
			this.btn_cancel.TabIndex = 1;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Panel1.Controls.Add(this.btn_cancel);
			//
			// DialogAddFriend
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(408, 254);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogAddFriend";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "関係者の登録";
			this.ResumeLayout(false);
		}
	}
}
