/*
 * Creates the dialog's controls and adds each directly to the form at a fixed position.
 */
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	partial class DialogSpecDetailLastDo
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pnl_buttons = new Panel();
			this.btn_no = new Button();
			this.btn_yes = new Button();
			this.pnl_not_do_last = new Panel();
			this.Label9 = new Label();
			this.pnl_do_last = new Panel();
			this.gbx_detaildata = new GroupBox();
			this.Panel5 = new Panel();
			this.pnl_diagnosis = new Panel();
			this.Label14 = new Label();
			this.Label10 = new Label();
			this.lbl_diagnosis2 = new Label();
			this.lbl_diagnosis1 = new Label();
			this.Label16 = new Label();
			this.Panel7 = new Panel();
			this.Label11 = new Label();
			this.lbl_consultdate = new Label();
			this.Label12 = new Label();
			this.Panel8 = new Panel();
			this.Label13 = new Label();
			this.lbl_detail_count = new Label();
			this.Label15 = new Label();
			this.Panel9 = new Panel();
			this.Label17 = new Label();
			this.lbl_karte_no = new Label();
			this.Label18 = new Label();
			this.Panel10 = new Panel();
			this.Label19 = new Label();
			this.lbl_petname = new Label();
			this.Label21 = new Label();
			this.pbx_icon1 = new PictureBox();
			this.Label22 = new Label();
			this.cbx_paste_diagnosis = new CheckBox();
			this.pbx_icon2 = new PictureBox();
			this.GroupBox1 = new GroupBox();
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.rbtn_gear = new RadioButton();
			this.rbtn_not_gear = new RadioButton();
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
			// pnl_not_do_last
			//
			this.pnl_not_do_last.Location = new Point(416, 12);
			this.pnl_not_do_last.Name = "pnl_not_do_last";
			this.pnl_not_do_last.Size = new Size(200, 60);
			this.pnl_not_do_last.TabIndex = 3;
			this.Controls.Add(this.pnl_not_do_last);
			//
			// Label9
			//
			this.Label9.Location = new Point(12, 80);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(120, 20);
			this.Label9.TabIndex = 4;
			this.Label9.Text = "";
			this.Label9.AutoSize = false;
			this.Controls.Add(this.Label9);
			//
			// pnl_do_last
			//
			this.pnl_do_last.Location = new Point(140, 80);
			this.pnl_do_last.Name = "pnl_do_last";
			this.pnl_do_last.Size = new Size(200, 60);
			this.pnl_do_last.TabIndex = 5;
			this.Controls.Add(this.pnl_do_last);
			//
			// gbx_detaildata
			//
			this.gbx_detaildata.Location = new Point(348, 80);
			this.gbx_detaildata.Name = "gbx_detaildata";
			this.gbx_detaildata.Size = new Size(200, 70);
			this.gbx_detaildata.TabIndex = 6;
			this.gbx_detaildata.Text = "明細データ";
			this.Controls.Add(this.gbx_detaildata);
			//
			// Panel5
			//
			this.Panel5.Location = new Point(12, 158);
			this.Panel5.Name = "Panel5";
			this.Panel5.Size = new Size(200, 60);
			this.Panel5.TabIndex = 7;
			this.Controls.Add(this.Panel5);
			//
			// pnl_diagnosis
			//
			this.pnl_diagnosis.Location = new Point(220, 158);
			this.pnl_diagnosis.Name = "pnl_diagnosis";
			this.pnl_diagnosis.Size = new Size(200, 60);
			this.pnl_diagnosis.TabIndex = 8;
			this.Controls.Add(this.pnl_diagnosis);
			//
			// Label14
			//
			this.Label14.Location = new Point(428, 158);
			this.Label14.Name = "Label14";
			this.Label14.Size = new Size(120, 20);
			this.Label14.TabIndex = 9;
			this.Label14.Text = "";
			this.Label14.AutoSize = false;
			this.Controls.Add(this.Label14);
			//
			// Label10
			//
			this.Label10.Location = new Point(12, 226);
			this.Label10.Name = "Label10";
			this.Label10.Size = new Size(120, 20);
			this.Label10.TabIndex = 10;
			this.Label10.Text = "";
			this.Label10.AutoSize = false;
			this.Controls.Add(this.Label10);
			//
			// lbl_diagnosis2
			//
			this.lbl_diagnosis2.Location = new Point(140, 226);
			this.lbl_diagnosis2.Name = "lbl_diagnosis2";
			this.lbl_diagnosis2.Size = new Size(120, 20);
			this.lbl_diagnosis2.TabIndex = 11;
			this.lbl_diagnosis2.Text = "";
			this.lbl_diagnosis2.AutoSize = false;
			this.Controls.Add(this.lbl_diagnosis2);
			//
			// lbl_diagnosis1
			//
			this.lbl_diagnosis1.Location = new Point(268, 226);
			this.lbl_diagnosis1.Name = "lbl_diagnosis1";
			this.lbl_diagnosis1.Size = new Size(120, 20);
			this.lbl_diagnosis1.TabIndex = 12;
			this.lbl_diagnosis1.Text = "";
			this.lbl_diagnosis1.AutoSize = false;
			this.Controls.Add(this.lbl_diagnosis1);
			//
			// Label16
			//
			this.Label16.Location = new Point(396, 226);
			this.Label16.Name = "Label16";
			this.Label16.Size = new Size(120, 20);
			this.Label16.TabIndex = 13;
			this.Label16.Text = "";
			this.Label16.AutoSize = false;
			this.Controls.Add(this.Label16);
			//
			// Panel7
			//
			this.Panel7.Location = new Point(12, 254);
			this.Panel7.Name = "Panel7";
			this.Panel7.Size = new Size(200, 60);
			this.Panel7.TabIndex = 14;
			this.Controls.Add(this.Panel7);
			//
			// Label11
			//
			this.Label11.Location = new Point(220, 254);
			this.Label11.Name = "Label11";
			this.Label11.Size = new Size(120, 20);
			this.Label11.TabIndex = 15;
			this.Label11.Text = "";
			this.Label11.AutoSize = false;
			this.Controls.Add(this.Label11);
			//
			// lbl_consultdate
			//
			this.lbl_consultdate.Location = new Point(348, 254);
			this.lbl_consultdate.Name = "lbl_consultdate";
			this.lbl_consultdate.Size = new Size(120, 20);
			this.lbl_consultdate.TabIndex = 16;
			this.lbl_consultdate.Text = "";
			this.lbl_consultdate.AutoSize = false;
			this.Controls.Add(this.lbl_consultdate);
			//
			// Label12
			//
			this.Label12.Location = new Point(476, 254);
			this.Label12.Name = "Label12";
			this.Label12.Size = new Size(120, 20);
			this.Label12.TabIndex = 17;
			this.Label12.Text = "";
			this.Label12.AutoSize = false;
			this.Controls.Add(this.Label12);
			//
			// Panel8
			//
			this.Panel8.Location = new Point(12, 322);
			this.Panel8.Name = "Panel8";
			this.Panel8.Size = new Size(200, 60);
			this.Panel8.TabIndex = 18;
			this.Controls.Add(this.Panel8);
			//
			// Label13
			//
			this.Label13.Location = new Point(220, 322);
			this.Label13.Name = "Label13";
			this.Label13.Size = new Size(120, 20);
			this.Label13.TabIndex = 19;
			this.Label13.Text = "";
			this.Label13.AutoSize = false;
			this.Controls.Add(this.Label13);
			//
			// lbl_detail_count
			//
			this.lbl_detail_count.Location = new Point(348, 322);
			this.lbl_detail_count.Name = "lbl_detail_count";
			this.lbl_detail_count.Size = new Size(120, 20);
			this.lbl_detail_count.TabIndex = 20;
			this.lbl_detail_count.Text = "";
			this.lbl_detail_count.AutoSize = false;
			this.Controls.Add(this.lbl_detail_count);
			//
			// Label15
			//
			this.Label15.Location = new Point(476, 322);
			this.Label15.Name = "Label15";
			this.Label15.Size = new Size(120, 20);
			this.Label15.TabIndex = 21;
			this.Label15.Text = "";
			this.Label15.AutoSize = false;
			this.Controls.Add(this.Label15);
			//
			// Panel9
			//
			this.Panel9.Location = new Point(12, 390);
			this.Panel9.Name = "Panel9";
			this.Panel9.Size = new Size(200, 60);
			this.Panel9.TabIndex = 22;
			this.Controls.Add(this.Panel9);
			//
			// Label17
			//
			this.Label17.Location = new Point(220, 390);
			this.Label17.Name = "Label17";
			this.Label17.Size = new Size(120, 20);
			this.Label17.TabIndex = 23;
			this.Label17.Text = "";
			this.Label17.AutoSize = false;
			this.Controls.Add(this.Label17);
			//
			// lbl_karte_no
			//
			this.lbl_karte_no.Location = new Point(348, 390);
			this.lbl_karte_no.Name = "lbl_karte_no";
			this.lbl_karte_no.Size = new Size(120, 20);
			this.lbl_karte_no.TabIndex = 24;
			this.lbl_karte_no.Text = "";
			this.lbl_karte_no.AutoSize = false;
			this.Controls.Add(this.lbl_karte_no);
			//
			// Label18
			//
			this.Label18.Location = new Point(476, 390);
			this.Label18.Name = "Label18";
			this.Label18.Size = new Size(120, 20);
			this.Label18.TabIndex = 25;
			this.Label18.Text = "";
			this.Label18.AutoSize = false;
			this.Controls.Add(this.Label18);
			//
			// Panel10
			//
			this.Panel10.Location = new Point(12, 458);
			this.Panel10.Name = "Panel10";
			this.Panel10.Size = new Size(200, 60);
			this.Panel10.TabIndex = 26;
			this.Controls.Add(this.Panel10);
			//
			// Label19
			//
			this.Label19.Location = new Point(220, 458);
			this.Label19.Name = "Label19";
			this.Label19.Size = new Size(120, 20);
			this.Label19.TabIndex = 27;
			this.Label19.Text = "";
			this.Label19.AutoSize = false;
			this.Controls.Add(this.Label19);
			//
			// lbl_petname
			//
			this.lbl_petname.Location = new Point(348, 458);
			this.lbl_petname.Name = "lbl_petname";
			this.lbl_petname.Size = new Size(120, 20);
			this.lbl_petname.TabIndex = 28;
			this.lbl_petname.Text = "";
			this.lbl_petname.AutoSize = false;
			this.Controls.Add(this.lbl_petname);
			//
			// Label21
			//
			this.Label21.Location = new Point(476, 458);
			this.Label21.Name = "Label21";
			this.Label21.Size = new Size(120, 20);
			this.Label21.TabIndex = 29;
			this.Label21.Text = "";
			this.Label21.AutoSize = false;
			this.Controls.Add(this.Label21);
			//
			// pbx_icon1
			//
			this.pbx_icon1.Location = new Point(604, 458);
			this.pbx_icon1.Name = "pbx_icon1";
			this.pbx_icon1.Size = new Size(48, 48);
			this.pbx_icon1.TabIndex = 30;
			this.Controls.Add(this.pbx_icon1);
			//
			// Label22
			//
			this.Label22.Location = new Point(12, 526);
			this.Label22.Name = "Label22";
			this.Label22.Size = new Size(120, 20);
			this.Label22.TabIndex = 31;
			this.Label22.Text = "";
			this.Label22.AutoSize = false;
			this.Controls.Add(this.Label22);
			//
			// cbx_paste_diagnosis
			//
			this.cbx_paste_diagnosis.Location = new Point(140, 526);
			this.cbx_paste_diagnosis.Name = "cbx_paste_diagnosis";
			this.cbx_paste_diagnosis.Size = new Size(150, 22);
			this.cbx_paste_diagnosis.TabIndex = 32;
			this.cbx_paste_diagnosis.Text = "病名も貼り付ける";
			this.cbx_paste_diagnosis.AutoSize = false;
			this.Controls.Add(this.cbx_paste_diagnosis);
			//
			// pbx_icon2
			//
			this.pbx_icon2.Location = new Point(298, 526);
			this.pbx_icon2.Name = "pbx_icon2";
			this.pbx_icon2.Size = new Size(48, 48);
			this.pbx_icon2.TabIndex = 33;
			this.Controls.Add(this.pbx_icon2);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(354, 526);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(200, 70);
			this.GroupBox1.TabIndex = 34;
			this.GroupBox1.Text = "";
			this.Controls.Add(this.GroupBox1);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 604);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 35;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// Label2
			//
			this.Label2.Location = new Point(140, 604);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 36;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// rbtn_gear
			//
			this.rbtn_gear.Location = new Point(268, 604);
			this.rbtn_gear.Name = "rbtn_gear";
			this.rbtn_gear.Size = new Size(150, 22);
			this.rbtn_gear.TabIndex = 37;
			this.rbtn_gear.Text = "";
			this.rbtn_gear.AutoSize = false;
			this.Controls.Add(this.rbtn_gear);
			//
			// rbtn_not_gear
			//
			this.rbtn_not_gear.Location = new Point(426, 604);
			this.rbtn_not_gear.Name = "rbtn_not_gear";
			this.rbtn_not_gear.Size = new Size(150, 22);
			this.rbtn_not_gear.TabIndex = 38;
			this.rbtn_not_gear.Text = "";
			this.rbtn_not_gear.AutoSize = false;
			this.Controls.Add(this.rbtn_not_gear);
			//
			// DialogSpecDetailLastDo
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(664, 638);
			this.Name = "DialogSpecDetailLastDo";
			this.ResumeLayout(false);
		}
	}
}
