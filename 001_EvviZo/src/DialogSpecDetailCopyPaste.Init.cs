/*
 * Creates the dialog's controls, adding each directly to the form; btn_ok returns DialogResult.OK.
 */
using System.Drawing;
using System.Windows.Forms;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	partial class DialogSpecDetailCopyPaste
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pnl_buttons = new Panel();
			this.btn_no = new Button();
			this.btn_ok = new Button();
			this.btn_yes = new Button();
			this.lbl_msg2 = new Label();
			this.cbx_paste_diagnosis = new CheckBox();
			this.pnl_copy = new Panel();
			this.Label6 = new Label();
			this.lbl_detail_count1 = new Label();
			this.pnl_paste = new Panel();
			this.Label5 = new Label();
			this.pnl_error = new Panel();
			this.Label10 = new Label();
			this.Label11 = new Label();
			this.pbx_icon1 = new PictureBox();
			this.pbx_icon2 = new PictureBox();
			this.pbx_icon3 = new PictureBox();
			this.lbl_diffmsg = new Label();
			this.Label8 = new Label();
			this.Panel4 = new Panel();
			this.Label7 = new Label();
			this.lbl_detail_count2 = new Label();
			this.Label1 = new Label();
			this.Panel3 = new Panel();
			this.Label2 = new Label();
			this.lbl_petname = new Label();
			this.Label3 = new Label();
			this.Panel2 = new Panel();
			this.Label4 = new Label();
			this.lbl_karte_no = new Label();
			this.Label12 = new Label();
			this.Panel1 = new Panel();
			this.Label13 = new Label();
			this.lbl_custname = new Label();
			this.Label15 = new Label();
			this.Panel5 = new Panel();
			this.gbx_detaildata = new GroupBox();
			this.pnl_diagnosis = new Panel();
			this.Label9 = new Label();
			this.lbl_diagnosis1 = new Label();
			this.Label16 = new Label();
			this.Label14 = new Label();
			this.lbl_diagnosis2 = new Label();
			this.GroupBox1 = new GroupBox();
			this.Label18 = new Label();
			this.Label17 = new Label();
			this.rbtn_gear = new RadioButton();
			this.rbtn_not_gear = new RadioButton();
			this.pnl_detail_data = new Panel();
			this.SuspendLayout();
			//
			// pnl_buttons
			//
			this.pnl_buttons.Location = new Point(12, 12);
			this.pnl_buttons.Name = "pnl_buttons";
			this.pnl_buttons.Size = new Size(200, 60);
			this.pnl_buttons.TabIndex = 0;
			this.Controls.Add(this.pnl_buttons);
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
			// btn_ok
			//
			this.btn_ok.Location = new Point(318, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(90, 28);
			this.btn_ok.TabIndex = 2;
			this.btn_ok.Text = "OK";
			this.btn_ok.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.btn_ok.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_ok);
			//
			// btn_yes
			//
			this.btn_yes.Location = new Point(416, 12);
			this.btn_yes.Name = "btn_yes";
			this.btn_yes.Size = new Size(90, 28);
			this.btn_yes.TabIndex = 3;
			this.btn_yes.Text = "はい";
			this.btn_yes.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_yes);
			//
			// lbl_msg2
			//
			this.lbl_msg2.Location = new Point(514, 12);
			this.lbl_msg2.Name = "lbl_msg2";
			this.lbl_msg2.Size = new Size(120, 20);
			this.lbl_msg2.TabIndex = 4;
			this.lbl_msg2.Text = "";
			this.lbl_msg2.AutoSize = false;
			this.Controls.Add(this.lbl_msg2);
			//
			// cbx_paste_diagnosis
			//
			this.cbx_paste_diagnosis.Location = new Point(12, 80);
			this.cbx_paste_diagnosis.Name = "cbx_paste_diagnosis";
			this.cbx_paste_diagnosis.Size = new Size(150, 22);
			this.cbx_paste_diagnosis.TabIndex = 5;
			this.cbx_paste_diagnosis.Text = "病名も貼り付ける";
			this.cbx_paste_diagnosis.AutoSize = false;
			this.Controls.Add(this.cbx_paste_diagnosis);
			//
			// pnl_copy
			//
			this.pnl_copy.Location = new Point(170, 80);
			this.pnl_copy.Name = "pnl_copy";
			this.pnl_copy.Size = new Size(200, 60);
			this.pnl_copy.TabIndex = 6;
			this.Controls.Add(this.pnl_copy);
			//
			// Label6
			//
			this.Label6.Location = new Point(378, 80);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(120, 20);
			this.Label6.TabIndex = 7;
			this.Label6.Text = "";
			this.Label6.AutoSize = false;
			this.Controls.Add(this.Label6);
			//
			// lbl_detail_count1
			//
			this.lbl_detail_count1.Location = new Point(506, 80);
			this.lbl_detail_count1.Name = "lbl_detail_count1";
			this.lbl_detail_count1.Size = new Size(120, 20);
			this.lbl_detail_count1.TabIndex = 8;
			this.lbl_detail_count1.Text = "";
			this.lbl_detail_count1.AutoSize = false;
			this.Controls.Add(this.lbl_detail_count1);
			//
			// pnl_paste
			//
			this.pnl_paste.Location = new Point(12, 148);
			this.pnl_paste.Name = "pnl_paste";
			this.pnl_paste.Size = new Size(200, 60);
			this.pnl_paste.TabIndex = 9;
			this.Controls.Add(this.pnl_paste);
			//
			// Label5
			//
			this.Label5.Location = new Point(220, 148);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(120, 20);
			this.Label5.TabIndex = 10;
			this.Label5.Text = "";
			this.Label5.AutoSize = false;
			this.Controls.Add(this.Label5);
			//
			// pnl_error
			//
			this.pnl_error.Location = new Point(348, 148);
			this.pnl_error.Name = "pnl_error";
			this.pnl_error.Size = new Size(200, 60);
			this.pnl_error.TabIndex = 11;
			this.Controls.Add(this.pnl_error);
			//
			// Label10
			//
			this.Label10.Location = new Point(12, 216);
			this.Label10.Name = "Label10";
			this.Label10.Size = new Size(120, 20);
			this.Label10.TabIndex = 12;
			this.Label10.Text = "";
			this.Label10.AutoSize = false;
			this.Controls.Add(this.Label10);
			//
			// Label11
			//
			this.Label11.Location = new Point(140, 216);
			this.Label11.Name = "Label11";
			this.Label11.Size = new Size(120, 20);
			this.Label11.TabIndex = 13;
			this.Label11.Text = "";
			this.Label11.AutoSize = false;
			this.Controls.Add(this.Label11);
			//
			// pbx_icon1
			//
			this.pbx_icon1.Location = new Point(268, 216);
			this.pbx_icon1.Name = "pbx_icon1";
			this.pbx_icon1.Size = new Size(48, 48);
			this.pbx_icon1.TabIndex = 14;
			this.Controls.Add(this.pbx_icon1);
			//
			// pbx_icon2
			//
			this.pbx_icon2.Location = new Point(324, 216);
			this.pbx_icon2.Name = "pbx_icon2";
			this.pbx_icon2.Size = new Size(48, 48);
			this.pbx_icon2.TabIndex = 15;
			this.Controls.Add(this.pbx_icon2);
			//
			// pbx_icon3
			//
			this.pbx_icon3.Location = new Point(380, 216);
			this.pbx_icon3.Name = "pbx_icon3";
			this.pbx_icon3.Size = new Size(48, 48);
			this.pbx_icon3.TabIndex = 16;
			this.Controls.Add(this.pbx_icon3);
			//
			// lbl_diffmsg
			//
			this.lbl_diffmsg.Location = new Point(436, 216);
			this.lbl_diffmsg.Name = "lbl_diffmsg";
			this.lbl_diffmsg.Size = new Size(120, 20);
			this.lbl_diffmsg.TabIndex = 17;
			this.lbl_diffmsg.Text = "カルテ番号が異なります";
			this.lbl_diffmsg.AutoSize = false;
			this.Controls.Add(this.lbl_diffmsg);
			//
			// Label8
			//
			this.Label8.Location = new Point(12, 272);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(120, 20);
			this.Label8.TabIndex = 18;
			this.Label8.Text = "";
			this.Label8.AutoSize = false;
			this.Controls.Add(this.Label8);
			//
			// Panel4
			//
			this.Panel4.Location = new Point(140, 272);
			this.Panel4.Name = "Panel4";
			this.Panel4.Size = new Size(200, 60);
			this.Panel4.TabIndex = 19;
			this.Controls.Add(this.Panel4);
			//
			// Label7
			//
			this.Label7.Location = new Point(348, 272);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(120, 20);
			this.Label7.TabIndex = 20;
			this.Label7.Text = "";
			this.Label7.AutoSize = false;
			this.Controls.Add(this.Label7);
			//
			// lbl_detail_count2
			//
			this.lbl_detail_count2.Location = new Point(476, 272);
			this.lbl_detail_count2.Name = "lbl_detail_count2";
			this.lbl_detail_count2.Size = new Size(120, 20);
			this.lbl_detail_count2.TabIndex = 21;
			this.lbl_detail_count2.Text = "";
			this.lbl_detail_count2.AutoSize = false;
			this.Controls.Add(this.lbl_detail_count2);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 340);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 22;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// Panel3
			//
			this.Panel3.Location = new Point(140, 340);
			this.Panel3.Name = "Panel3";
			this.Panel3.Size = new Size(200, 60);
			this.Panel3.TabIndex = 23;
			this.Controls.Add(this.Panel3);
			//
			// Label2
			//
			this.Label2.Location = new Point(348, 340);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 24;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// lbl_petname
			//
			this.lbl_petname.Location = new Point(476, 340);
			this.lbl_petname.Name = "lbl_petname";
			this.lbl_petname.Size = new Size(120, 20);
			this.lbl_petname.TabIndex = 25;
			this.lbl_petname.Text = "";
			this.lbl_petname.AutoSize = false;
			this.Controls.Add(this.lbl_petname);
			//
			// Label3
			//
			this.Label3.Location = new Point(12, 408);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 26;
			this.Label3.Text = "";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// Panel2
			//
			this.Panel2.Location = new Point(140, 408);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new Size(200, 60);
			this.Panel2.TabIndex = 27;
			this.Controls.Add(this.Panel2);
			//
			// Label4
			//
			this.Label4.Location = new Point(348, 408);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(120, 20);
			this.Label4.TabIndex = 28;
			this.Label4.Text = "";
			this.Label4.AutoSize = false;
			this.Controls.Add(this.Label4);
			//
			// lbl_karte_no
			//
			this.lbl_karte_no.Location = new Point(476, 408);
			this.lbl_karte_no.Name = "lbl_karte_no";
			this.lbl_karte_no.Size = new Size(120, 20);
			this.lbl_karte_no.TabIndex = 29;
			this.lbl_karte_no.Text = "";
			this.lbl_karte_no.AutoSize = false;
			this.Controls.Add(this.lbl_karte_no);
			//
			// Label12
			//
			this.Label12.Location = new Point(12, 476);
			this.Label12.Name = "Label12";
			this.Label12.Size = new Size(120, 20);
			this.Label12.TabIndex = 30;
			this.Label12.Text = "";
			this.Label12.AutoSize = false;
			this.Controls.Add(this.Label12);
			//
			// Panel1
			//
			this.Panel1.Location = new Point(140, 476);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(200, 60);
			this.Panel1.TabIndex = 31;
			this.Controls.Add(this.Panel1);
			//
			// Label13
			//
			this.Label13.Location = new Point(348, 476);
			this.Label13.Name = "Label13";
			this.Label13.Size = new Size(120, 20);
			this.Label13.TabIndex = 32;
			this.Label13.Text = "";
			this.Label13.AutoSize = false;
			this.Controls.Add(this.Label13);
			//
			// lbl_custname
			//
			this.lbl_custname.Location = new Point(476, 476);
			this.lbl_custname.Name = "lbl_custname";
			this.lbl_custname.Size = new Size(120, 20);
			this.lbl_custname.TabIndex = 33;
			this.lbl_custname.Text = "";
			this.lbl_custname.AutoSize = false;
			this.Controls.Add(this.lbl_custname);
			//
			// Label15
			//
			this.Label15.Location = new Point(12, 544);
			this.Label15.Name = "Label15";
			this.Label15.Size = new Size(120, 20);
			this.Label15.TabIndex = 34;
			this.Label15.Text = "";
			this.Label15.AutoSize = false;
			this.Controls.Add(this.Label15);
			//
			// Panel5
			//
			this.Panel5.Location = new Point(140, 544);
			this.Panel5.Name = "Panel5";
			this.Panel5.Size = new Size(200, 60);
			this.Panel5.TabIndex = 35;
			this.Controls.Add(this.Panel5);
			//
			// gbx_detaildata
			//
			this.gbx_detaildata.Location = new Point(348, 544);
			this.gbx_detaildata.Name = "gbx_detaildata";
			this.gbx_detaildata.Size = new Size(200, 70);
			this.gbx_detaildata.TabIndex = 36;
			this.gbx_detaildata.Text = "明細データ";
			this.Controls.Add(this.gbx_detaildata);
			//
			// pnl_diagnosis
			//
			this.pnl_diagnosis.Location = new Point(12, 622);
			this.pnl_diagnosis.Name = "pnl_diagnosis";
			this.pnl_diagnosis.Size = new Size(200, 60);
			this.pnl_diagnosis.TabIndex = 37;
			this.Controls.Add(this.pnl_diagnosis);
			//
			// Label9
			//
			this.Label9.Location = new Point(220, 622);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(120, 20);
			this.Label9.TabIndex = 38;
			this.Label9.Text = "";
			this.Label9.AutoSize = false;
			this.Controls.Add(this.Label9);
			//
			// lbl_diagnosis1
			//
			this.lbl_diagnosis1.Location = new Point(348, 622);
			this.lbl_diagnosis1.Name = "lbl_diagnosis1";
			this.lbl_diagnosis1.Size = new Size(120, 20);
			this.lbl_diagnosis1.TabIndex = 39;
			this.lbl_diagnosis1.Text = "";
			this.lbl_diagnosis1.AutoSize = false;
			this.Controls.Add(this.lbl_diagnosis1);
			//
			// Label16
			//
			this.Label16.Location = new Point(476, 622);
			this.Label16.Name = "Label16";
			this.Label16.Size = new Size(120, 20);
			this.Label16.TabIndex = 40;
			this.Label16.Text = "";
			this.Label16.AutoSize = false;
			this.Controls.Add(this.Label16);
			//
			// Label14
			//
			this.Label14.Location = new Point(12, 690);
			this.Label14.Name = "Label14";
			this.Label14.Size = new Size(120, 20);
			this.Label14.TabIndex = 41;
			this.Label14.Text = "";
			this.Label14.AutoSize = false;
			this.Controls.Add(this.Label14);
			//
			// lbl_diagnosis2
			//
			this.lbl_diagnosis2.Location = new Point(140, 690);
			this.lbl_diagnosis2.Name = "lbl_diagnosis2";
			this.lbl_diagnosis2.Size = new Size(120, 20);
			this.lbl_diagnosis2.TabIndex = 42;
			this.lbl_diagnosis2.Text = "";
			this.lbl_diagnosis2.AutoSize = false;
			this.Controls.Add(this.lbl_diagnosis2);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(268, 690);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(200, 70);
			this.GroupBox1.TabIndex = 43;
			this.GroupBox1.Text = "";
			this.Controls.Add(this.GroupBox1);
			//
			// Label18
			//
			this.Label18.Location = new Point(476, 690);
			this.Label18.Name = "Label18";
			this.Label18.Size = new Size(120, 20);
			this.Label18.TabIndex = 44;
			this.Label18.Text = "";
			this.Label18.AutoSize = false;
			this.Controls.Add(this.Label18);
			//
			// Label17
			//
			this.Label17.Location = new Point(12, 768);
			this.Label17.Name = "Label17";
			this.Label17.Size = new Size(120, 20);
			this.Label17.TabIndex = 45;
			this.Label17.Text = "";
			this.Label17.AutoSize = false;
			this.Controls.Add(this.Label17);
			//
			// rbtn_gear
			//
			this.rbtn_gear.Location = new Point(140, 768);
			this.rbtn_gear.Name = "rbtn_gear";
			this.rbtn_gear.Size = new Size(150, 22);
			this.rbtn_gear.TabIndex = 46;
			this.rbtn_gear.Text = "";
			this.rbtn_gear.AutoSize = false;
			this.Controls.Add(this.rbtn_gear);
			//
			// rbtn_not_gear
			//
			this.rbtn_not_gear.Location = new Point(298, 768);
			this.rbtn_not_gear.Name = "rbtn_not_gear";
			this.rbtn_not_gear.Size = new Size(150, 22);
			this.rbtn_not_gear.TabIndex = 47;
			this.rbtn_not_gear.Text = "";
			this.rbtn_not_gear.AutoSize = false;
			this.Controls.Add(this.rbtn_not_gear);
			//
			// pnl_detail_data
			//
			this.pnl_detail_data.Location = new Point(456, 768);
			this.pnl_detail_data.Name = "pnl_detail_data";
			this.pnl_detail_data.Size = new Size(200, 60);
			this.pnl_detail_data.TabIndex = 48;
			this.Controls.Add(this.pnl_detail_data);
			//
			// DialogSpecDetailCopyPaste
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(668, 840);
			this.Name = "DialogSpecDetailCopyPaste";
			this.ResumeLayout(false);
		}
	}
}
