/*
 * Lays out the utility dialog at fixed positions; Escape presses btn_close.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogUtilitySelect
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.Label1 = new System.Windows.Forms.Label();
			this.lbl_another_sys_descript = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.btn_close = new System.Windows.Forms.Button();
			this.btn_another_sys = new System.Windows.Forms.Button();
			this.lbl_another_sys_warn = new System.Windows.Forms.Label();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.btn_updater = new System.Windows.Forms.Button();
			this.Label2 = new System.Windows.Forms.Label();
			this.gbx_update = new System.Windows.Forms.GroupBox();
			this.btn_update_check = new System.Windows.Forms.Button();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.GroupBox2 = new System.Windows.Forms.GroupBox();
			this.gbx_others = new System.Windows.Forms.GroupBox();
			this.btn_others = new System.Windows.Forms.Button();
			this.GroupBox6 = new System.Windows.Forms.GroupBox();
			this.lbl_others_descript = new System.Windows.Forms.Label();
			this.lbl_others_warn = new System.Windows.Forms.Label();
			this.Label7 = new System.Windows.Forms.Label();
			this.c1fg_others = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.gbx_file_output = new System.Windows.Forms.GroupBox();
			this.btn_file_output = new System.Windows.Forms.Button();
			this.GroupBox5 = new System.Windows.Forms.GroupBox();
			this.lbl_file_descript = new System.Windows.Forms.Label();
			this.lbl_file_warn = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.c1fg_file_output = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.gbx_another_sys = new System.Windows.Forms.GroupBox();
			this.c1fg_another_sys = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.Label8 = new System.Windows.Forms.Label();
			this.gbx_folder = new System.Windows.Forms.GroupBox();
			this.Label9 = new System.Windows.Forms.Label();
			this.btn_open_folder_log = new System.Windows.Forms.Button();
			this.btn_open_folder_pck7 = new System.Windows.Forms.Button();
			this.SuspendLayout();
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(240, 20);
			this.Controls.Add(this.Label1);
			//
			// lbl_another_sys_descript
			//
			this.lbl_another_sys_descript.Location = new Point(12, 40);
			this.lbl_another_sys_descript.Name = "lbl_another_sys_descript";
			this.lbl_another_sys_descript.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_another_sys_descript);
			//
			// Label4
			//
			this.Label4.Location = new Point(12, 68);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(240, 20);
			this.Controls.Add(this.Label4);
			//
			// btn_close
			//
			this.btn_close.Location = new Point(12, 96);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(120, 24);
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_close);
			//
			// btn_another_sys
			//
			this.btn_another_sys.Location = new Point(12, 128);
			this.btn_another_sys.Name = "btn_another_sys";
			this.btn_another_sys.Size = new Size(120, 24);
			this.btn_another_sys.Text = "実行";
			this.btn_another_sys.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_another_sys);
			//
			// lbl_another_sys_warn
			//
			this.lbl_another_sys_warn.Location = new Point(12, 160);
			this.lbl_another_sys_warn.Name = "lbl_another_sys_warn";
			this.lbl_another_sys_warn.Size = new Size(240, 20);
			this.lbl_another_sys_warn.ForeColor = Color.Red;
			this.Controls.Add(this.lbl_another_sys_warn);
			//
			// btn_updater
			//
			this.btn_updater.Location = new Point(12, 188);
			this.btn_updater.Name = "btn_updater";
			this.btn_updater.Size = new Size(120, 24);
			this.btn_updater.Text = "アップデート";
			this.btn_updater.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_updater);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 220);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(240, 20);
			this.Controls.Add(this.Label2);
			//
			// btn_update_check
			//
			this.btn_update_check.Location = new Point(12, 248);
			this.btn_update_check.Name = "btn_update_check";
			this.btn_update_check.Size = new Size(120, 24);
			this.btn_update_check.Text = "更新確認";
			this.btn_update_check.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_update_check);
			//
			// Label3
			//
			this.Label3.Location = new Point(12, 280);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(240, 20);
			this.Controls.Add(this.Label3);
			//
			// Label5
			//
			this.Label5.Location = new Point(12, 308);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(240, 20);
			this.Controls.Add(this.Label5);
			//
			// btn_others
			//
			this.btn_others.Location = new Point(12, 336);
			this.btn_others.Name = "btn_others";
			this.btn_others.Size = new Size(120, 24);
			this.btn_others.Text = "実行";
			this.btn_others.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_others);
			//
			// lbl_others_descript
			//
			this.lbl_others_descript.Location = new Point(12, 368);
			this.lbl_others_descript.Name = "lbl_others_descript";
			this.lbl_others_descript.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_others_descript);
			//
			// lbl_others_warn
			//
			this.lbl_others_warn.Location = new Point(12, 396);
			this.lbl_others_warn.Name = "lbl_others_warn";
			this.lbl_others_warn.Size = new Size(240, 20);
			this.lbl_others_warn.ForeColor = Color.Red;
			this.Controls.Add(this.lbl_others_warn);
			//
			// Label7
			//
			this.Label7.Location = new Point(12, 424);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(240, 20);
			this.Controls.Add(this.Label7);
			//
			// c1fg_others
			//
			this.c1fg_others.Location = new Point(12, 452);
			this.c1fg_others.Name = "c1fg_others";
			this.c1fg_others.Size = new Size(560, 240);
			this.Controls.Add(this.c1fg_others);
			//
			// btn_file_output
			//
			this.btn_file_output.Location = new Point(588, 12);
			this.btn_file_output.Name = "btn_file_output";
			this.btn_file_output.Size = new Size(120, 24);
			this.btn_file_output.Text = "実行";
			this.btn_file_output.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_file_output);
			//
			// lbl_file_descript
			//
			this.lbl_file_descript.Location = new Point(588, 44);
			this.lbl_file_descript.Name = "lbl_file_descript";
			this.lbl_file_descript.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_file_descript);
			//
			// lbl_file_warn
			//
			this.lbl_file_warn.Location = new Point(588, 72);
			this.lbl_file_warn.Name = "lbl_file_warn";
			this.lbl_file_warn.Size = new Size(240, 20);
			this.lbl_file_warn.ForeColor = Color.Red;
			this.Controls.Add(this.lbl_file_warn);
			//
			// Label6
			//
			this.Label6.Location = new Point(588, 100);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(240, 20);
			this.Controls.Add(this.Label6);
			//
			// c1fg_file_output
			//
			this.c1fg_file_output.Location = new Point(588, 128);
			this.c1fg_file_output.Name = "c1fg_file_output";
			this.c1fg_file_output.Size = new Size(560, 240);
			this.Controls.Add(this.c1fg_file_output);
			//
			// c1fg_another_sys
			//
			this.c1fg_another_sys.Location = new Point(588, 376);
			this.c1fg_another_sys.Name = "c1fg_another_sys";
			this.c1fg_another_sys.Size = new Size(560, 240);
			this.Controls.Add(this.c1fg_another_sys);
			//
			// Label8
			//
			this.Label8.Location = new Point(1164, 12);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(240, 20);
			this.Controls.Add(this.Label8);
			//
			// Label9
			//
			this.Label9.Location = new Point(1164, 40);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(240, 20);
			this.Controls.Add(this.Label9);
			//
			// btn_open_folder_log
			//
			this.btn_open_folder_log.Location = new Point(1164, 68);
			this.btn_open_folder_log.Name = "btn_open_folder_log";
			this.btn_open_folder_log.Size = new Size(120, 24);
			this.btn_open_folder_log.Text = "ログフォルダ";
			this.btn_open_folder_log.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_open_folder_log);
			//
			// btn_open_folder_pck7
			//
			this.btn_open_folder_pck7.Location = new Point(1164, 100);
			this.btn_open_folder_pck7.Name = "btn_open_folder_pck7";
			this.btn_open_folder_pck7.Size = new Size(120, 24);
			this.btn_open_folder_pck7.Text = "PCK7フォルダ";
			this.btn_open_folder_pck7.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_open_folder_pck7);
			//
			// Panel1
			//
			this.Panel1.Location = new Point(1164, 132);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(200, 8);
			this.Controls.Add(this.Panel1);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(1164, 148);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(200, 8);
			this.Controls.Add(this.GroupBox1);
			//
			// gbx_update
			//
			this.gbx_update.Location = new Point(1164, 164);
			this.gbx_update.Name = "gbx_update";
			this.gbx_update.Size = new Size(200, 8);
			this.Controls.Add(this.gbx_update);
			//
			// GroupBox2
			//
			this.GroupBox2.Location = new Point(1164, 180);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Size = new Size(200, 8);
			this.Controls.Add(this.GroupBox2);
			//
			// gbx_others
			//
			this.gbx_others.Location = new Point(1164, 196);
			this.gbx_others.Name = "gbx_others";
			this.gbx_others.Size = new Size(200, 8);
			this.Controls.Add(this.gbx_others);
			//
			// GroupBox6
			//
			this.GroupBox6.Location = new Point(1164, 212);
			this.GroupBox6.Name = "GroupBox6";
			this.GroupBox6.Size = new Size(200, 8);
			this.Controls.Add(this.GroupBox6);
			//
			// gbx_file_output
			//
			this.gbx_file_output.Location = new Point(1164, 228);
			this.gbx_file_output.Name = "gbx_file_output";
			this.gbx_file_output.Size = new Size(200, 8);
			this.Controls.Add(this.gbx_file_output);
			//
			// GroupBox5
			//
			this.GroupBox5.Location = new Point(1164, 244);
			this.GroupBox5.Name = "GroupBox5";
			this.GroupBox5.Size = new Size(200, 8);
			this.Controls.Add(this.GroupBox5);
			//
			// gbx_another_sys
			//
			this.gbx_another_sys.Location = new Point(1164, 260);
			this.gbx_another_sys.Name = "gbx_another_sys";
			this.gbx_another_sys.Size = new Size(200, 8);
			this.Controls.Add(this.gbx_another_sys);
			//
			// gbx_folder
			//
			this.gbx_folder.Location = new Point(1164, 276);
			this.gbx_folder.Name = "gbx_folder";
			this.gbx_folder.Size = new Size(200, 8);
			this.Controls.Add(this.gbx_folder);
			//
			// DialogUtilitySelect
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(1416, 712);
			this.CancelButton = this.btn_close;
			this.Name = "DialogUtilitySelect";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "ユーティリティ";
			this.ResumeLayout(false);
		}
	}
}
