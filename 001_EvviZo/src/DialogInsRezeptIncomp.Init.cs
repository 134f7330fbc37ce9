/*
 * Lays out a fixed dialog: a title, six blank labels, PDF and close buttons.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogInsRezeptIncomp
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.lbl_title = new Label();
			this.Label1 = new Label();
			this.Label3 = new Label();
			this.Label13 = new Label();
			this.Label14 = new Label();
			this.Label15 = new Label();
			this.Label16 = new Label();
			this.Panel1 = new Panel();
			this.btn_pdf = new Button();
			this.btn_close = new Button();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// lbl_title
			//
			this.lbl_title.Location = new Point(16, 12);
			this.lbl_title.Name = "lbl_title";
			this.lbl_title.Size = new Size(388, 24);
			this.lbl_title.TabIndex = 0;
			this.lbl_title.Text = "未完了の請求があります";
			//
			// Label1
			//
			this.Label1.Location = new Point(16, 44);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(388, 20);
			this.Label1.TabIndex = 1;
			//
			// Label3
			//
			this.Label3.Location = new Point(16, 68);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(388, 20);
			this.Label3.TabIndex = 2;
			//
			// Label13
			//
			this.Label13.Location = new Point(16, 96);
			this.Label13.Name = "Label13";
			this.Label13.Size = new Size(388, 20);
			this.Label13.TabIndex = 3;
			//
			// Label14
			//
			this.Label14.Location = new Point(16, 120);
			this.Label14.Name = "Label14";
			this.Label14.Size = new Size(388, 20);
			this.Label14.TabIndex = 4;
			//
			// Label15
			//
			this.Label15.Location = new Point(16, 144);
			this.Label15.Name = "Label15";
			this.Label15.Size = new Size(388, 20);
			this.Label15.TabIndex = 5;
			//
			// Label16
			//
			this.Label16.Location = new Point(16, 168);
			this.Label16.Name = "Label16";
			this.Label16.Size = new Size(388, 20);
			this.Label16.TabIndex = 6;
			//
			// Panel1
			//
			this.Panel1.Dock = DockStyle.Bottom;
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(420, 44);
			this.Panel1.TabIndex = 7;
			//
			// btn_pdf
			//
			this.Panel1.Controls.Add(this.btn_pdf);
			this.btn_pdf.Location = new Point(216, 6);
			this.btn_pdf.Name = "btn_pdf";
			this.btn_pdf.Size = new Size(95, 32);
			this.btn_pdf.TabIndex = 0;
			this.btn_pdf.Text = "PDF";
			this.btn_pdf.UseVisualStyleBackColor = true;
			//
			// btn_close
			//
			this.Panel1.Controls.Add(this.btn_close);
			this.btn_close.Location = new Point(317, 6);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(95, 32);
			this.btn_close.TabIndex = 1;
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			//
			// DialogInsRezeptIncomp
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(420, 260);
			this.Controls.Add(this.lbl_title);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Label16);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogInsRezeptIncomp";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "未完了の請求";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
