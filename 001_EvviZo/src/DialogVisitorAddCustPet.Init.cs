/*
 * Lays out customer number, name and up to five pet-name panels.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogVisitorAddCustPet
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.tbx_cust_no_input = new System.Windows.Forms.TextBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.updown_pet_count = new System.Windows.Forms.NumericUpDown();
			this.tbx_custname_family = new System.Windows.Forms.TextBox();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.tbx_pet1 = new System.Windows.Forms.TextBox();
			this.tbx_pet2 = new System.Windows.Forms.TextBox();
			this.Label5 = new System.Windows.Forms.Label();
			this.pnl_pet2 = new System.Windows.Forms.Panel();
			this.pnl_pet3 = new System.Windows.Forms.Panel();
			this.Label6 = new System.Windows.Forms.Label();
			this.tbx_pet3 = new System.Windows.Forms.TextBox();
			this.pnl_pet4 = new System.Windows.Forms.Panel();
			this.Label7 = new System.Windows.Forms.Label();
			this.tbx_pet4 = new System.Windows.Forms.TextBox();
			this.pnl_pet5 = new System.Windows.Forms.Panel();
			this.Label8 = new System.Windows.Forms.Label();
			this.tbx_pet5 = new System.Windows.Forms.TextBox();
			this.pnl_pet1 = new System.Windows.Forms.Panel();
			this.btn_ok = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.lbl_warn_custnamesize = new System.Windows.Forms.Label();
			this.lbl_warn_petnamesize = new System.Windows.Forms.Label();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.pnl_custpet_name = new System.Windows.Forms.Panel();
			this.pnl_cust_no_input = new System.Windows.Forms.Panel();
			this.lbl_cust_name = new System.Windows.Forms.Label();
			this.pnl_cust_no_new = new System.Windows.Forms.Panel();
			this.Label9 = new System.Windows.Forms.Label();
			this.tbx_customer_no = new System.Windows.Forms.TextBox();
			this.lbl_next_cust_no = new System.Windows.Forms.Label();
			this.btn_nextnumber = new System.Windows.Forms.Button();
			this.Label22 = new System.Windows.Forms.Label();
			this.btn_rangesave = new System.Windows.Forms.Button();
			this.btn_searchagain = new System.Windows.Forms.Button();
			this.tbx_blank_no_start = new System.Windows.Forms.TextBox();
			this.Label21 = new System.Windows.Forms.Label();
			this.lbx_blank_customer_no = new System.Windows.Forms.ListBox();
			this.tbx_custname_first = new System.Windows.Forms.TextBox();
			this.lbl_warn_cust_no_digit = new System.Windows.Forms.Label();
			this.lbl_warn_cust_no_notexist = new System.Windows.Forms.Label();
			this.SuspendLayout();
			//
			// pnl_cust_no_input
			//
			this.pnl_cust_no_input.Controls.Add(this.Label1);
			this.pnl_cust_no_input.Controls.Add(this.tbx_cust_no_input);
			this.pnl_cust_no_input.Controls.Add(this.lbl_cust_name);
			this.pnl_cust_no_input.Controls.Add(this.lbl_warn_cust_no_notexist);
			this.pnl_cust_no_input.Location = new Point(12, 12);
			this.pnl_cust_no_input.Name = "pnl_cust_no_input";
			this.pnl_cust_no_input.Size = new Size(536, 60);
			this.pnl_cust_no_input.TabIndex = 0;
			//
			// Label1
			//
			this.Label1.Location = new Point(0, 6);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(80, 20);
			this.Label1.TabIndex = 0;
			this.Label1.Text = "飼主番号";
			//
			// tbx_cust_no_input
			//
			this.tbx_cust_no_input.Location = new Point(84, 3);
			this.tbx_cust_no_input.Name = "tbx_cust_no_input";
			this.tbx_cust_no_input.Size = new Size(120, 23);
			this.tbx_cust_no_input.TabIndex = 1;
			//
			// lbl_cust_name
			//
			this.lbl_cust_name.Location = new Point(212, 6);
			this.lbl_cust_name.Name = "lbl_cust_name";
			this.lbl_cust_name.Size = new Size(320, 20);
			this.lbl_cust_name.TabIndex = 2;
			this.lbl_cust_name.Text = "";
			//
			// lbl_warn_cust_no_notexist
			//
			this.lbl_warn_cust_no_notexist.ForeColor = Color.Red;
			this.lbl_warn_cust_no_notexist.Location = new Point(84, 32);
			this.lbl_warn_cust_no_notexist.Name = "lbl_warn_cust_no_notexist";
			this.lbl_warn_cust_no_notexist.Size = new Size(448, 20);
			this.lbl_warn_cust_no_notexist.TabIndex = 3;
			this.lbl_warn_cust_no_notexist.Text = "";
			this.lbl_warn_cust_no_notexist.Visible = false;
			//
			// pnl_cust_no_new
			//
			this.pnl_cust_no_new.Controls.Add(this.Label9);
			this.pnl_cust_no_new.Controls.Add(this.tbx_customer_no);
			this.pnl_cust_no_new.Controls.Add(this.btn_nextnumber);
			this.pnl_cust_no_new.Controls.Add(this.lbl_next_cust_no);
			this.pnl_cust_no_new.Controls.Add(this.lbl_warn_cust_no_digit);
			this.pnl_cust_no_new.Controls.Add(this.Label22);
			this.pnl_cust_no_new.Controls.Add(this.tbx_blank_no_start);
			this.pnl_cust_no_new.Controls.Add(this.Label21);
			this.pnl_cust_no_new.Controls.Add(this.btn_rangesave);
			this.pnl_cust_no_new.Controls.Add(this.btn_searchagain);
			this.pnl_cust_no_new.Controls.Add(this.lbx_blank_customer_no);
			this.pnl_cust_no_new.Location = new Point(12, 12);
			this.pnl_cust_no_new.Name = "pnl_cust_no_new";
			this.pnl_cust_no_new.Size = new Size(536, 200);
			this.pnl_cust_no_new.TabIndex = 1;
			//
			// Label9
			//
			this.Label9.Location = new Point(0, 6);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(80, 20);
			this.Label9.TabIndex = 0;
			this.Label9.Text = "飼主番号";
			//
			// tbx_customer_no
			//
			this.tbx_customer_no.Location = new Point(84, 3);
			this.tbx_customer_no.Name = "tbx_customer_no";
			this.tbx_customer_no.Size = new Size(120, 23);
			this.tbx_customer_no.TabIndex = 1;
			//
			// btn_nextnumber
			//
			this.btn_nextnumber.Location = new Point(210, 0);
			this.btn_nextnumber.Name = "btn_nextnumber";
			this.btn_nextnumber.Size = new Size(100, 28);
			this.btn_nextnumber.TabIndex = 2;
			this.btn_nextnumber.Text = "次の番号";
			this.btn_nextnumber.UseVisualStyleBackColor = true;
			//
			// lbl_next_cust_no
			//
			this.lbl_next_cust_no.Location = new Point(316, 6);
			this.lbl_next_cust_no.Name = "lbl_next_cust_no";
			this.lbl_next_cust_no.Size = new Size(216, 20);
			this.lbl_next_cust_no.TabIndex = 3;
			this.lbl_next_cust_no.Text = "";
			//
			// lbl_warn_cust_no_digit
			//
			this.lbl_warn_cust_no_digit.ForeColor = Color.Red;
			this.lbl_warn_cust_no_digit.Location = new Point(84, 30);
			this.lbl_warn_cust_no_digit.Name = "lbl_warn_cust_no_digit";
			this.lbl_warn_cust_no_digit.Size = new Size(448, 20);
			this.lbl_warn_cust_no_digit.TabIndex = 4;
			this.lbl_warn_cust_no_digit.Text = "飼主番号を数字で入力してください";
			this.lbl_warn_cust_no_digit.Visible = false;
			//
			// Label22
			//
			this.Label22.Location = new Point(0, 58);
			this.Label22.Name = "Label22";
			this.Label22.Size = new Size(80, 20);
			this.Label22.TabIndex = 5;
			this.Label22.Text = "空き番号";
			//
			// tbx_blank_no_start
			//
			this.tbx_blank_no_start.Location = new Point(84, 55);
			this.tbx_blank_no_start.Name = "tbx_blank_no_start";
			this.tbx_blank_no_start.Size = new Size(120, 23);
			this.tbx_blank_no_start.TabIndex = 6;
			//
			// Label21
			//
			this.Label21.Location = new Point(210, 58);
			this.Label21.Name = "Label21";
			this.Label21.Size = new Size(60, 20);
			this.Label21.TabIndex = 7;
			this.Label21.Text = "番から";
			//
			// btn_rangesave
			//
			this.btn_rangesave.Location = new Point(274, 52);
			this.btn_rangesave.Name = "btn_rangesave";
			this.btn_rangesave.Size = new Size(100, 28);
			this.btn_rangesave.TabIndex = 8;
			this.btn_rangesave.Text = "空き番号検索";
			this.btn_rangesave.UseVisualStyleBackColor = true;
			//
			// btn_searchagain
			//
			this.btn_searchagain.Location = new Point(380, 52);
			this.btn_searchagain.Name = "btn_searchagain";
			this.btn_searchagain.Size = new Size(100, 28);
			this.btn_searchagain.TabIndex = 9;
			this.btn_searchagain.Text = "続きを検索";
			this.btn_searchagain.UseVisualStyleBackColor = true;
			//
			// lbx_blank_customer_no
			//
			this.lbx_blank_customer_no.Location = new Point(84, 86);
			this.lbx_blank_customer_no.Name = "lbx_blank_customer_no";
			this.lbx_blank_customer_no.Size = new Size(290, 108);
			this.lbx_blank_customer_no.TabIndex = 10;
			//
			// pnl_custpet_name
			//
			this.pnl_custpet_name.Controls.Add(this.Label2);
			this.pnl_custpet_name.Controls.Add(this.tbx_custname_family);
			this.pnl_custpet_name.Controls.Add(this.tbx_custname_first);
			this.pnl_custpet_name.Controls.Add(this.lbl_warn_custnamesize);
			this.pnl_custpet_name.Location = new Point(12, 218);
			this.pnl_custpet_name.Name = "pnl_custpet_name";
			this.pnl_custpet_name.Size = new Size(536, 54);
			this.pnl_custpet_name.TabIndex = 2;
			//
			// Label2
			//
			this.Label2.Location = new Point(0, 6);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(80, 20);
			this.Label2.TabIndex = 0;
			this.Label2.Text = "飼主名";
			//
			// tbx_custname_family
			//
			this.tbx_custname_family.Location = new Point(84, 3);
			this.tbx_custname_family.Name = "tbx_custname_family";
			this.tbx_custname_family.Size = new Size(140, 23);
			this.tbx_custname_family.TabIndex = 1;
			//
			// tbx_custname_first
			//
			this.tbx_custname_first.Location = new Point(230, 3);
			this.tbx_custname_first.Name = "tbx_custname_first";
			this.tbx_custname_first.Size = new Size(140, 23);
			this.tbx_custname_first.TabIndex = 2;
			//
			// lbl_warn_custnamesize
			//
			this.lbl_warn_custnamesize.ForeColor = Color.Red;
			this.lbl_warn_custnamesize.Location = new Point(84, 30);
			this.lbl_warn_custnamesize.Name = "lbl_warn_custnamesize";
			this.lbl_warn_custnamesize.Size = new Size(448, 20);
			this.lbl_warn_custnamesize.TabIndex = 3;
			this.lbl_warn_custnamesize.Text = "飼主名が長すぎます";
			this.lbl_warn_custnamesize.Visible = false;
			//
			// Panel1
			//
			this.Panel1.Controls.Add(this.Label3);
			this.Panel1.Controls.Add(this.updown_pet_count);
			this.Panel1.Controls.Add(this.lbl_warn_petnamesize);
			this.Panel1.Controls.Add(this.Label4);
			this.Panel1.Controls.Add(this.pnl_pet1);
			this.Panel1.Controls.Add(this.Label5);
			this.Panel1.Controls.Add(this.pnl_pet2);
			this.Panel1.Controls.Add(this.Label6);
			this.Panel1.Controls.Add(this.pnl_pet3);
			this.Panel1.Controls.Add(this.Label7);
			this.Panel1.Controls.Add(this.pnl_pet4);
			this.Panel1.Controls.Add(this.Label8);
			this.Panel1.Controls.Add(this.pnl_pet5);
			this.Panel1.Location = new Point(12, 276);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(536, 180);
			this.Panel1.TabIndex = 3;
			//
			// Label3
			//
			this.Label3.Location = new Point(0, 6);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(80, 20);
			this.Label3.TabIndex = 0;
			this.Label3.Text = "ペット数";
			//
			// updown_pet_count
			//
			this.updown_pet_count.Location = new Point(84, 3);
			this.updown_pet_count.Name = "updown_pet_count";
			this.updown_pet_count.Size = new Size(60, 23);
			this.updown_pet_count.TabIndex = 1;
			//
			// lbl_warn_petnamesize
			//
			this.lbl_warn_petnamesize.ForeColor = Color.Red;
			this.lbl_warn_petnamesize.Location = new Point(150, 6);
			this.lbl_warn_petnamesize.Name = "lbl_warn_petnamesize";
			this.lbl_warn_petnamesize.Size = new Size(382, 20);
			this.lbl_warn_petnamesize.TabIndex = 2;
			this.lbl_warn_petnamesize.Text = "ペット名が長すぎます";
			this.lbl_warn_petnamesize.Visible = false;
			//
			// Label4
			//
			this.Label4.Location = new Point(0, 40);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(80, 20);
			this.Label4.TabIndex = 3;
			this.Label4.Text = "ペット1";
			//
			// pnl_pet1
			//
			this.pnl_pet1.Controls.Add(this.tbx_pet1);
			this.pnl_pet1.Location = new Point(84, 36);
			this.pnl_pet1.Name = "pnl_pet1";
			this.pnl_pet1.Size = new Size(208, 28);
			this.pnl_pet1.TabIndex = 4;
			//
			// tbx_pet1
			//
			this.tbx_pet1.Location = new Point(4, 2);
			this.tbx_pet1.Name = "tbx_pet1";
			this.tbx_pet1.Size = new Size(200, 23);
			this.tbx_pet1.TabIndex = 0;
			//
			// Label5
			//
			this.Label5.Location = new Point(0, 68);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(80, 20);
			this.Label5.TabIndex = 5;
			this.Label5.Text = "ペット2";
			//
			// pnl_pet2
			//
			this.pnl_pet2.Controls.Add(this.tbx_pet2);
			this.pnl_pet2.Location = new Point(84, 64);
			this.pnl_pet2.Name = "pnl_pet2";
			this.pnl_pet2.Size = new Size(208, 28);
			this.pnl_pet2.TabIndex = 6;
			//
			// tbx_pet2
			//
			this.tbx_pet2.Location = new Point(4, 2);
			this.tbx_pet2.Name = "tbx_pet2";
			this.tbx_pet2.Size = new Size(200, 23);
			this.tbx_pet2.TabIndex = 0;
			//
			// Label6
			//
			this.Label6.Location = new Point(0, 96);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(80, 20);
			this.Label6.TabIndex = 7;
			this.Label6.Text = "ペット3";
			//
			// pnl_pet3
			//
			this.pnl_pet3.Controls.Add(this.tbx_pet3);
			this.pnl_pet3.Location = new Point(84, 92);
			this.pnl_pet3.Name = "pnl_pet3";
			this.pnl_pet3.Size = new Size(208, 28);
			this.pnl_pet3.TabIndex = 8;
			//
			// tbx_pet3
			//
			this.tbx_pet3.Location = new Point(4, 2);
			this.tbx_pet3.Name = "tbx_pet3";
			this.tbx_pet3.Size = new Size(200, 23);
			this.tbx_pet3.TabIndex = 0;
			//
			// Label7
			//
			this.Label7.Location = new Point(0, 124);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(80, 20);
			this.Label7.TabIndex = 9;
			this.Label7.Text = "ペット4";
			//
			// pnl_pet4
			//
			this.pnl_pet4.Controls.Add(this.tbx_pet4);
			this.pnl_pet4.Location = new Point(84, 120);
			this.pnl_pet4.Name = "pnl_pet4";
			this.pnl_pet4.Size = new Size(208, 28);
			this.pnl_pet4.TabIndex = 10;
			//
			// tbx_pet4
			//
			this.tbx_pet4.Location = new Point(4, 2);
			this.tbx_pet4.Name = "tbx_pet4";
			this.tbx_pet4.Size = new Size(200, 23);
			this.tbx_pet4.TabIndex = 0;
			//
			// Label8
			//
			this.Label8.Location = new Point(0, 152);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(80, 20);
			this.Label8.TabIndex = 11;
			this.Label8.Text = "ペット5";
			//
			// pnl_pet5
			//
			this.pnl_pet5.Controls.Add(this.tbx_pet5);
			this.pnl_pet5.Location = new Point(84, 148);
			this.pnl_pet5.Name = "pnl_pet5";
			this.pnl_pet5.Size = new Size(208, 28);
			this.pnl_pet5.TabIndex = 12;
			//
			// tbx_pet5
			//
			this.tbx_pet5.Location = new Point(4, 2);
			this.tbx_pet5.Name = "tbx_pet5";
			this.tbx_pet5.Size = new Size(200, 23);
			this.tbx_pet5.TabIndex = 0;
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(364, 462);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(88, 28);
			this.btn_ok.TabIndex = 4;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(460, 462);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(88, 28);
			this.btn_cancel.TabIndex = 5;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// DialogVisitorAddCustPet
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(560, 502);
			this.Controls.Add(this.pnl_cust_no_input);
			this.Controls.Add(this.pnl_cust_no_new);
			this.Controls.Add(this.pnl_custpet_name);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.btn_cancel);
			this.AcceptButton = this.btn_ok;
			this.CancelButton = this.btn_cancel;
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogVisitorAddCustPet";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "顧客・ペット登録";
			this.ResumeLayout(false);
		}
	}
}
