/*
 * Lays out a fixed-size question dialog with icon, message, はい/いいえ/OK buttons, then on Load shows
 * the question icon and hides OK.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	// The dialog's controls (InitializeComponent) and its Load.
	public partial class DialogInsRezeptIPetDetail
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pbx_icon = new PictureBox();
			this.lbl_msg = new Label();
			this.Panel1 = new Panel();
			this.btn_yes = new Button();
			this.btn_no = new Button();
			this.btn_ok = new Button();
			this.btn_dummy = new Button();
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
			// btn_yes
			//
			this.Panel1.Controls.Add(this.btn_yes);
			this.btn_yes.Location = new Point(95, 6);
			this.btn_yes.Name = "btn_yes";
			this.btn_yes.Size = new Size(95, 32);
			this.btn_yes.TabIndex = 0;
			this.btn_yes.Text = "はい";
			this.btn_yes.UseVisualStyleBackColor = true;
			//
			// btn_no
			//
			this.Panel1.Controls.Add(this.btn_no);
			this.btn_no.Location = new Point(196, 6);
			this.btn_no.Name = "btn_no";
			this.btn_no.Size = new Size(95, 32);
			this.btn_no.TabIndex = 1;
			this.btn_no.Text = "いいえ";
			this.btn_no.UseVisualStyleBackColor = true;
			//
			// btn_ok
			//
			this.Panel1.Controls.Add(this.btn_ok);
			this.btn_ok.Location = new Point(297, 6);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(95, 32);
			this.btn_ok.TabIndex = 2;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new Point(-100, -100);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new Size(10, 10);
			this.btn_dummy.TabIndex = 3;
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			// DialogInsRezeptIPetDetail
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(400, 200);
			this.Controls.Add(this.pbx_icon);
			this.Controls.Add(this.lbl_msg);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.btn_dummy);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogInsRezeptIPetDetail";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "アイペット請求明細";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void DialogInsRezeptIPetDetail_Load(object sender, EventArgs e)
		{
			pbx_icon.Image = SystemIcons.Question.ToBitmap();
			btn_ok.Visible = false;
		}
	}
}
