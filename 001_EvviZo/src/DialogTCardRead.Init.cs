/*
 * Lays out the card-swipe prompt; the debug text box starts hidden.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogTCardRead
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pnl_main = new System.Windows.Forms.Panel();
			this.PictureBox1 = new System.Windows.Forms.PictureBox();
			this.lbl_msg = new System.Windows.Forms.Label();
			this.pnl_background = new System.Windows.Forms.Panel();
			this.Label2 = new System.Windows.Forms.Label();
			this.tbx_mag_DEBUG = new System.Windows.Forms.TextBox();
			this.lbl_worn = new System.Windows.Forms.Label();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.btn_close = new System.Windows.Forms.Button();
			this.tbx_mag_card = new System.Windows.Forms.TextBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.SuspendLayout();
			//
			// PictureBox1
			//
			this.PictureBox1.Location = new Point(8, 8);
			this.PictureBox1.Name = "PictureBox1";
			this.PictureBox1.Size = new Size(32, 32);
			this.Controls.Add(this.PictureBox1);
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new Point(46, 4);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new Size(180, 20);
			this.lbl_msg.Text = "カードを通してください";
			this.Controls.Add(this.lbl_msg);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 96);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(240, 20);
			this.Controls.Add(this.Label2);
			//
			// tbx_mag_DEBUG
			//
			this.tbx_mag_DEBUG.Location = new Point(12, 124);
			this.tbx_mag_DEBUG.Name = "tbx_mag_DEBUG";
			this.tbx_mag_DEBUG.Size = new Size(200, 20);
			this.tbx_mag_DEBUG.Visible = false;
			this.Controls.Add(this.tbx_mag_DEBUG);
			//
			// lbl_worn
			//
			this.lbl_worn.Location = new Point(12, 152);
			this.lbl_worn.Name = "lbl_worn";
			this.lbl_worn.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_worn);
			//
			// btn_close
			//
			this.btn_close.Location = new Point(150, 26);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(72, 24);
			this.btn_close.Text = "中止";
			this.btn_close.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_close);
			//
			// tbx_mag_card
			//
			this.tbx_mag_card.Location = new Point(12, 212);
			this.tbx_mag_card.Name = "tbx_mag_card";
			this.tbx_mag_card.Size = new Size(200, 20);
			this.tbx_mag_card.TabIndex = 0;
			this.Controls.Add(this.tbx_mag_card);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 240);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(240, 20);
			this.Controls.Add(this.Label1);
			//
			// pnl_main
			//
			this.pnl_main.Location = new Point(12, 268);
			this.pnl_main.Name = "pnl_main";
			this.pnl_main.Size = new Size(200, 8);
			this.Controls.Add(this.pnl_main);
			//
			// pnl_background
			//
			this.pnl_background.Location = new Point(12, 284);
			this.pnl_background.Name = "pnl_background";
			this.pnl_background.Size = new Size(200, 8);
			this.Controls.Add(this.pnl_background);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(12, 300);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(200, 8);
			this.Controls.Add(this.GroupBox1);
			//
			// DialogTCardRead
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(264, 328);
			this.Name = "DialogTCardRead";
			this.Text = "Tカードの読み取り";
			this.StartPosition = FormStartPosition.CenterParent;
			this.ResumeLayout(false);
		}
	}
}
