/*
 * Places the update prompt's controls; btn_dummy starts hidden and the contents label looks like a
 * link.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogUpdateFileInfo
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pnl_btns = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_ok = new System.Windows.Forms.Button();
			this.lbl_ver_cap = new System.Windows.Forms.Label();
			this.lbl_ver = new System.Windows.Forms.Label();
			this.lbl_msg = new System.Windows.Forms.Label();
			this.pbx_icon = new System.Windows.Forms.PictureBox();
			this.btn_dummy = new System.Windows.Forms.Button();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.pnl_changes = new System.Windows.Forms.Panel();
			this.lbl_line4 = new System.Windows.Forms.Label();
			this.lbl_line3 = new System.Windows.Forms.Label();
			this.lbl_line2 = new System.Windows.Forms.Label();
			this.lbl_line1 = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label7 = new System.Windows.Forms.Label();
			this.lbl_disp_update_contents = new System.Windows.Forms.Label();
			this.pnl_msg_btn_info = new System.Windows.Forms.Panel();
			this.Label9 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.SuspendLayout();
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(12, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(120, 24);
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cancel);
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(12, 44);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(120, 24);
			this.btn_ok.Text = "更新する";
			this.btn_ok.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_ok);
			//
			// lbl_ver_cap
			//
			this.lbl_ver_cap.Location = new Point(12, 76);
			this.lbl_ver_cap.Name = "lbl_ver_cap";
			this.lbl_ver_cap.Size = new Size(240, 20);
			this.lbl_ver_cap.Text = "バージョン";
			this.Controls.Add(this.lbl_ver_cap);
			//
			// lbl_ver
			//
			this.lbl_ver.Location = new Point(12, 104);
			this.lbl_ver.Name = "lbl_ver";
			this.lbl_ver.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_ver);
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new Point(12, 132);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_msg);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new Point(12, 160);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new Size(48, 48);
			this.Controls.Add(this.pbx_icon);
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new Point(12, 216);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new Size(120, 24);
			this.btn_dummy.Text = "";
			this.btn_dummy.Visible = false;
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_dummy);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 248);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(240, 20);
			this.Controls.Add(this.Label2);
			//
			// Label3
			//
			this.Label3.Location = new Point(12, 276);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(240, 20);
			this.Controls.Add(this.Label3);
			//
			// Label4
			//
			this.Label4.Location = new Point(12, 304);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(240, 20);
			this.Controls.Add(this.Label4);
			//
			// Label5
			//
			this.Label5.Location = new Point(12, 332);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(240, 20);
			this.Controls.Add(this.Label5);
			//
			// Label6
			//
			this.Label6.Location = new Point(12, 360);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(240, 20);
			this.Controls.Add(this.Label6);
			//
			// lbl_line4
			//
			this.lbl_line4.Location = new Point(12, 388);
			this.lbl_line4.Name = "lbl_line4";
			this.lbl_line4.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_line4);
			//
			// lbl_line3
			//
			this.lbl_line3.Location = new Point(12, 416);
			this.lbl_line3.Name = "lbl_line3";
			this.lbl_line3.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_line3);
			//
			// lbl_line2
			//
			this.lbl_line2.Location = new Point(12, 444);
			this.lbl_line2.Name = "lbl_line2";
			this.lbl_line2.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_line2);
			//
			// lbl_line1
			//
			this.lbl_line1.Location = new Point(12, 472);
			this.lbl_line1.Name = "lbl_line1";
			this.lbl_line1.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_line1);
			//
			// Label1
			//
			this.Label1.Location = new Point(268, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(240, 20);
			this.Controls.Add(this.Label1);
			//
			// Label7
			//
			this.Label7.Location = new Point(268, 40);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(240, 20);
			this.Controls.Add(this.Label7);
			//
			// lbl_disp_update_contents
			//
			this.lbl_disp_update_contents.Location = new Point(268, 68);
			this.lbl_disp_update_contents.Name = "lbl_disp_update_contents";
			this.lbl_disp_update_contents.Size = new Size(240, 20);
			this.lbl_disp_update_contents.Cursor = Cursors.Hand;
			this.lbl_disp_update_contents.ForeColor = Color.Blue;
			this.lbl_disp_update_contents.Text = "更新内容を表示";
			this.Controls.Add(this.lbl_disp_update_contents);
			//
			// Label9
			//
			this.Label9.Location = new Point(268, 96);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(240, 20);
			this.Controls.Add(this.Label9);
			//
			// Label8
			//
			this.Label8.Location = new Point(268, 124);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(240, 20);
			this.Controls.Add(this.Label8);
			//
			// pnl_btns
			//
			this.pnl_btns.Location = new Point(268, 152);
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.Size = new Size(200, 8);
			this.Controls.Add(this.pnl_btns);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(268, 168);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(200, 8);
			this.Controls.Add(this.GroupBox1);
			//
			// pnl_changes
			//
			this.pnl_changes.Location = new Point(268, 184);
			this.pnl_changes.Name = "pnl_changes";
			this.pnl_changes.Size = new Size(200, 8);
			this.Controls.Add(this.pnl_changes);
			//
			// pnl_msg_btn_info
			//
			this.pnl_msg_btn_info.Location = new Point(268, 200);
			this.pnl_msg_btn_info.Name = "pnl_msg_btn_info";
			this.pnl_msg_btn_info.Size = new Size(200, 8);
			this.Controls.Add(this.pnl_msg_btn_info);
			//
			// DialogUpdateFileInfo
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(520, 512);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogUpdateFileInfo";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "アップデート";
			this.ResumeLayout(false);
		}
	}
}
