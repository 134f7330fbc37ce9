/*
 * Places the pet-add dialog's controls at fixed positions and sizes.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogEparkPetAdd
    {
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.btn_ok = new System.Windows.Forms.Button();
            this.gbx_p2_pet = new System.Windows.Forms.GroupBox();
            this.tbx_pet_birthday = new System.Windows.Forms.TextBox();
            this.btn_pet_calender = new System.Windows.Forms.Button();
            this.tbx_p2_pet_age = new System.Windows.Forms.TextBox();
            this.cbbx_pet_sex = new System.Windows.Forms.ComboBox();
            this.cbbx_pet_kind = new System.Windows.Forms.ComboBox();
            this.tbx_pet_name = new System.Windows.Forms.TextBox();
            this.lbl_pet_warn = new System.Windows.Forms.Label();
            this.Label11 = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.Label36 = new System.Windows.Forms.Label();
            this.Label3 = new System.Windows.Forms.Label();
            this.Label55 = new System.Windows.Forms.Label();
            this.Label16 = new System.Windows.Forms.Label();
            this.Label31 = new System.Windows.Forms.Label();
            this.Label7 = new System.Windows.Forms.Label();
            this.lbl_cust_name = new System.Windows.Forms.Label();
            this.Label4 = new System.Windows.Forms.Label();
            this.lbl_cust_no = new System.Windows.Forms.Label();
            this.lbl_karte_no = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.Panel2 = new System.Windows.Forms.Panel();
            this.Panel1.SuspendLayout();
            this.gbx_p2_pet.SuspendLayout();
            this.Panel2.SuspendLayout();
            this.SuspendLayout();
            //
            // Panel1
            //
            this.Panel1.Location = new System.Drawing.Point(8, 8);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(460, 40);
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(474, 8);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.UseVisualStyleBackColor = true;
            this.btn_cancel.Text = "キャンセル";
            //
            // btn_ok
            //
            this.btn_ok.Location = new System.Drawing.Point(580, 8);
            this.btn_ok.Name = "btn_ok";
            this.btn_ok.Size = new System.Drawing.Size(100, 30);
            this.btn_ok.UseVisualStyleBackColor = true;
            this.btn_ok.Text = "OK";
            //
            // gbx_p2_pet
            //
            this.gbx_p2_pet.Location = new System.Drawing.Point(8, 54);
            this.gbx_p2_pet.Name = "gbx_p2_pet";
            this.gbx_p2_pet.Size = new System.Drawing.Size(460, 40);
            this.gbx_p2_pet.Text = "ペット";
            //
            // tbx_pet_birthday
            //
            this.tbx_pet_birthday.Location = new System.Drawing.Point(474, 54);
            this.tbx_pet_birthday.Name = "tbx_pet_birthday";
            this.tbx_pet_birthday.Size = new System.Drawing.Size(150, 23);
            //
            // btn_pet_calender
            //
            this.btn_pet_calender.Location = new System.Drawing.Point(630, 54);
            this.btn_pet_calender.Name = "btn_pet_calender";
            this.btn_pet_calender.Size = new System.Drawing.Size(100, 30);
            this.btn_pet_calender.UseVisualStyleBackColor = true;
            this.btn_pet_calender.Text = "カレンダー";
            //
            // tbx_p2_pet_age
            //
            this.tbx_p2_pet_age.Location = new System.Drawing.Point(736, 54);
            this.tbx_p2_pet_age.Name = "tbx_p2_pet_age";
            this.tbx_p2_pet_age.Size = new System.Drawing.Size(150, 23);
            //
            // cbbx_pet_sex
            //
            this.cbbx_pet_sex.Location = new System.Drawing.Point(8, 100);
            this.cbbx_pet_sex.Name = "cbbx_pet_sex";
            this.cbbx_pet_sex.Size = new System.Drawing.Size(150, 23);
            //
            // cbbx_pet_kind
            //
            this.cbbx_pet_kind.Location = new System.Drawing.Point(164, 100);
            this.cbbx_pet_kind.Name = "cbbx_pet_kind";
            this.cbbx_pet_kind.Size = new System.Drawing.Size(150, 23);
            //
            // tbx_pet_name
            //
            this.tbx_pet_name.Location = new System.Drawing.Point(320, 100);
            this.tbx_pet_name.Name = "tbx_pet_name";
            this.tbx_pet_name.Size = new System.Drawing.Size(150, 23);
            //
            // lbl_pet_warn
            //
            this.lbl_pet_warn.Location = new System.Drawing.Point(476, 100);
            this.lbl_pet_warn.Name = "lbl_pet_warn";
            this.lbl_pet_warn.Size = new System.Drawing.Size(120, 20);
            this.lbl_pet_warn.Text = "ペット名を入力してください";
            //
            // Label11
            //
            this.Label11.Location = new System.Drawing.Point(602, 100);
            this.Label11.Name = "Label11";
            this.Label11.Size = new System.Drawing.Size(120, 20);
            this.Label11.Text = "";
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(728, 100);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(120, 20);
            this.Label1.Text = "";
            //
            // Label36
            //
            this.Label36.Location = new System.Drawing.Point(8, 129);
            this.Label36.Name = "Label36";
            this.Label36.Size = new System.Drawing.Size(120, 20);
            this.Label36.Text = "";
            //
            // Label3
            //
            this.Label3.Location = new System.Drawing.Point(134, 129);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(120, 20);
            this.Label3.Text = "";
            //
            // Label55
            //
            this.Label55.Location = new System.Drawing.Point(260, 129);
            this.Label55.Name = "Label55";
            this.Label55.Size = new System.Drawing.Size(120, 20);
            this.Label55.Text = "";
            //
            // Label16
            //
            this.Label16.Location = new System.Drawing.Point(386, 129);
            this.Label16.Name = "Label16";
            this.Label16.Size = new System.Drawing.Size(120, 20);
            this.Label16.Text = "";
            //
            // Label31
            //
            this.Label31.Location = new System.Drawing.Point(512, 129);
            this.Label31.Name = "Label31";
            this.Label31.Size = new System.Drawing.Size(120, 20);
            this.Label31.Text = "";
            //
            // Label7
            //
            this.Label7.Location = new System.Drawing.Point(638, 129);
            this.Label7.Name = "Label7";
            this.Label7.Size = new System.Drawing.Size(120, 20);
            this.Label7.Text = "";
            //
            // lbl_cust_name
            //
            this.lbl_cust_name.Location = new System.Drawing.Point(764, 129);
            this.lbl_cust_name.Name = "lbl_cust_name";
            this.lbl_cust_name.Size = new System.Drawing.Size(120, 20);
            this.lbl_cust_name.Text = "";
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(8, 155);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(120, 20);
            this.Label4.Text = "";
            //
            // lbl_cust_no
            //
            this.lbl_cust_no.Location = new System.Drawing.Point(134, 155);
            this.lbl_cust_no.Name = "lbl_cust_no";
            this.lbl_cust_no.Size = new System.Drawing.Size(120, 20);
            this.lbl_cust_no.Text = "";
            //
            // lbl_karte_no
            //
            this.lbl_karte_no.Location = new System.Drawing.Point(260, 155);
            this.lbl_karte_no.Name = "lbl_karte_no";
            this.lbl_karte_no.Size = new System.Drawing.Size(120, 20);
            this.lbl_karte_no.Text = "カルテ番号";
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(386, 155);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(120, 20);
            this.Label2.Text = "";
            //
            // Panel2
            //
            this.Panel2.Location = new System.Drawing.Point(8, 181);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new System.Drawing.Size(460, 40);
            //
            // DialogEparkPetAdd
            //
            this.ClientSize = new System.Drawing.Size(960, 229);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.btn_cancel);
            this.Controls.Add(this.btn_ok);
            this.Controls.Add(this.gbx_p2_pet);
            this.Controls.Add(this.tbx_pet_birthday);
            this.Controls.Add(this.btn_pet_calender);
            this.Controls.Add(this.tbx_p2_pet_age);
            this.Controls.Add(this.cbbx_pet_sex);
            this.Controls.Add(this.cbbx_pet_kind);
            this.Controls.Add(this.tbx_pet_name);
            this.Controls.Add(this.lbl_pet_warn);
            this.Controls.Add(this.Label11);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.Label36);
            this.Controls.Add(this.Label3);
            this.Controls.Add(this.Label55);
            this.Controls.Add(this.Label16);
            this.Controls.Add(this.Label31);
            this.Controls.Add(this.Label7);
            this.Controls.Add(this.lbl_cust_name);
            this.Controls.Add(this.Label4);
            this.Controls.Add(this.lbl_cust_no);
            this.Controls.Add(this.lbl_karte_no);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.Panel2);
            this.Name = "DialogEparkPetAdd";
            this.Text = "";
            this.Panel2.ResumeLayout(false);
            this.gbx_p2_pet.ResumeLayout(false);
            this.Panel1.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
