/*
 * Creates the hospital card dialog's buttons, labels, group boxes and a timer owned by the
 * components container, placing each directly on the form at fixed coordinates.
 */
using System.Drawing;
using System.Windows.Forms;
using C1.C1Report;
using g;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing.Printing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EvviZo
{
	partial class DialogPrintSettingHospCard
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel2 = new Panel();
			this.btn_preview = new Button();
			this.btn_cancel = new Button();
			this.btn_next = new Button();
			this.pnl_print = new Panel();
			this.gbx_msg = new GroupBox();
			this.lbl_msg = new Label();
			this.gbx_prt_setting = new GroupBox();
			this.lbl_land = new Label();
			this.btn_prt_setting = new Button();
			this.lbl_paper_name = new Label();
			this.lbl_prt_name = new Label();
			this.Label13 = new Label();
			this.Label14 = new Label();
			this.Label15 = new Label();
			this.lbl_msg_prtset_load = new Label();
			this.Timer1 = new Timer(this.components);
			this.btn_dummy = new Button();
			this.lbl_rotate = new Label();
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.lbl_msg_size = new Label();
			this.GroupBox1 = new GroupBox();
			this.Label3 = new Label();
			this.SuspendLayout();
			//
			// Panel2
			//
			this.Panel2.Location = new Point(12, 12);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new Size(200, 60);
			this.Panel2.TabIndex = 0;
			this.Controls.Add(this.Panel2);
			//
			// btn_preview
			//
			this.btn_preview.Location = new Point(220, 12);
			this.btn_preview.Name = "btn_preview";
			this.btn_preview.Size = new Size(90, 28);
			this.btn_preview.TabIndex = 1;
			this.btn_preview.Text = "プレビュー";
			this.btn_preview.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_preview);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(318, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(90, 28);
			this.btn_cancel.TabIndex = 2;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cancel);
			//
			// btn_next
			//
			this.btn_next.Location = new Point(416, 12);
			this.btn_next.Name = "btn_next";
			this.btn_next.Size = new Size(90, 28);
			this.btn_next.TabIndex = 3;
			this.btn_next.Text = "次へ";
			this.btn_next.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_next);
			//
			// pnl_print
			//
			this.pnl_print.Location = new Point(12, 80);
			this.pnl_print.Name = "pnl_print";
			this.pnl_print.Size = new Size(200, 60);
			this.pnl_print.TabIndex = 4;
			this.Controls.Add(this.pnl_print);
			//
			// gbx_msg
			//
			this.gbx_msg.Location = new Point(220, 80);
			this.gbx_msg.Name = "gbx_msg";
			this.gbx_msg.Size = new Size(200, 70);
			this.gbx_msg.TabIndex = 5;
			this.gbx_msg.Text = "";
			this.Controls.Add(this.gbx_msg);
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new Point(428, 80);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new Size(120, 20);
			this.lbl_msg.TabIndex = 6;
			this.lbl_msg.Text = "";
			this.lbl_msg.AutoSize = false;
			this.Controls.Add(this.lbl_msg);
			//
			// gbx_prt_setting
			//
			this.gbx_prt_setting.Location = new Point(12, 158);
			this.gbx_prt_setting.Name = "gbx_prt_setting";
			this.gbx_prt_setting.Size = new Size(200, 70);
			this.gbx_prt_setting.TabIndex = 7;
			this.gbx_prt_setting.Text = "プリンタの設定";
			this.Controls.Add(this.gbx_prt_setting);
			//
			// lbl_land
			//
			this.lbl_land.Location = new Point(220, 158);
			this.lbl_land.Name = "lbl_land";
			this.lbl_land.Size = new Size(120, 20);
			this.lbl_land.TabIndex = 8;
			this.lbl_land.Text = "";
			this.lbl_land.AutoSize = false;
			this.Controls.Add(this.lbl_land);
			//
			// btn_prt_setting
			//
			this.btn_prt_setting.Location = new Point(348, 158);
			this.btn_prt_setting.Name = "btn_prt_setting";
			this.btn_prt_setting.Size = new Size(90, 28);
			this.btn_prt_setting.TabIndex = 9;
			this.btn_prt_setting.Text = "プリンタの設定";
			this.btn_prt_setting.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_prt_setting);
			//
			// lbl_paper_name
			//
			this.lbl_paper_name.Location = new Point(446, 158);
			this.lbl_paper_name.Name = "lbl_paper_name";
			this.lbl_paper_name.Size = new Size(120, 20);
			this.lbl_paper_name.TabIndex = 10;
			this.lbl_paper_name.Text = "";
			this.lbl_paper_name.AutoSize = false;
			this.Controls.Add(this.lbl_paper_name);
			//
			// lbl_prt_name
			//
			this.lbl_prt_name.Location = new Point(12, 236);
			this.lbl_prt_name.Name = "lbl_prt_name";
			this.lbl_prt_name.Size = new Size(120, 20);
			this.lbl_prt_name.TabIndex = 11;
			this.lbl_prt_name.Text = "";
			this.lbl_prt_name.AutoSize = false;
			this.Controls.Add(this.lbl_prt_name);
			//
			// Label13
			//
			this.Label13.Location = new Point(140, 236);
			this.Label13.Name = "Label13";
			this.Label13.Size = new Size(120, 20);
			this.Label13.TabIndex = 12;
			this.Label13.Text = "";
			this.Label13.AutoSize = false;
			this.Controls.Add(this.Label13);
			//
			// Label14
			//
			this.Label14.Location = new Point(268, 236);
			this.Label14.Name = "Label14";
			this.Label14.Size = new Size(120, 20);
			this.Label14.TabIndex = 13;
			this.Label14.Text = "";
			this.Label14.AutoSize = false;
			this.Controls.Add(this.Label14);
			//
			// Label15
			//
			this.Label15.Location = new Point(396, 236);
			this.Label15.Name = "Label15";
			this.Label15.Size = new Size(120, 20);
			this.Label15.TabIndex = 14;
			this.Label15.Text = "";
			this.Label15.AutoSize = false;
			this.Controls.Add(this.Label15);
			//
			// lbl_msg_prtset_load
			//
			this.lbl_msg_prtset_load.Location = new Point(524, 236);
			this.lbl_msg_prtset_load.Name = "lbl_msg_prtset_load";
			this.lbl_msg_prtset_load.Size = new Size(120, 20);
			this.lbl_msg_prtset_load.TabIndex = 15;
			this.lbl_msg_prtset_load.Text = "印刷設定を読み込んでいます";
			this.lbl_msg_prtset_load.AutoSize = false;
			this.Controls.Add(this.lbl_msg_prtset_load);
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new Point(12, 264);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new Size(90, 28);
			this.btn_dummy.TabIndex = 16;
			this.btn_dummy.Text = "";
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_dummy);
			//
			// lbl_rotate
			//
			this.lbl_rotate.Location = new Point(110, 264);
			this.lbl_rotate.Name = "lbl_rotate";
			this.lbl_rotate.Size = new Size(120, 20);
			this.lbl_rotate.TabIndex = 17;
			this.lbl_rotate.Text = "回転";
			this.lbl_rotate.AutoSize = false;
			this.Controls.Add(this.lbl_rotate);
			//
			// Label1
			//
			this.Label1.Location = new Point(238, 264);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 18;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// Label2
			//
			this.Label2.Location = new Point(366, 264);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 19;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// lbl_msg_size
			//
			this.lbl_msg_size.Location = new Point(494, 264);
			this.lbl_msg_size.Name = "lbl_msg_size";
			this.lbl_msg_size.Size = new Size(120, 20);
			this.lbl_msg_size.TabIndex = 20;
			this.lbl_msg_size.Text = "";
			this.lbl_msg_size.AutoSize = false;
			this.Controls.Add(this.lbl_msg_size);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(12, 300);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(200, 70);
			this.GroupBox1.TabIndex = 21;
			this.GroupBox1.Text = "";
			this.Controls.Add(this.GroupBox1);
			//
			// Label3
			//
			this.Label3.Location = new Point(220, 300);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 22;
			this.Label3.Text = "";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// DialogPrintSettingHospCard
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(656, 382);
			this.Name = "DialogPrintSettingHospCard";
			this.ResumeLayout(false);
		}
	}
}
