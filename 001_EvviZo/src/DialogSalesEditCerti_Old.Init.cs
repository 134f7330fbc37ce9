/*
 * Builds the older certificate dialog's controls, including OK and cancel buttons, and adds each
 * one directly to the form at a fixed position.
 */
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.IO;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	partial class DialogSalesEditCerti_Old
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_ok = new System.Windows.Forms.Button();
			this.pnl_edit = new System.Windows.Forms.Panel();
			this.FlowLayoutPanel1 = new System.Windows.Forms.FlowLayoutPanel();
			this.pnl_unpaid = new System.Windows.Forms.Panel();
			this.lbl_msg_unpaid2 = new System.Windows.Forms.Label();
			this.lbl_msg_unpaid1 = new System.Windows.Forms.Label();
			this.pnl_ins = new System.Windows.Forms.Panel();
			this.btn_pdf = new System.Windows.Forms.Button();
			this.lbl_msg_ins2 = new System.Windows.Forms.Label();
			this.lbl_msg_ins1 = new System.Windows.Forms.Label();
			this.pnl_pt = new System.Windows.Forms.Panel();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.Panel8 = new System.Windows.Forms.Panel();
			this.Label14 = new System.Windows.Forms.Label();
			this.Label10 = new System.Windows.Forms.Label();
			this.lbl_pt_total_op_symbol = new System.Windows.Forms.Label();
			this.lbl_pt_total_val = new System.Windows.Forms.Label();
			this.Panel7 = new System.Windows.Forms.Panel();
			this.Label9 = new System.Windows.Forms.Label();
			this.Label13 = new System.Windows.Forms.Label();
			this.lbl_pt_use_val = new System.Windows.Forms.Label();
			this.Panel6 = new System.Windows.Forms.Panel();
			this.Label8 = new System.Windows.Forms.Label();
			this.Label12 = new System.Windows.Forms.Label();
			this.lbl_pt_service_val = new System.Windows.Forms.Label();
			this.Panel5 = new System.Windows.Forms.Panel();
			this.Label7 = new System.Windows.Forms.Label();
			this.Label11 = new System.Windows.Forms.Label();
			this.lbl_pt_add_val = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.lbl_msg_pt2 = new System.Windows.Forms.Label();
			this.lbl_msg_pt1 = new System.Windows.Forms.Label();
			this.pnl_spread1 = new System.Windows.Forms.Panel();
			this.Label15 = new System.Windows.Forms.Label();
			this.Label16 = new System.Windows.Forms.Label();
			this.lbl_msg = new System.Windows.Forms.Label();
			this.pbx_icon = new System.Windows.Forms.PictureBox();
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
			// pnl_edit
			//
			this.pnl_edit.Location = new Point(416, 12);
			this.pnl_edit.Name = "pnl_edit";
			this.pnl_edit.Size = new Size(200, 60);
			this.pnl_edit.TabIndex = 3;
			this.Controls.Add(this.pnl_edit);
			//
			// FlowLayoutPanel1
			//
			this.FlowLayoutPanel1.Location = new Point(12, 80);
			this.FlowLayoutPanel1.Name = "FlowLayoutPanel1";
			this.FlowLayoutPanel1.Size = new Size(200, 60);
			this.FlowLayoutPanel1.TabIndex = 4;
			this.Controls.Add(this.FlowLayoutPanel1);
			//
			// pnl_unpaid
			//
			this.pnl_unpaid.Location = new Point(220, 80);
			this.pnl_unpaid.Name = "pnl_unpaid";
			this.pnl_unpaid.Size = new Size(200, 60);
			this.pnl_unpaid.TabIndex = 5;
			this.Controls.Add(this.pnl_unpaid);
			//
			// lbl_msg_unpaid2
			//
			this.lbl_msg_unpaid2.Location = new Point(428, 80);
			this.lbl_msg_unpaid2.Name = "lbl_msg_unpaid2";
			this.lbl_msg_unpaid2.Size = new Size(120, 20);
			this.lbl_msg_unpaid2.TabIndex = 6;
			this.lbl_msg_unpaid2.Text = "未収金があります。";
			this.lbl_msg_unpaid2.AutoSize = false;
			this.Controls.Add(this.lbl_msg_unpaid2);
			//
			// lbl_msg_unpaid1
			//
			this.lbl_msg_unpaid1.Location = new Point(12, 148);
			this.lbl_msg_unpaid1.Name = "lbl_msg_unpaid1";
			this.lbl_msg_unpaid1.Size = new Size(120, 20);
			this.lbl_msg_unpaid1.TabIndex = 7;
			this.lbl_msg_unpaid1.Text = "";
			this.lbl_msg_unpaid1.AutoSize = false;
			this.Controls.Add(this.lbl_msg_unpaid1);
			//
			// pnl_ins
			//
			this.pnl_ins.Location = new Point(140, 148);
			this.pnl_ins.Name = "pnl_ins";
			this.pnl_ins.Size = new Size(200, 60);
			this.pnl_ins.TabIndex = 8;
			this.Controls.Add(this.pnl_ins);
			//
			// btn_pdf
			//
			this.btn_pdf.Location = new Point(348, 148);
			this.btn_pdf.Name = "btn_pdf";
			this.btn_pdf.Size = new Size(90, 28);
			this.btn_pdf.TabIndex = 9;
			this.btn_pdf.Text = "PDF";
			this.btn_pdf.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_pdf);
			//
			// lbl_msg_ins2
			//
			this.lbl_msg_ins2.Location = new Point(446, 148);
			this.lbl_msg_ins2.Name = "lbl_msg_ins2";
			this.lbl_msg_ins2.Size = new Size(120, 20);
			this.lbl_msg_ins2.TabIndex = 10;
			this.lbl_msg_ins2.Text = "保険を適用します。";
			this.lbl_msg_ins2.AutoSize = false;
			this.Controls.Add(this.lbl_msg_ins2);
			//
			// lbl_msg_ins1
			//
			this.lbl_msg_ins1.Location = new Point(12, 216);
			this.lbl_msg_ins1.Name = "lbl_msg_ins1";
			this.lbl_msg_ins1.Size = new Size(120, 20);
			this.lbl_msg_ins1.TabIndex = 11;
			this.lbl_msg_ins1.Text = "";
			this.lbl_msg_ins1.AutoSize = false;
			this.Controls.Add(this.lbl_msg_ins1);
			//
			// pnl_pt
			//
			this.pnl_pt.Location = new Point(140, 216);
			this.pnl_pt.Name = "pnl_pt";
			this.pnl_pt.Size = new Size(200, 60);
			this.pnl_pt.TabIndex = 12;
			this.Controls.Add(this.pnl_pt);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(348, 216);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(200, 70);
			this.GroupBox1.TabIndex = 13;
			this.GroupBox1.Text = "";
			this.Controls.Add(this.GroupBox1);
			//
			// Panel8
			//
			this.Panel8.Location = new Point(12, 294);
			this.Panel8.Name = "Panel8";
			this.Panel8.Size = new Size(200, 60);
			this.Panel8.TabIndex = 14;
			this.Controls.Add(this.Panel8);
			//
			// Label14
			//
			this.Label14.Location = new Point(220, 294);
			this.Label14.Name = "Label14";
			this.Label14.Size = new Size(120, 20);
			this.Label14.TabIndex = 15;
			this.Label14.Text = "";
			this.Label14.AutoSize = false;
			this.Controls.Add(this.Label14);
			//
			// Label10
			//
			this.Label10.Location = new Point(348, 294);
			this.Label10.Name = "Label10";
			this.Label10.Size = new Size(120, 20);
			this.Label10.TabIndex = 16;
			this.Label10.Text = "";
			this.Label10.AutoSize = false;
			this.Controls.Add(this.Label10);
			//
			// lbl_pt_total_op_symbol
			//
			this.lbl_pt_total_op_symbol.Location = new Point(476, 294);
			this.lbl_pt_total_op_symbol.Name = "lbl_pt_total_op_symbol";
			this.lbl_pt_total_op_symbol.Size = new Size(120, 20);
			this.lbl_pt_total_op_symbol.TabIndex = 17;
			this.lbl_pt_total_op_symbol.Text = "";
			this.lbl_pt_total_op_symbol.AutoSize = false;
			this.Controls.Add(this.lbl_pt_total_op_symbol);
			//
			// lbl_pt_total_val
			//
			this.lbl_pt_total_val.Location = new Point(12, 362);
			this.lbl_pt_total_val.Name = "lbl_pt_total_val";
			this.lbl_pt_total_val.Size = new Size(120, 20);
			this.lbl_pt_total_val.TabIndex = 18;
			this.lbl_pt_total_val.Text = "";
			this.lbl_pt_total_val.AutoSize = false;
			this.Controls.Add(this.lbl_pt_total_val);
			//
			// Panel7
			//
			this.Panel7.Location = new Point(140, 362);
			this.Panel7.Name = "Panel7";
			this.Panel7.Size = new Size(200, 60);
			this.Panel7.TabIndex = 19;
			this.Controls.Add(this.Panel7);
			//
			// Label9
			//
			this.Label9.Location = new Point(348, 362);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(120, 20);
			this.Label9.TabIndex = 20;
			this.Label9.Text = "";
			this.Label9.AutoSize = false;
			this.Controls.Add(this.Label9);
			//
			// Label13
			//
			this.Label13.Location = new Point(476, 362);
			this.Label13.Name = "Label13";
			this.Label13.Size = new Size(120, 20);
			this.Label13.TabIndex = 21;
			this.Label13.Text = "";
			this.Label13.AutoSize = false;
			this.Controls.Add(this.Label13);
			//
			// lbl_pt_use_val
			//
			this.lbl_pt_use_val.Location = new Point(12, 430);
			this.lbl_pt_use_val.Name = "lbl_pt_use_val";
			this.lbl_pt_use_val.Size = new Size(120, 20);
			this.lbl_pt_use_val.TabIndex = 22;
			this.lbl_pt_use_val.Text = "";
			this.lbl_pt_use_val.AutoSize = false;
			this.Controls.Add(this.lbl_pt_use_val);
			//
			// Panel6
			//
			this.Panel6.Location = new Point(140, 430);
			this.Panel6.Name = "Panel6";
			this.Panel6.Size = new Size(200, 60);
			this.Panel6.TabIndex = 23;
			this.Controls.Add(this.Panel6);
			//
			// Label8
			//
			this.Label8.Location = new Point(348, 430);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(120, 20);
			this.Label8.TabIndex = 24;
			this.Label8.Text = "";
			this.Label8.AutoSize = false;
			this.Controls.Add(this.Label8);
			//
			// Label12
			//
			this.Label12.Location = new Point(476, 430);
			this.Label12.Name = "Label12";
			this.Label12.Size = new Size(120, 20);
			this.Label12.TabIndex = 25;
			this.Label12.Text = "";
			this.Label12.AutoSize = false;
			this.Controls.Add(this.Label12);
			//
			// lbl_pt_service_val
			//
			this.lbl_pt_service_val.Location = new Point(12, 498);
			this.lbl_pt_service_val.Name = "lbl_pt_service_val";
			this.lbl_pt_service_val.Size = new Size(120, 20);
			this.lbl_pt_service_val.TabIndex = 26;
			this.lbl_pt_service_val.Text = "";
			this.lbl_pt_service_val.AutoSize = false;
			this.Controls.Add(this.lbl_pt_service_val);
			//
			// Panel5
			//
			this.Panel5.Location = new Point(140, 498);
			this.Panel5.Name = "Panel5";
			this.Panel5.Size = new Size(200, 60);
			this.Panel5.TabIndex = 27;
			this.Controls.Add(this.Panel5);
			//
			// Label7
			//
			this.Label7.Location = new Point(348, 498);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(120, 20);
			this.Label7.TabIndex = 28;
			this.Label7.Text = "";
			this.Label7.AutoSize = false;
			this.Controls.Add(this.Label7);
			//
			// Label11
			//
			this.Label11.Location = new Point(476, 498);
			this.Label11.Name = "Label11";
			this.Label11.Size = new Size(120, 20);
			this.Label11.TabIndex = 29;
			this.Label11.Text = "";
			this.Label11.AutoSize = false;
			this.Controls.Add(this.Label11);
			//
			// lbl_pt_add_val
			//
			this.lbl_pt_add_val.Location = new Point(12, 566);
			this.lbl_pt_add_val.Name = "lbl_pt_add_val";
			this.lbl_pt_add_val.Size = new Size(120, 20);
			this.lbl_pt_add_val.TabIndex = 30;
			this.lbl_pt_add_val.Text = "";
			this.lbl_pt_add_val.AutoSize = false;
			this.Controls.Add(this.lbl_pt_add_val);
			//
			// Label6
			//
			this.Label6.Location = new Point(140, 566);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(120, 20);
			this.Label6.TabIndex = 31;
			this.Label6.Text = "";
			this.Label6.AutoSize = false;
			this.Controls.Add(this.Label6);
			//
			// lbl_msg_pt2
			//
			this.lbl_msg_pt2.Location = new Point(268, 566);
			this.lbl_msg_pt2.Name = "lbl_msg_pt2";
			this.lbl_msg_pt2.Size = new Size(120, 20);
			this.lbl_msg_pt2.TabIndex = 32;
			this.lbl_msg_pt2.Text = "ポイントを使用します。";
			this.lbl_msg_pt2.AutoSize = false;
			this.Controls.Add(this.lbl_msg_pt2);
			//
			// lbl_msg_pt1
			//
			this.lbl_msg_pt1.Location = new Point(396, 566);
			this.lbl_msg_pt1.Name = "lbl_msg_pt1";
			this.lbl_msg_pt1.Size = new Size(120, 20);
			this.lbl_msg_pt1.TabIndex = 33;
			this.lbl_msg_pt1.Text = "";
			this.lbl_msg_pt1.AutoSize = false;
			this.Controls.Add(this.lbl_msg_pt1);
			//
			// pnl_spread1
			//
			this.pnl_spread1.Location = new Point(12, 594);
			this.pnl_spread1.Name = "pnl_spread1";
			this.pnl_spread1.Size = new Size(200, 60);
			this.pnl_spread1.TabIndex = 34;
			this.Controls.Add(this.pnl_spread1);
			//
			// Label15
			//
			this.Label15.Location = new Point(220, 594);
			this.Label15.Name = "Label15";
			this.Label15.Size = new Size(120, 20);
			this.Label15.TabIndex = 35;
			this.Label15.Text = "";
			this.Label15.AutoSize = false;
			this.Controls.Add(this.Label15);
			//
			// Label16
			//
			this.Label16.Location = new Point(348, 594);
			this.Label16.Name = "Label16";
			this.Label16.Size = new Size(120, 20);
			this.Label16.TabIndex = 36;
			this.Label16.Text = "";
			this.Label16.AutoSize = false;
			this.Controls.Add(this.Label16);
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new Point(476, 594);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new Size(120, 20);
			this.lbl_msg.TabIndex = 37;
			this.lbl_msg.Text = "";
			this.lbl_msg.AutoSize = false;
			this.Controls.Add(this.lbl_msg);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new Point(604, 594);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new Size(48, 48);
			this.pbx_icon.TabIndex = 38;
			this.Controls.Add(this.pbx_icon);
			//
			// DialogSalesEditCerti_Old
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(664, 666);
			this.Name = "DialogSalesEditCerti_Old";
			this.ResumeLayout(false);
		}
	}
}
