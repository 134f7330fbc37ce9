/*
 * Builds the dialog's buttons and labels at fixed pixel positions. lbl_title starts empty until
 * Load fills it.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogSalesEdit_Select
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pnl_btns = new System.Windows.Forms.Panel();
			this.btn_close = new System.Windows.Forms.Button();
			this.btn_before_checkout = new System.Windows.Forms.Button();
			this.btn_after_checkout = new System.Windows.Forms.Button();
			this.lbl_msg_info_before1 = new System.Windows.Forms.Label();
			this.lbl_msg_info_after1 = new System.Windows.Forms.Label();
			this.lbl_msg_info_before2 = new System.Windows.Forms.Label();
			this.lbl_msg_info_after2 = new System.Windows.Forms.Label();
			this.lbl_title = new System.Windows.Forms.Label();
			this.lbl_msg_info_before3 = new System.Windows.Forms.Label();
			this.lbl_msg_info_after3 = new System.Windows.Forms.Label();
			this.SuspendLayout();
			//
			// pnl_btns
			//
			this.pnl_btns.Location = new Point(12, 12);
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.Size = new Size(200, 60);
			this.pnl_btns.TabIndex = 0;
			this.Controls.Add(this.pnl_btns);
			//
			// btn_close
			//
			this.btn_close.Location = new Point(220, 12);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(90, 28);
			this.btn_close.TabIndex = 1;
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_close);
			//
			// btn_before_checkout
			//
			this.btn_before_checkout.Location = new Point(318, 12);
			this.btn_before_checkout.Name = "btn_before_checkout";
			this.btn_before_checkout.Size = new Size(90, 28);
			this.btn_before_checkout.TabIndex = 2;
			this.btn_before_checkout.Text = "会計前";
			this.btn_before_checkout.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_before_checkout);
			//
			// btn_after_checkout
			//
			this.btn_after_checkout.Location = new Point(416, 12);
			this.btn_after_checkout.Name = "btn_after_checkout";
			this.btn_after_checkout.Size = new Size(90, 28);
			this.btn_after_checkout.TabIndex = 3;
			this.btn_after_checkout.Text = "会計後";
			this.btn_after_checkout.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_after_checkout);
			//
			// lbl_msg_info_before1
			//
			this.lbl_msg_info_before1.Location = new Point(514, 12);
			this.lbl_msg_info_before1.Name = "lbl_msg_info_before1";
			this.lbl_msg_info_before1.Size = new Size(120, 20);
			this.lbl_msg_info_before1.TabIndex = 4;
			this.lbl_msg_info_before1.Text = "変更前";
			this.lbl_msg_info_before1.AutoSize = false;
			this.Controls.Add(this.lbl_msg_info_before1);
			//
			// lbl_msg_info_after1
			//
			this.lbl_msg_info_after1.Location = new Point(12, 80);
			this.lbl_msg_info_after1.Name = "lbl_msg_info_after1";
			this.lbl_msg_info_after1.Size = new Size(120, 20);
			this.lbl_msg_info_after1.TabIndex = 5;
			this.lbl_msg_info_after1.Text = "変更後";
			this.lbl_msg_info_after1.AutoSize = false;
			this.Controls.Add(this.lbl_msg_info_after1);
			//
			// lbl_msg_info_before2
			//
			this.lbl_msg_info_before2.Location = new Point(140, 80);
			this.lbl_msg_info_before2.Name = "lbl_msg_info_before2";
			this.lbl_msg_info_before2.Size = new Size(120, 20);
			this.lbl_msg_info_before2.TabIndex = 6;
			this.lbl_msg_info_before2.Text = "";
			this.lbl_msg_info_before2.AutoSize = false;
			this.Controls.Add(this.lbl_msg_info_before2);
			//
			// lbl_msg_info_after2
			//
			this.lbl_msg_info_after2.Location = new Point(268, 80);
			this.lbl_msg_info_after2.Name = "lbl_msg_info_after2";
			this.lbl_msg_info_after2.Size = new Size(120, 20);
			this.lbl_msg_info_after2.TabIndex = 7;
			this.lbl_msg_info_after2.Text = "";
			this.lbl_msg_info_after2.AutoSize = false;
			this.Controls.Add(this.lbl_msg_info_after2);
			//
			// lbl_title
			//
			this.lbl_title.Location = new Point(396, 80);
			this.lbl_title.Name = "lbl_title";
			this.lbl_title.Size = new Size(120, 20);
			this.lbl_title.TabIndex = 8;
			this.lbl_title.Text = "";
			this.lbl_title.AutoSize = false;
			this.Controls.Add(this.lbl_title);
			//
			// lbl_msg_info_before3
			//
			this.lbl_msg_info_before3.Location = new Point(524, 80);
			this.lbl_msg_info_before3.Name = "lbl_msg_info_before3";
			this.lbl_msg_info_before3.Size = new Size(120, 20);
			this.lbl_msg_info_before3.TabIndex = 9;
			this.lbl_msg_info_before3.Text = "";
			this.lbl_msg_info_before3.AutoSize = false;
			this.Controls.Add(this.lbl_msg_info_before3);
			//
			// lbl_msg_info_after3
			//
			this.lbl_msg_info_after3.Location = new Point(12, 108);
			this.lbl_msg_info_after3.Name = "lbl_msg_info_after3";
			this.lbl_msg_info_after3.Size = new Size(120, 20);
			this.lbl_msg_info_after3.TabIndex = 10;
			this.lbl_msg_info_after3.Text = "";
			this.lbl_msg_info_after3.AutoSize = false;
			this.Controls.Add(this.lbl_msg_info_after3);
			//
			// DialogSalesEdit_Select
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(656, 140);
			this.Name = "DialogSalesEdit_Select";
			this.ResumeLayout(false);
		}
	}
}
