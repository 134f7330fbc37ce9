/*
 * Lays out a fixed warning dialog that lists the duplicate dates it was given, one per line. It
 * offers OK and Cancel, and focus starts on Cancel.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	// The dialog's controls (InitializeComponent) and its Load and Shown.
	public partial class DialogInsDupeApprovalNo
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pbx_icon = new PictureBox();
			this.lbl_msg = new Label();
			this.Panel1 = new Panel();
			this.btn_ok = new Button();
			this.btn_cancel = new Button();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new Point(16, 16);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new Size(40, 40);
			this.pbx_icon.TabIndex = 0;
			this.pbx_icon.SizeMode = PictureBoxSizeMode.Zoom;
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new Point(68, 16);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new Size(316, 128);
			this.lbl_msg.TabIndex = 1;
			//
			// Panel1
			//
			this.Panel1.Dock = DockStyle.Bottom;
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(400, 44);
			this.Panel1.TabIndex = 2;
			//
			// btn_ok
			//
			this.Panel1.Controls.Add(this.btn_ok);
			this.btn_ok.Location = new Point(196, 6);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(95, 32);
			this.btn_ok.TabIndex = 0;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.Panel1.Controls.Add(this.btn_cancel);
			this.btn_cancel.Location = new Point(297, 6);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(95, 32);
			this.btn_cancel.TabIndex = 1;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// DialogInsDupeApprovalNo
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(400, 200);
			this.Controls.Add(this.pbx_icon);
			this.Controls.Add(this.lbl_msg);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogInsDupeApprovalNo";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "承認番号の重複";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// 重複している日付を一覧にして示す
		private void frm_Load(object sender, EventArgs e)
		{
			pbx_icon.Image = SystemIcons.Warning.ToBitmap();
			lbl_msg.Text = string.Join(Environment.NewLine, _dupe_date_list);
		}

		private void frm_Shown(object sender, EventArgs e)
		{
			btn_cancel.Focus();
		}
	}
}
