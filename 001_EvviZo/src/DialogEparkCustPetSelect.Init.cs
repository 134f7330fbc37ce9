/*
 * Creates the dialog's controls and places them at fixed positions.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogEparkCustPetSelect
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Label6 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.btn_cust_pet = new System.Windows.Forms.Button();
			this.btn_pet = new System.Windows.Forms.Button();
			this.lbl_msg1 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.pnl_cust_no_new = new System.Windows.Forms.Panel();
			this.lbl_p2_warn_cust_no_digit = new System.Windows.Forms.Label();
			this.lbx_p2_blank_customer_no = new System.Windows.Forms.ListBox();
			this.Label22 = new System.Windows.Forms.Label();
			this.btn_rangesave = new System.Windows.Forms.Button();
			this.btn_searchagain = new System.Windows.Forms.Button();
			this.tbx_p2_blank_no_start = new System.Windows.Forms.TextBox();
			this.Label21 = new System.Windows.Forms.Label();
			this.btn_p2_next_cust_no = new System.Windows.Forms.Button();
			this.tbx_p2_cust_no = new System.Windows.Forms.TextBox();
			this.lbl_next_cust_no = new System.Windows.Forms.Label();
			this.Label9 = new System.Windows.Forms.Label();
			this.lbl_p3_warn_cust_no_notexist = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.tbx_p3_cust_no = new System.Windows.Forms.TextBox();
			this.pnl_custpet_name = new System.Windows.Forms.Panel();
			this.tbx_p2_cust_first_name = new System.Windows.Forms.TextBox();
			this.tbx_p2_cust_family_name = new System.Windows.Forms.TextBox();
			this.lbl_p3_cust_name = new System.Windows.Forms.Label();
			this.lbl_p2_warn_petnamesize = new System.Windows.Forms.Label();
			this.lbl_warn_custnamesize = new System.Windows.Forms.Label();
			this.tbx_p2_pet_name = new System.Windows.Forms.TextBox();
			this.Label14 = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_p2_ok = new System.Windows.Forms.Button();
			this.btn_p2_cancel = new System.Windows.Forms.Button();
			this.btn_dummy = new System.Windows.Forms.Button();
			this.Label10 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.tbx_p2_pet_birthday = new System.Windows.Forms.TextBox();
			this.btn_p2_pet_calender = new System.Windows.Forms.Button();
			this.tbx_p2_pet_age = new System.Windows.Forms.TextBox();
			this.cbbx_p2_pet_sex = new System.Windows.Forms.ComboBox();
			this.cbbx_p2_pet_kind = new System.Windows.Forms.ComboBox();
			this.Label55 = new System.Windows.Forms.Label();
			this.Label16 = new System.Windows.Forms.Label();
			this.Label31 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label36 = new System.Windows.Forms.Label();
			this.tbx_p2_cust_email = new System.Windows.Forms.TextBox();
			this.GroupBox2 = new System.Windows.Forms.GroupBox();
			this.tbx_p2_cust_tel = new System.Windows.Forms.TextBox();
			this.gbx_p2_pet = new System.Windows.Forms.GroupBox();
			this.TabControl1 = new System.Windows.Forms.TabControl();
			this.TabPage1 = new System.Windows.Forms.TabPage();
			this.TabPage2 = new System.Windows.Forms.TabPage();
			this.TabPage3 = new System.Windows.Forms.TabPage();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.Button2 = new System.Windows.Forms.Button();
			this.Label7 = new System.Windows.Forms.Label();
			this.c1fg_p3_petlist = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.Panel3 = new System.Windows.Forms.Panel();
			this.btn_p3_ok = new System.Windows.Forms.Button();
			this.btn_p3_cancel = new System.Windows.Forms.Button();
			this.btn_p3_pet_add = new System.Windows.Forms.Button();
			this.Label11 = new System.Windows.Forms.Label();
			this.Label12 = new System.Windows.Forms.Label();
			this.Label13 = new System.Windows.Forms.Label();
			this.Label18 = new System.Windows.Forms.Label();
			this.Panel4 = new System.Windows.Forms.Panel();
			this.Panel5 = new System.Windows.Forms.Panel();
			this.pnl_cust_no_new.SuspendLayout();
			this.pnl_custpet_name.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.GroupBox2.SuspendLayout();
			this.gbx_p2_pet.SuspendLayout();
			this.TabControl1.SuspendLayout();
			this.TabPage1.SuspendLayout();
			this.TabPage2.SuspendLayout();
			this.TabPage3.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.Panel3.SuspendLayout();
			this.Panel4.SuspendLayout();
			this.Panel5.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.c1fg_p3_petlist).BeginInit();
			this.SuspendLayout();
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(8, 8);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(120, 20);
			this.Label6.Text = "";
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(134, 8);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(120, 20);
			this.Label5.Text = "";
			//
			// btn_cust_pet
			//
			this.btn_cust_pet.Location = new System.Drawing.Point(260, 8);
			this.btn_cust_pet.Name = "btn_cust_pet";
			this.btn_cust_pet.Size = new System.Drawing.Size(100, 30);
			this.btn_cust_pet.UseVisualStyleBackColor = true;
			this.btn_cust_pet.Text = "新規";
			//
			// btn_pet
			//
			this.btn_pet.Location = new System.Drawing.Point(366, 8);
			this.btn_pet.Name = "btn_pet";
			this.btn_pet.Size = new System.Drawing.Size(100, 30);
			this.btn_pet.UseVisualStyleBackColor = true;
			this.btn_pet.Text = "ペット";
			//
			// lbl_msg1
			//
			this.lbl_msg1.Location = new System.Drawing.Point(472, 8);
			this.lbl_msg1.Name = "lbl_msg1";
			this.lbl_msg1.Size = new System.Drawing.Size(120, 20);
			this.lbl_msg1.Text = "";
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(598, 8);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(120, 20);
			this.Label2.Text = "";
			//
			// pnl_cust_no_new
			//
			this.pnl_cust_no_new.Location = new System.Drawing.Point(8, 44);
			this.pnl_cust_no_new.Name = "pnl_cust_no_new";
			this.pnl_cust_no_new.Size = new System.Drawing.Size(460, 40);
			//
			// lbl_p2_warn_cust_no_digit
			//
			this.lbl_p2_warn_cust_no_digit.Location = new System.Drawing.Point(474, 44);
			this.lbl_p2_warn_cust_no_digit.Name = "lbl_p2_warn_cust_no_digit";
			this.lbl_p2_warn_cust_no_digit.Size = new System.Drawing.Size(120, 20);
			this.lbl_p2_warn_cust_no_digit.Text = "顧客番号の桁数が違います";
			//
			// lbx_p2_blank_customer_no
			//
			this.lbx_p2_blank_customer_no.Location = new System.Drawing.Point(600, 44);
			this.lbx_p2_blank_customer_no.Name = "lbx_p2_blank_customer_no";
			this.lbx_p2_blank_customer_no.Size = new System.Drawing.Size(200, 120);
			//
			// Label22
			//
			this.Label22.Location = new System.Drawing.Point(806, 44);
			this.Label22.Name = "Label22";
			this.Label22.Size = new System.Drawing.Size(120, 20);
			this.Label22.Text = "";
			//
			// btn_rangesave
			//
			this.btn_rangesave.Location = new System.Drawing.Point(8, 170);
			this.btn_rangesave.Name = "btn_rangesave";
			this.btn_rangesave.Size = new System.Drawing.Size(100, 30);
			this.btn_rangesave.UseVisualStyleBackColor = true;
			this.btn_rangesave.Text = "範囲保存";
			//
			// btn_searchagain
			//
			this.btn_searchagain.Location = new System.Drawing.Point(114, 170);
			this.btn_searchagain.Name = "btn_searchagain";
			this.btn_searchagain.Size = new System.Drawing.Size(100, 30);
			this.btn_searchagain.UseVisualStyleBackColor = true;
			this.btn_searchagain.Text = "再検索";
			//
			// tbx_p2_blank_no_start
			//
			this.tbx_p2_blank_no_start.Location = new System.Drawing.Point(220, 170);
			this.tbx_p2_blank_no_start.Name = "tbx_p2_blank_no_start";
			this.tbx_p2_blank_no_start.Size = new System.Drawing.Size(150, 23);
			//
			// Label21
			//
			this.Label21.Location = new System.Drawing.Point(376, 170);
			this.Label21.Name = "Label21";
			this.Label21.Size = new System.Drawing.Size(120, 20);
			this.Label21.Text = "";
			//
			// btn_p2_next_cust_no
			//
			this.btn_p2_next_cust_no.Location = new System.Drawing.Point(502, 170);
			this.btn_p2_next_cust_no.Name = "btn_p2_next_cust_no";
			this.btn_p2_next_cust_no.Size = new System.Drawing.Size(100, 30);
			this.btn_p2_next_cust_no.UseVisualStyleBackColor = true;
			this.btn_p2_next_cust_no.Text = "次の番号";
			//
			// tbx_p2_cust_no
			//
			this.tbx_p2_cust_no.Location = new System.Drawing.Point(608, 170);
			this.tbx_p2_cust_no.Name = "tbx_p2_cust_no";
			this.tbx_p2_cust_no.Size = new System.Drawing.Size(150, 23);
			//
			// lbl_next_cust_no
			//
			this.lbl_next_cust_no.Location = new System.Drawing.Point(764, 170);
			this.lbl_next_cust_no.Name = "lbl_next_cust_no";
			this.lbl_next_cust_no.Size = new System.Drawing.Size(120, 20);
			this.lbl_next_cust_no.Text = "";
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(8, 206);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(120, 20);
			this.Label9.Text = "";
			//
			// lbl_p3_warn_cust_no_notexist
			//
			this.lbl_p3_warn_cust_no_notexist.Location = new System.Drawing.Point(134, 206);
			this.lbl_p3_warn_cust_no_notexist.Name = "lbl_p3_warn_cust_no_notexist";
			this.lbl_p3_warn_cust_no_notexist.Size = new System.Drawing.Size(120, 20);
			this.lbl_p3_warn_cust_no_notexist.Text = "顧客番号が存在しません";
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(260, 206);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(120, 20);
			this.Label4.Text = "";
			//
			// tbx_p3_cust_no
			//
			this.tbx_p3_cust_no.Location = new System.Drawing.Point(386, 206);
			this.tbx_p3_cust_no.Name = "tbx_p3_cust_no";
			this.tbx_p3_cust_no.Size = new System.Drawing.Size(150, 23);
			//
			// pnl_custpet_name
			//
			this.pnl_custpet_name.Location = new System.Drawing.Point(8, 235);
			this.pnl_custpet_name.Name = "pnl_custpet_name";
			this.pnl_custpet_name.Size = new System.Drawing.Size(460, 40);
			//
			// tbx_p2_cust_first_name
			//
			this.tbx_p2_cust_first_name.Location = new System.Drawing.Point(474, 235);
			this.tbx_p2_cust_first_name.Name = "tbx_p2_cust_first_name";
			this.tbx_p2_cust_first_name.Size = new System.Drawing.Size(150, 23);
			//
			// tbx_p2_cust_family_name
			//
			this.tbx_p2_cust_family_name.Location = new System.Drawing.Point(630, 235);
			this.tbx_p2_cust_family_name.Name = "tbx_p2_cust_family_name";
			this.tbx_p2_cust_family_name.Size = new System.Drawing.Size(150, 23);
			//
			// lbl_p3_cust_name
			//
			this.lbl_p3_cust_name.Location = new System.Drawing.Point(786, 235);
			this.lbl_p3_cust_name.Name = "lbl_p3_cust_name";
			this.lbl_p3_cust_name.Size = new System.Drawing.Size(120, 20);
			this.lbl_p3_cust_name.Text = "";
			//
			// lbl_p2_warn_petnamesize
			//
			this.lbl_p2_warn_petnamesize.Location = new System.Drawing.Point(8, 281);
			this.lbl_p2_warn_petnamesize.Name = "lbl_p2_warn_petnamesize";
			this.lbl_p2_warn_petnamesize.Size = new System.Drawing.Size(120, 20);
			this.lbl_p2_warn_petnamesize.Text = "ペット名が長すぎます";
			//
			// lbl_warn_custnamesize
			//
			this.lbl_warn_custnamesize.Location = new System.Drawing.Point(134, 281);
			this.lbl_warn_custnamesize.Name = "lbl_warn_custnamesize";
			this.lbl_warn_custnamesize.Size = new System.Drawing.Size(120, 20);
			this.lbl_warn_custnamesize.Text = "名前が長すぎます";
			//
			// tbx_p2_pet_name
			//
			this.tbx_p2_pet_name.Location = new System.Drawing.Point(260, 281);
			this.tbx_p2_pet_name.Name = "tbx_p2_pet_name";
			this.tbx_p2_pet_name.Size = new System.Drawing.Size(150, 23);
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(416, 281);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(120, 20);
			this.Label14.Text = "";
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(542, 281);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(120, 20);
			this.Label1.Text = "";
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(8, 310);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(460, 40);
			//
			// btn_p2_ok
			//
			this.btn_p2_ok.Location = new System.Drawing.Point(474, 310);
			this.btn_p2_ok.Name = "btn_p2_ok";
			this.btn_p2_ok.Size = new System.Drawing.Size(100, 30);
			this.btn_p2_ok.UseVisualStyleBackColor = true;
			this.btn_p2_ok.Text = "OK";
			//
			// btn_p2_cancel
			//
			this.btn_p2_cancel.Location = new System.Drawing.Point(580, 310);
			this.btn_p2_cancel.Name = "btn_p2_cancel";
			this.btn_p2_cancel.Size = new System.Drawing.Size(100, 30);
			this.btn_p2_cancel.UseVisualStyleBackColor = true;
			this.btn_p2_cancel.Text = "キャンセル";
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(686, 310);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(100, 30);
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.btn_dummy.Text = "";
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(792, 310);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(120, 20);
			this.Label10.Text = "";
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(8, 356);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(120, 20);
			this.Label8.Text = "";
			//
			// tbx_p2_pet_birthday
			//
			this.tbx_p2_pet_birthday.Location = new System.Drawing.Point(134, 356);
			this.tbx_p2_pet_birthday.Name = "tbx_p2_pet_birthday";
			this.tbx_p2_pet_birthday.Size = new System.Drawing.Size(150, 23);
			//
			// btn_p2_pet_calender
			//
			this.btn_p2_pet_calender.Location = new System.Drawing.Point(290, 356);
			this.btn_p2_pet_calender.Name = "btn_p2_pet_calender";
			this.btn_p2_pet_calender.Size = new System.Drawing.Size(100, 30);
			this.btn_p2_pet_calender.UseVisualStyleBackColor = true;
			this.btn_p2_pet_calender.Text = "カレンダー";
			//
			// tbx_p2_pet_age
			//
			this.tbx_p2_pet_age.Location = new System.Drawing.Point(396, 356);
			this.tbx_p2_pet_age.Name = "tbx_p2_pet_age";
			this.tbx_p2_pet_age.Size = new System.Drawing.Size(150, 23);
			//
			// cbbx_p2_pet_sex
			//
			this.cbbx_p2_pet_sex.Location = new System.Drawing.Point(552, 356);
			this.cbbx_p2_pet_sex.Name = "cbbx_p2_pet_sex";
			this.cbbx_p2_pet_sex.Size = new System.Drawing.Size(150, 23);
			//
			// cbbx_p2_pet_kind
			//
			this.cbbx_p2_pet_kind.Location = new System.Drawing.Point(708, 356);
			this.cbbx_p2_pet_kind.Name = "cbbx_p2_pet_kind";
			this.cbbx_p2_pet_kind.Size = new System.Drawing.Size(150, 23);
			//
			// Label55
			//
			this.Label55.Location = new System.Drawing.Point(8, 392);
			this.Label55.Name = "Label55";
			this.Label55.Size = new System.Drawing.Size(120, 20);
			this.Label55.Text = "";
			//
			// Label16
			//
			this.Label16.Location = new System.Drawing.Point(134, 392);
			this.Label16.Name = "Label16";
			this.Label16.Size = new System.Drawing.Size(120, 20);
			this.Label16.Text = "";
			//
			// Label31
			//
			this.Label31.Location = new System.Drawing.Point(260, 392);
			this.Label31.Name = "Label31";
			this.Label31.Size = new System.Drawing.Size(120, 20);
			this.Label31.Text = "";
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(386, 392);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(120, 20);
			this.Label3.Text = "";
			//
			// Label36
			//
			this.Label36.Location = new System.Drawing.Point(512, 392);
			this.Label36.Name = "Label36";
			this.Label36.Size = new System.Drawing.Size(120, 20);
			this.Label36.Text = "";
			//
			// tbx_p2_cust_email
			//
			this.tbx_p2_cust_email.Location = new System.Drawing.Point(638, 392);
			this.tbx_p2_cust_email.Name = "tbx_p2_cust_email";
			this.tbx_p2_cust_email.Size = new System.Drawing.Size(150, 23);
			//
			// GroupBox2
			//
			this.GroupBox2.Location = new System.Drawing.Point(8, 421);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Size = new System.Drawing.Size(460, 40);
			this.GroupBox2.Text = "";
			//
			// tbx_p2_cust_tel
			//
			this.tbx_p2_cust_tel.Location = new System.Drawing.Point(474, 421);
			this.tbx_p2_cust_tel.Name = "tbx_p2_cust_tel";
			this.tbx_p2_cust_tel.Size = new System.Drawing.Size(150, 23);
			//
			// gbx_p2_pet
			//
			this.gbx_p2_pet.Location = new System.Drawing.Point(8, 467);
			this.gbx_p2_pet.Name = "gbx_p2_pet";
			this.gbx_p2_pet.Size = new System.Drawing.Size(460, 40);
			this.gbx_p2_pet.Text = "ペット";
			//
			// TabControl1
			//
			this.TabControl1.Controls.Add(this.TabPage1);
			this.TabControl1.Controls.Add(this.TabPage2);
			this.TabControl1.Controls.Add(this.TabPage3);
			this.TabControl1.Location = new System.Drawing.Point(8, 513);
			this.TabControl1.Name = "TabControl1";
			this.TabControl1.Size = new System.Drawing.Size(944, 68);
			//
			// TabPage1
			//
			this.TabPage1.Location = new System.Drawing.Point(1, 24);
			this.TabPage1.Name = "TabPage1";
			this.TabPage1.Size = new System.Drawing.Size(942, 40);
			this.TabPage1.Text = "";
			//
			// TabPage2
			//
			this.TabPage2.Location = new System.Drawing.Point(1, 24);
			this.TabPage2.Name = "TabPage2";
			this.TabPage2.Size = new System.Drawing.Size(942, 40);
			this.TabPage2.Text = "";
			//
			// TabPage3
			//
			this.TabPage3.Location = new System.Drawing.Point(1, 24);
			this.TabPage3.Name = "TabPage3";
			this.TabPage3.Size = new System.Drawing.Size(942, 40);
			this.TabPage3.Text = "";
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(8, 587);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(460, 40);
			//
			// Button2
			//
			this.Button2.Location = new System.Drawing.Point(474, 587);
			this.Button2.Name = "Button2";
			this.Button2.Size = new System.Drawing.Size(100, 30);
			this.Button2.UseVisualStyleBackColor = true;
			this.Button2.Text = "";
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(580, 587);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(120, 20);
			this.Label7.Text = "";
			//
			// c1fg_p3_petlist
			//
			this.c1fg_p3_petlist.Location = new System.Drawing.Point(8, 633);
			this.c1fg_p3_petlist.Name = "c1fg_p3_petlist";
			this.c1fg_p3_petlist.Size = new System.Drawing.Size(460, 200);
			//
			// Panel3
			//
			this.Panel3.Location = new System.Drawing.Point(474, 633);
			this.Panel3.Name = "Panel3";
			this.Panel3.Size = new System.Drawing.Size(460, 40);
			//
			// btn_p3_ok
			//
			this.btn_p3_ok.Location = new System.Drawing.Point(8, 839);
			this.btn_p3_ok.Name = "btn_p3_ok";
			this.btn_p3_ok.Size = new System.Drawing.Size(100, 30);
			this.btn_p3_ok.UseVisualStyleBackColor = true;
			this.btn_p3_ok.Text = "OK";
			//
			// btn_p3_cancel
			//
			this.btn_p3_cancel.Location = new System.Drawing.Point(114, 839);
			this.btn_p3_cancel.Name = "btn_p3_cancel";
			this.btn_p3_cancel.Size = new System.Drawing.Size(100, 30);
			this.btn_p3_cancel.UseVisualStyleBackColor = true;
			this.btn_p3_cancel.Text = "キャンセル";
			//
			// btn_p3_pet_add
			//
			this.btn_p3_pet_add.Location = new System.Drawing.Point(220, 839);
			this.btn_p3_pet_add.Name = "btn_p3_pet_add";
			this.btn_p3_pet_add.Size = new System.Drawing.Size(100, 30);
			this.btn_p3_pet_add.UseVisualStyleBackColor = true;
			this.btn_p3_pet_add.Text = "ペット追加";
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(326, 839);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(120, 20);
			this.Label11.Text = "";
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(452, 839);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(120, 20);
			this.Label12.Text = "";
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(578, 839);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(120, 20);
			this.Label13.Text = "";
			//
			// Label18
			//
			this.Label18.Location = new System.Drawing.Point(704, 839);
			this.Label18.Name = "Label18";
			this.Label18.Size = new System.Drawing.Size(120, 20);
			this.Label18.Text = "";
			//
			// Panel4
			//
			this.Panel4.Location = new System.Drawing.Point(8, 875);
			this.Panel4.Name = "Panel4";
			this.Panel4.Size = new System.Drawing.Size(460, 40);
			//
			// Panel5
			//
			this.Panel5.Location = new System.Drawing.Point(474, 875);
			this.Panel5.Name = "Panel5";
			this.Panel5.Size = new System.Drawing.Size(460, 40);
			((System.ComponentModel.ISupportInitialize)this.c1fg_p3_petlist).EndInit();
			//
			// DialogEparkCustPetSelect
			//
			this.ClientSize = new System.Drawing.Size(960, 923);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.btn_cust_pet);
			this.Controls.Add(this.btn_pet);
			this.Controls.Add(this.lbl_msg1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.pnl_cust_no_new);
			this.Controls.Add(this.lbl_p2_warn_cust_no_digit);
			this.Controls.Add(this.lbx_p2_blank_customer_no);
			this.Controls.Add(this.Label22);
			this.Controls.Add(this.btn_rangesave);
			this.Controls.Add(this.btn_searchagain);
			this.Controls.Add(this.tbx_p2_blank_no_start);
			this.Controls.Add(this.Label21);
			this.Controls.Add(this.btn_p2_next_cust_no);
			this.Controls.Add(this.tbx_p2_cust_no);
			this.Controls.Add(this.lbl_next_cust_no);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.lbl_p3_warn_cust_no_notexist);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.tbx_p3_cust_no);
			this.Controls.Add(this.pnl_custpet_name);
			this.Controls.Add(this.tbx_p2_cust_first_name);
			this.Controls.Add(this.tbx_p2_cust_family_name);
			this.Controls.Add(this.lbl_p3_cust_name);
			this.Controls.Add(this.lbl_p2_warn_petnamesize);
			this.Controls.Add(this.lbl_warn_custnamesize);
			this.Controls.Add(this.tbx_p2_pet_name);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.btn_p2_ok);
			this.Controls.Add(this.btn_p2_cancel);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.tbx_p2_pet_birthday);
			this.Controls.Add(this.btn_p2_pet_calender);
			this.Controls.Add(this.tbx_p2_pet_age);
			this.Controls.Add(this.cbbx_p2_pet_sex);
			this.Controls.Add(this.cbbx_p2_pet_kind);
			this.Controls.Add(this.Label55);
			this.Controls.Add(this.Label16);
			this.Controls.Add(this.Label31);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label36);
			this.Controls.Add(this.tbx_p2_cust_email);
			this.Controls.Add(this.GroupBox2);
			this.Controls.Add(this.tbx_p2_cust_tel);
			this.Controls.Add(this.gbx_p2_pet);
			this.Controls.Add(this.TabControl1);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.Button2);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.c1fg_p3_petlist);
			this.Controls.Add(this.Panel3);
			this.Controls.Add(this.btn_p3_ok);
			this.Controls.Add(this.btn_p3_cancel);
			this.Controls.Add(this.btn_p3_pet_add);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.Label18);
			this.Controls.Add(this.Panel4);
			this.Controls.Add(this.Panel5);
			this.Name = "DialogEparkCustPetSelect";
			this.Text = "";
			this.Panel5.ResumeLayout(false);
			this.Panel4.ResumeLayout(false);
			this.Panel3.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.TabPage3.ResumeLayout(false);
			this.TabPage2.ResumeLayout(false);
			this.TabPage1.ResumeLayout(false);
			this.TabControl1.ResumeLayout(false);
			this.gbx_p2_pet.ResumeLayout(false);
			this.GroupBox2.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.pnl_custpet_name.ResumeLayout(false);
			this.pnl_cust_no_new.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
