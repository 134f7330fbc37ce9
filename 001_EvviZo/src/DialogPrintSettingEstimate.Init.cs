/*
 * Lays out the estimate print dialog in three stacked areas: a printer panel at the top with
 * printer, paper and orientation labels, a source-paper group and two message lines; a message
 * panel below it; and a button row docked to the bottom. Each container's layout is suspended
 * before its children are added and resumed only at the end, so no intermediate layout passes run.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogPrintSettingEstimate
	{
		// The designer part (InitializeComponent, which the constructor calls): the controls of DialogPrintSettingEstimate.Designer.cs, laid out
		// as the print setting of the DM screen lays out the same controls (DialogPrintSettingDm.Rest.cs), with the copy
		// check box and the focus button it adds in the button row.
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pnl_print = new Panel();
			this.gbx_prt_setting = new GroupBox();
			this.Label13 = new Label();
			this.lbl_prt_name = new Label();
			this.Label14 = new Label();
			this.lbl_paper_name = new Label();
			this.Label15 = new Label();
			this.lbl_land = new Label();
			this.btn_prt_setting = new Button();
			this.grp_src_size = new GroupBox();
			this.Label2 = new Label();
			this.lbl_src_paper_name = new Label();
			this.Label3 = new Label();
			this.lbl_src_paper_lotate = new Label();
			this.GroupBox1 = new GroupBox();
			this.lbl_msg_prtset_load = new Label();
			this.lbl_msg_prtset_not_exist = new Label();
			this.pnl_est = new Panel();
			this.gbx_msg = new GroupBox();
			this.lbl_msg = new Label();
			this.pnl_btns = new Panel();
			this.btn_preview = new Button();
			this.btn_print = new Button();
			this.btn_cancel = new Button();
			this.cbx_print_dupe = new CheckBox();
			this.btn_dummy = new Button();
			this.pnl_print.SuspendLayout();
			this.gbx_prt_setting.SuspendLayout();
			this.grp_src_size.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			this.pnl_est.SuspendLayout();
			this.gbx_msg.SuspendLayout();
			this.pnl_btns.SuspendLayout();
			this.SuspendLayout();
			//
			// pnl_print
			//
			this.pnl_print.Location = new Point(0, 0);
			this.pnl_print.Name = "pnl_print";
			this.pnl_print.Size = new Size(460, 330);
			this.pnl_print.TabIndex = 0;
			//
			// gbx_prt_setting
			//
			this.pnl_print.Controls.Add(this.gbx_prt_setting);
			this.gbx_prt_setting.Location = new Point(12, 8);
			this.gbx_prt_setting.Name = "gbx_prt_setting";
			this.gbx_prt_setting.Size = new Size(436, 120);
			this.gbx_prt_setting.TabIndex = 0;
			this.gbx_prt_setting.Text = "プリンタ";
			//
			// Label13
			//
			this.gbx_prt_setting.Controls.Add(this.Label13);
			this.Label13.Location = new Point(12, 22);
			this.Label13.Name = "Label13";
			this.Label13.Size = new Size(90, 20);
			this.Label13.TabIndex = 0;
			this.Label13.Text = "プリンタ";
			//
			// lbl_prt_name
			//
			this.gbx_prt_setting.Controls.Add(this.lbl_prt_name);
			this.lbl_prt_name.Location = new Point(104, 22);
			this.lbl_prt_name.Name = "lbl_prt_name";
			this.lbl_prt_name.Size = new Size(320, 20);
			this.lbl_prt_name.TabIndex = 1;
			//
			// Label14
			//
			this.gbx_prt_setting.Controls.Add(this.Label14);
			this.Label14.Location = new Point(12, 46);
			this.Label14.Name = "Label14";
			this.Label14.Size = new Size(90, 20);
			this.Label14.TabIndex = 2;
			this.Label14.Text = "用紙";
			//
			// lbl_paper_name
			//
			this.gbx_prt_setting.Controls.Add(this.lbl_paper_name);
			this.lbl_paper_name.Location = new Point(104, 46);
			this.lbl_paper_name.Name = "lbl_paper_name";
			this.lbl_paper_name.Size = new Size(320, 20);
			this.lbl_paper_name.TabIndex = 3;
			//
			// Label15
			//
			this.gbx_prt_setting.Controls.Add(this.Label15);
			this.Label15.Location = new Point(12, 70);
			this.Label15.Name = "Label15";
			this.Label15.Size = new Size(90, 20);
			this.Label15.TabIndex = 4;
			this.Label15.Text = "向き";
			//
			// lbl_land
			//
			this.gbx_prt_setting.Controls.Add(this.lbl_land);
			this.lbl_land.Location = new Point(104, 70);
			this.lbl_land.Name = "lbl_land";
			this.lbl_land.Size = new Size(200, 20);
			this.lbl_land.TabIndex = 5;
			//
			// btn_prt_setting
			//
			this.gbx_prt_setting.Controls.Add(this.btn_prt_setting);
			this.btn_prt_setting.Location = new Point(318, 84);
			this.btn_prt_setting.Name = "btn_prt_setting";
			this.btn_prt_setting.Size = new Size(106, 30);
			this.btn_prt_setting.TabIndex = 6;
			this.btn_prt_setting.Text = "プリンタ設定";
			this.btn_prt_setting.UseVisualStyleBackColor = true;
			//
			// grp_src_size
			//
			this.pnl_print.Controls.Add(this.grp_src_size);
			this.grp_src_size.Location = new Point(12, 132);
			this.grp_src_size.Name = "grp_src_size";
			this.grp_src_size.Size = new Size(436, 56);
			this.grp_src_size.TabIndex = 1;
			this.grp_src_size.Text = "元の用紙";
			//
			// Label2
			//
			this.grp_src_size.Controls.Add(this.Label2);
			this.Label2.Location = new Point(12, 24);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(60, 20);
			this.Label2.TabIndex = 0;
			this.Label2.Text = "用紙";
			//
			// lbl_src_paper_name
			//
			this.grp_src_size.Controls.Add(this.lbl_src_paper_name);
			this.lbl_src_paper_name.Location = new Point(74, 24);
			this.lbl_src_paper_name.Name = "lbl_src_paper_name";
			this.lbl_src_paper_name.Size = new Size(160, 20);
			this.lbl_src_paper_name.TabIndex = 1;
			//
			// Label3
			//
			this.grp_src_size.Controls.Add(this.Label3);
			this.Label3.Location = new Point(240, 24);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(60, 20);
			this.Label3.TabIndex = 2;
			this.Label3.Text = "向き";
			//
			// lbl_src_paper_lotate
			//
			this.grp_src_size.Controls.Add(this.lbl_src_paper_lotate);
			this.lbl_src_paper_lotate.Location = new Point(302, 24);
			this.lbl_src_paper_lotate.Name = "lbl_src_paper_lotate";
			this.lbl_src_paper_lotate.Size = new Size(120, 20);
			this.lbl_src_paper_lotate.TabIndex = 3;
			//
			// GroupBox1
			//
			this.pnl_print.Controls.Add(this.GroupBox1);
			this.GroupBox1.Location = new Point(12, 192);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(436, 100);
			this.GroupBox1.TabIndex = 2;
			//
			// lbl_prt_setting_cap1
			//
			//
			// lbl_prt_setting_data1
			//
			//
			// lbl_prt_setting_cap2
			//
			//
			// lbl_prt_setting_data2
			//
			//
			// lbl_prt_setting_cap3
			//
			//
			// lbl_prt_setting_data3
			//
			//
			// lbl_prt_setting_cap4
			//
			//
			// lbl_prt_setting_data4
			//
			//
			// lbl_prt_setting_cap5
			//
			//
			// lbl_prt_setting_data5
			//
			//
			// lbl_prt_setting_cap6
			//
			//
			// lbl_prt_setting_data6
			//
			//
			// lbl_prt_setting_cap7
			//
			//
			// lbl_prt_setting_data7
			//
			//
			// lbl_msg_prtset_load
			//
			this.pnl_print.Controls.Add(this.lbl_msg_prtset_load);
			this.lbl_msg_prtset_load.Location = new Point(12, 296);
			this.lbl_msg_prtset_load.Name = "lbl_msg_prtset_load";
			this.lbl_msg_prtset_load.Size = new Size(436, 14);
			this.lbl_msg_prtset_load.TabIndex = 3;
			//
			// lbl_msg_prtset_not_exist
			//
			this.pnl_print.Controls.Add(this.lbl_msg_prtset_not_exist);
			this.lbl_msg_prtset_not_exist.Location = new Point(12, 312);
			this.lbl_msg_prtset_not_exist.Name = "lbl_msg_prtset_not_exist";
			this.lbl_msg_prtset_not_exist.Size = new Size(436, 14);
			this.lbl_msg_prtset_not_exist.TabIndex = 4;
			//
			// pnl_est
			//
			this.pnl_est.Location = new Point(0, 330);
			this.pnl_est.Name = "pnl_est";
			this.pnl_est.Size = new Size(460, 40);
			this.pnl_est.TabIndex = 1;
			//
			// gbx_msg
			//
			this.pnl_est.Controls.Add(this.gbx_msg);
			this.gbx_msg.Location = new Point(12, 0);
			this.gbx_msg.Name = "gbx_msg";
			this.gbx_msg.Size = new Size(436, 38);
			this.gbx_msg.TabIndex = 0;
			//
			// lbl_msg
			//
			this.gbx_msg.Controls.Add(this.lbl_msg);
			this.lbl_msg.Location = new Point(8, 14);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new Size(420, 20);
			this.lbl_msg.TabIndex = 0;
			//
			// pnl_btns
			//
			this.pnl_btns.Dock = DockStyle.Bottom;
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.Size = new Size(460, 44);
			this.pnl_btns.TabIndex = 2;
			//
			// btn_preview
			//
			this.pnl_btns.Controls.Add(this.btn_preview);
			this.btn_preview.Location = new Point(156, 6);
			this.btn_preview.Name = "btn_preview";
			this.btn_preview.Size = new Size(95, 32);
			this.btn_preview.TabIndex = 0;
			this.btn_preview.Text = "プレビュー";
			this.btn_preview.UseVisualStyleBackColor = true;
			//
			// btn_print
			//
			this.pnl_btns.Controls.Add(this.btn_print);
			this.btn_print.Location = new Point(257, 6);
			this.btn_print.Name = "btn_print";
			this.btn_print.Size = new Size(95, 32);
			this.btn_print.TabIndex = 1;
			this.btn_print.Text = "印刷";
			this.btn_print.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.pnl_btns.Controls.Add(this.btn_cancel);
			this.btn_cancel.Location = new Point(358, 6);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(95, 32);
			this.btn_cancel.TabIndex = 2;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// cbx_print_dupe
			//
			this.pnl_btns.Controls.Add(this.cbx_print_dupe);
			this.cbx_print_dupe.Location = new Point(8, 12);
			this.cbx_print_dupe.Name = "cbx_print_dupe";
			this.cbx_print_dupe.Size = new Size(140, 20);
			this.cbx_print_dupe.TabIndex = 3;
			this.cbx_print_dupe.Text = "控えも印刷";
			this.cbx_print_dupe.UseVisualStyleBackColor = true;
			//
			// btn_dummy
			//
			this.pnl_btns.Controls.Add(this.btn_dummy);
			this.btn_dummy.Location = new Point(0, 0);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new Size(0, 0);
			this.btn_dummy.TabIndex = 4;
			this.btn_dummy.TabStop = false;
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			// DialogPrintSettingEstimate
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(460, 420);
			this.Controls.Add(this.pnl_print);
			this.Controls.Add(this.pnl_est);
			this.Controls.Add(this.pnl_btns);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogPrintSettingEstimate";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "印刷設定";
			this.pnl_print.ResumeLayout(false);
			this.gbx_prt_setting.ResumeLayout(false);
			this.grp_src_size.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.pnl_est.ResumeLayout(false);
			this.gbx_msg.ResumeLayout(false);
			this.pnl_btns.ResumeLayout(false);
			this.ResumeLayout(false);
		
		}

		// The handlers the designer wrappers and the constructor wire, and the Load steps. No piece holds their
		// bodies: they throw NotSupportedException.

		// btn_prt_setting Click
		private void el(object sender, EventArgs e)
		{
			// Each message carries the dialog and handler name, so a stack trace shows which event
			// was reached.
			throw new NotSupportedException("DialogPrintSettingEstimate.el");
		}

		// btn_preview Click
		private void eu(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogPrintSettingEstimate.eu");
		}

		// btn_print Click
		private void N(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogPrintSettingEstimate.N");
		}

		// DialogPrintSettingEstimate (Shown)
		private void glp(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogPrintSettingEstimate.glp");
		}

		// DialogPrintSettingEstimate_Load (the print timer's Tick)
		private void glq(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogPrintSettingEstimate.glq");
		}

		// DialogPrintSettingEstimate_Load (Load)
		private void x()
		{
			throw new NotSupportedException("DialogPrintSettingEstimate.x");
		}

		// DialogPrintSettingEstimate_Load (Load)
		private void x8()
		{
			throw new NotSupportedException("DialogPrintSettingEstimate.x8");
		}
	}
}
