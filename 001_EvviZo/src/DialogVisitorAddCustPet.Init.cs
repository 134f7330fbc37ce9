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
			// tbx_cust_no_input
			//
			this.tbx_cust_no_input.Location = new Point(12, 12);
			this.tbx_cust_no_input.Name = "tbx_cust_no_input";
			this.tbx_cust_no_input.Size = new Size(200, 20);
			this.Controls.Add(this.tbx_cust_no_input);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 40);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(240, 20);
			this.Controls.Add(this.Label1);
			//
			// updown_pet_count
			//
			this.updown_pet_count.Location = new Point(12, 68);
			this.updown_pet_count.Name = "updown_pet_count";
			this.updown_pet_count.Size = new Size(200, 20);
			this.Controls.Add(this.updown_pet_count);
			//
			// tbx_custname_family
			//
			this.tbx_custname_family.Location = new Point(12, 96);
			this.tbx_custname_family.Name = "tbx_custname_family";
			this.tbx_custname_family.Size = new Size(200, 20);
			this.Controls.Add(this.tbx_custname_family);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 124);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(240, 20);
			this.Controls.Add(this.Label2);
			//
			// Label3
			//
			this.Label3.Location = new Point(12, 152);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(240, 20);
			this.Controls.Add(this.Label3);
			//
			// Label4
			//
			this.Label4.Location = new Point(12, 180);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(240, 20);
			this.Controls.Add(this.Label4);
			//
			// tbx_pet1
			//
			this.tbx_pet1.Location = new Point(4, 4);
			this.tbx_pet1.Name = "tbx_pet1";
			this.tbx_pet1.Size = new Size(200, 20);
			this.pnl_pet1.Controls.Add(this.tbx_pet1);
			//
			// tbx_pet2
			//
			this.tbx_pet2.Location = new Point(4, 4);
			this.tbx_pet2.Name = "tbx_pet2";
			this.tbx_pet2.Size = new Size(200, 20);
			this.pnl_pet2.Controls.Add(this.tbx_pet2);
			//
			// Label5
			//
			this.Label5.Location = new Point(12, 264);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(240, 20);
			this.Controls.Add(this.Label5);
			//
			// Label6
			//
			this.Label6.Location = new Point(12, 292);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(240, 20);
			this.Controls.Add(this.Label6);
			//
			// tbx_pet3
			//
			this.tbx_pet3.Location = new Point(4, 4);
			this.tbx_pet3.Name = "tbx_pet3";
			this.tbx_pet3.Size = new Size(200, 20);
			this.pnl_pet3.Controls.Add(this.tbx_pet3);
			//
			// Label7
			//
			this.Label7.Location = new Point(12, 348);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(240, 20);
			this.Controls.Add(this.Label7);
			//
			// tbx_pet4
			//
			this.tbx_pet4.Location = new Point(4, 4);
			this.tbx_pet4.Name = "tbx_pet4";
			this.tbx_pet4.Size = new Size(200, 20);
			this.pnl_pet4.Controls.Add(this.tbx_pet4);
			//
			// Label8
			//
			this.Label8.Location = new Point(12, 404);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(240, 20);
			this.Controls.Add(this.Label8);
			//
			// tbx_pet5
			//
			this.tbx_pet5.Location = new Point(4, 4);
			this.tbx_pet5.Name = "tbx_pet5";
			this.tbx_pet5.Size = new Size(200, 20);
			this.pnl_pet5.Controls.Add(this.tbx_pet5);
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(12, 460);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(120, 24);
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_ok);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(268, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(120, 24);
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cancel);
			//
			// lbl_warn_custnamesize
			//
			this.lbl_warn_custnamesize.Location = new Point(268, 44);
			this.lbl_warn_custnamesize.Name = "lbl_warn_custnamesize";
			this.lbl_warn_custnamesize.Size = new Size(240, 20);
			this.lbl_warn_custnamesize.ForeColor = Color.Red;
			this.lbl_warn_custnamesize.Visible = false;
			this.Controls.Add(this.lbl_warn_custnamesize);
			//
			// lbl_warn_petnamesize
			//
			this.lbl_warn_petnamesize.Location = new Point(268, 72);
			this.lbl_warn_petnamesize.Name = "lbl_warn_petnamesize";
			this.lbl_warn_petnamesize.Size = new Size(240, 20);
			this.lbl_warn_petnamesize.ForeColor = Color.Red;
			this.lbl_warn_petnamesize.Visible = false;
			this.Controls.Add(this.lbl_warn_petnamesize);
			//
			// lbl_cust_name
			//
			this.lbl_cust_name.Location = new Point(268, 100);
			this.lbl_cust_name.Name = "lbl_cust_name";
			this.lbl_cust_name.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_cust_name);
			//
			// Label9
			//
			this.Label9.Location = new Point(268, 128);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(240, 20);
			this.Controls.Add(this.Label9);
			//
			// tbx_customer_no
			//
			this.tbx_customer_no.Location = new Point(268, 156);
			this.tbx_customer_no.Name = "tbx_customer_no";
			this.tbx_customer_no.Size = new Size(200, 20);
			this.Controls.Add(this.tbx_customer_no);
			//
			// lbl_next_cust_no
			//
			this.lbl_next_cust_no.Location = new Point(268, 184);
			this.lbl_next_cust_no.Name = "lbl_next_cust_no";
			this.lbl_next_cust_no.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_next_cust_no);
			//
			// btn_nextnumber
			//
			this.btn_nextnumber.Location = new Point(268, 212);
			this.btn_nextnumber.Name = "btn_nextnumber";
			this.btn_nextnumber.Size = new Size(120, 24);
			this.btn_nextnumber.Text = "次の番号";
			this.btn_nextnumber.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_nextnumber);
			//
			// Label22
			//
			this.Label22.Location = new Point(268, 244);
			this.Label22.Name = "Label22";
			this.Label22.Size = new Size(240, 20);
			this.Controls.Add(this.Label22);
			//
			// btn_rangesave
			//
			this.btn_rangesave.Location = new Point(268, 272);
			this.btn_rangesave.Name = "btn_rangesave";
			this.btn_rangesave.Size = new Size(120, 24);
			this.btn_rangesave.Text = "範囲保存";
			this.btn_rangesave.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_rangesave);
			//
			// btn_searchagain
			//
			this.btn_searchagain.Location = new Point(268, 304);
			this.btn_searchagain.Name = "btn_searchagain";
			this.btn_searchagain.Size = new Size(120, 24);
			this.btn_searchagain.Text = "再検索";
			this.btn_searchagain.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_searchagain);
			//
			// tbx_blank_no_start
			//
			this.tbx_blank_no_start.Location = new Point(268, 336);
			this.tbx_blank_no_start.Name = "tbx_blank_no_start";
			this.tbx_blank_no_start.Size = new Size(200, 20);
			this.Controls.Add(this.tbx_blank_no_start);
			//
			// Label21
			//
			this.Label21.Location = new Point(268, 364);
			this.Label21.Name = "Label21";
			this.Label21.Size = new Size(240, 20);
			this.Controls.Add(this.Label21);
			//
			// lbx_blank_customer_no
			//
			this.lbx_blank_customer_no.Location = new Point(268, 392);
			this.lbx_blank_customer_no.Name = "lbx_blank_customer_no";
			this.lbx_blank_customer_no.Size = new Size(560, 240);
			this.Controls.Add(this.lbx_blank_customer_no);
			//
			// tbx_custname_first
			//
			this.tbx_custname_first.Location = new Point(844, 12);
			this.tbx_custname_first.Name = "tbx_custname_first";
			this.tbx_custname_first.Size = new Size(200, 20);
			this.Controls.Add(this.tbx_custname_first);
			//
			// lbl_warn_cust_no_digit
			//
			this.lbl_warn_cust_no_digit.Location = new Point(844, 40);
			this.lbl_warn_cust_no_digit.Name = "lbl_warn_cust_no_digit";
			this.lbl_warn_cust_no_digit.Size = new Size(240, 20);
			this.lbl_warn_cust_no_digit.ForeColor = Color.Red;
			this.lbl_warn_cust_no_digit.Visible = false;
			this.Controls.Add(this.lbl_warn_cust_no_digit);
			//
			// lbl_warn_cust_no_notexist
			//
			this.lbl_warn_cust_no_notexist.Location = new Point(844, 68);
			this.lbl_warn_cust_no_notexist.Name = "lbl_warn_cust_no_notexist";
			this.lbl_warn_cust_no_notexist.Size = new Size(240, 20);
			this.lbl_warn_cust_no_notexist.ForeColor = Color.Red;
			this.lbl_warn_cust_no_notexist.Visible = false;
			this.Controls.Add(this.lbl_warn_cust_no_notexist);
			//
			// pnl_pet2
			//
			this.pnl_pet2.Location = new Point(1070, 48);
			this.pnl_pet2.Name = "pnl_pet2";
			this.pnl_pet2.Size = new Size(208, 28);
			this.Controls.Add(this.pnl_pet2);
			//
			// pnl_pet3
			//
			this.pnl_pet3.Location = new Point(1070, 84);
			this.pnl_pet3.Name = "pnl_pet3";
			this.pnl_pet3.Size = new Size(208, 28);
			this.Controls.Add(this.pnl_pet3);
			//
			// pnl_pet4
			//
			this.pnl_pet4.Location = new Point(1070, 120);
			this.pnl_pet4.Name = "pnl_pet4";
			this.pnl_pet4.Size = new Size(208, 28);
			this.Controls.Add(this.pnl_pet4);
			//
			// pnl_pet5
			//
			this.pnl_pet5.Location = new Point(1070, 156);
			this.pnl_pet5.Name = "pnl_pet5";
			this.pnl_pet5.Size = new Size(208, 28);
			this.Controls.Add(this.pnl_pet5);
			//
			// pnl_pet1
			//
			this.pnl_pet1.Location = new Point(1070, 12);
			this.pnl_pet1.Name = "pnl_pet1";
			this.pnl_pet1.Size = new Size(208, 28);
			this.Controls.Add(this.pnl_pet1);
			//
			// Panel1
			//
			this.Panel1.Location = new Point(844, 176);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(200, 8);
			this.Controls.Add(this.Panel1);
			//
			// pnl_custpet_name
			//
			this.pnl_custpet_name.Location = new Point(844, 192);
			this.pnl_custpet_name.Name = "pnl_custpet_name";
			this.pnl_custpet_name.Size = new Size(200, 8);
			this.Controls.Add(this.pnl_custpet_name);
			//
			// pnl_cust_no_input
			//
			this.pnl_cust_no_input.Location = new Point(844, 208);
			this.pnl_cust_no_input.Name = "pnl_cust_no_input";
			this.pnl_cust_no_input.Size = new Size(200, 8);
			this.Controls.Add(this.pnl_cust_no_input);
			//
			// pnl_cust_no_new
			//
			this.pnl_cust_no_new.Location = new Point(844, 224);
			this.pnl_cust_no_new.Name = "pnl_cust_no_new";
			this.pnl_cust_no_new.Size = new Size(200, 8);
			this.Controls.Add(this.pnl_cust_no_new);
			//
			// DialogVisitorAddCustPet
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(1290, 652);
			this.AcceptButton = this.btn_ok;
			this.CancelButton = this.btn_cancel;
			this.Name = "DialogVisitorAddCustPet";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "顧客・ペット登録";
			this.ResumeLayout(false);
		}
	}
}
