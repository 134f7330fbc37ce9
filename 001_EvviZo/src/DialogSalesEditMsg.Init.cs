/*
 * Lays out the message dialog on a 646×152 client area: two message labels, an icon box and four
 * buttons.
 */
using System.Drawing;
using System.Windows.Forms;
using System;
using System.IO;
using System.Data.SqlClient;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing.Drawing2D;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	partial class DialogSalesEditMsg
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pnl_msg = new Panel();
			this.btn_pdf2 = new Button();
			this.lbl_msg1 = new Label();
			this.pbx_icon = new PictureBox();
			this.pnl_btn = new Panel();
			this.btn_close = new Button();
			this.btn_pdf = new Button();
			this.lbl_msg2 = new Label();
			this.btn_dummy = new Button();
			this.SuspendLayout();
			//
			// pnl_msg
			//
			this.pnl_msg.Location = new Point(12, 12);
			this.pnl_msg.Name = "pnl_msg";
			this.pnl_msg.Size = new Size(200, 60);
			this.pnl_msg.TabIndex = 0;
			this.Controls.Add(this.pnl_msg);
			//
			// btn_pdf2
			//
			this.btn_pdf2.Location = new Point(220, 12);
			this.btn_pdf2.Name = "btn_pdf2";
			this.btn_pdf2.Size = new Size(90, 28);
			this.btn_pdf2.TabIndex = 1;
			this.btn_pdf2.Text = "PDF";
			this.btn_pdf2.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_pdf2);
			//
			// lbl_msg1
			//
			this.lbl_msg1.Location = new Point(318, 12);
			this.lbl_msg1.Name = "lbl_msg1";
			this.lbl_msg1.Size = new Size(120, 20);
			this.lbl_msg1.TabIndex = 2;
			this.lbl_msg1.Text = "";
			this.lbl_msg1.AutoSize = false;
			this.Controls.Add(this.lbl_msg1);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new Point(446, 12);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new Size(48, 48);
			this.pbx_icon.TabIndex = 3;
			this.Controls.Add(this.pbx_icon);
			//
			// pnl_btn
			//
			this.pnl_btn.Location = new Point(12, 80);
			this.pnl_btn.Name = "pnl_btn";
			this.pnl_btn.Size = new Size(200, 60);
			this.pnl_btn.TabIndex = 4;
			this.Controls.Add(this.pnl_btn);
			//
			// btn_close
			//
			this.btn_close.Location = new Point(220, 80);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(90, 28);
			this.btn_close.TabIndex = 5;
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_close);
			//
			// btn_pdf
			//
			this.btn_pdf.Location = new Point(318, 80);
			this.btn_pdf.Name = "btn_pdf";
			this.btn_pdf.Size = new Size(90, 28);
			this.btn_pdf.TabIndex = 6;
			this.btn_pdf.Text = "PDF";
			this.btn_pdf.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_pdf);
			//
			// lbl_msg2
			//
			this.lbl_msg2.Location = new Point(416, 80);
			this.lbl_msg2.Name = "lbl_msg2";
			this.lbl_msg2.Size = new Size(120, 20);
			this.lbl_msg2.TabIndex = 7;
			this.lbl_msg2.Text = "";
			this.lbl_msg2.AutoSize = false;
			this.Controls.Add(this.lbl_msg2);
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new Point(544, 80);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new Size(90, 28);
			this.btn_dummy.TabIndex = 8;
			this.btn_dummy.Text = "";
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_dummy);
			//
			// DialogSalesEditMsg
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(646, 152);
			this.Name = "DialogSalesEditMsg";
			this.ResumeLayout(false);
		}
	}
}
