using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	// The dialog's controls (InitializeComponent) and its Load.
	public partial class DialogInsRezeptAnicomOnlineMsg
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.lbl_title = new Label();
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.Label3 = new Label();
			this.GroupBox1 = new GroupBox();
			this.Label4 = new Label();
			this.lbl_h_cd = new Label();
			this.Label5 = new Label();
			this.lbl_pw = new Label();
			this.Label6 = new Label();
			this.Panel2 = new Panel();
			this.Label7 = new Label();
			this.Label8 = new Label();
			this.Label9 = new Label();
			this.Label10 = new Label();
			this.Panel3 = new Panel();
			this.Label11 = new Label();
			this.Label12 = new Label();
			this.Label13 = new Label();
			this.Label14 = new Label();
			this.Label15 = new Label();
			this.Label16 = new Label();
			this.Label17 = new Label();
			this.Label18 = new Label();
			this.Label19 = new Label();
			this.Label20 = new Label();
			this.Panel1 = new Panel();
			this.btn_pdf = new Button();
			this.btn_close = new Button();
			this.GroupBox1.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.Panel3.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// lbl_title
			//
			this.lbl_title.Location = new Point(16, 12);
			this.lbl_title.Name = "lbl_title";
			this.lbl_title.Size = new Size(448, 24);
			this.lbl_title.TabIndex = 0;
			this.lbl_title.Text = "アニコム オンライン請求";
			//
			// Label1
			//
			this.Label1.Location = new Point(16, 40);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(448, 20);
			this.Label1.TabIndex = 1;
			//
			// Label2
			//
			this.Label2.Location = new Point(16, 62);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(448, 20);
			this.Label2.TabIndex = 2;
			//
			// Label3
			//
			this.Label3.Location = new Point(16, 84);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(448, 20);
			this.Label3.TabIndex = 3;
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(16, 110);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(448, 110);
			this.GroupBox1.TabIndex = 4;
			//
			// Label4
			//
			this.GroupBox1.Controls.Add(this.Label4);
			this.Label4.Location = new Point(12, 22);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(120, 20);
			this.Label4.TabIndex = 0;
			//
			// lbl_h_cd
			//
			this.GroupBox1.Controls.Add(this.lbl_h_cd);
			this.lbl_h_cd.Location = new Point(140, 22);
			this.lbl_h_cd.Name = "lbl_h_cd";
			this.lbl_h_cd.Size = new Size(290, 20);
			this.lbl_h_cd.TabIndex = 1;
			//
			// Label5
			//
			this.GroupBox1.Controls.Add(this.Label5);
			this.Label5.Location = new Point(12, 48);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(120, 20);
			this.Label5.TabIndex = 2;
			//
			// lbl_pw
			//
			this.GroupBox1.Controls.Add(this.lbl_pw);
			this.lbl_pw.Location = new Point(140, 48);
			this.lbl_pw.Name = "lbl_pw";
			this.lbl_pw.Size = new Size(290, 20);
			this.lbl_pw.TabIndex = 3;
			//
			// Label6
			//
			this.GroupBox1.Controls.Add(this.Label6);
			this.Label6.Location = new Point(12, 74);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(418, 20);
			this.Label6.TabIndex = 4;
			//
			// Panel2
			//
			this.Panel2.Location = new Point(16, 228);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new Size(448, 92);
			this.Panel2.TabIndex = 5;
			//
			// Label7
			//
			this.Panel2.Controls.Add(this.Label7);
			this.Label7.Location = new Point(0, 0);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(448, 20);
			this.Label7.TabIndex = 0;
			//
			// Label8
			//
			this.Panel2.Controls.Add(this.Label8);
			this.Label8.Location = new Point(0, 22);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(448, 20);
			this.Label8.TabIndex = 1;
			//
			// Label9
			//
			this.Panel2.Controls.Add(this.Label9);
			this.Label9.Location = new Point(0, 44);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(448, 20);
			this.Label9.TabIndex = 2;
			//
			// Label10
			//
			this.Panel2.Controls.Add(this.Label10);
			this.Label10.Location = new Point(0, 66);
			this.Label10.Name = "Label10";
			this.Label10.Size = new Size(448, 20);
			this.Label10.TabIndex = 3;
			//
			// Panel3
			//
			this.Panel3.Location = new Point(16, 324);
			this.Panel3.Name = "Panel3";
			this.Panel3.Size = new Size(448, 92);
			this.Panel3.TabIndex = 6;
			//
			// Label11
			//
			this.Panel3.Controls.Add(this.Label11);
			this.Label11.Location = new Point(0, 0);
			this.Label11.Name = "Label11";
			this.Label11.Size = new Size(220, 20);
			this.Label11.TabIndex = 0;
			//
			// Label12
			//
			this.Panel3.Controls.Add(this.Label12);
			this.Label12.Location = new Point(224, 0);
			this.Label12.Name = "Label12";
			this.Label12.Size = new Size(220, 20);
			this.Label12.TabIndex = 1;
			//
			// Label13
			//
			this.Panel3.Controls.Add(this.Label13);
			this.Label13.Location = new Point(0, 22);
			this.Label13.Name = "Label13";
			this.Label13.Size = new Size(220, 20);
			this.Label13.TabIndex = 2;
			//
			// Label14
			//
			this.Panel3.Controls.Add(this.Label14);
			this.Label14.Location = new Point(224, 22);
			this.Label14.Name = "Label14";
			this.Label14.Size = new Size(220, 20);
			this.Label14.TabIndex = 3;
			//
			// Label15
			//
			this.Panel3.Controls.Add(this.Label15);
			this.Label15.Location = new Point(0, 44);
			this.Label15.Name = "Label15";
			this.Label15.Size = new Size(220, 20);
			this.Label15.TabIndex = 4;
			//
			// Label16
			//
			this.Panel3.Controls.Add(this.Label16);
			this.Label16.Location = new Point(224, 44);
			this.Label16.Name = "Label16";
			this.Label16.Size = new Size(220, 20);
			this.Label16.TabIndex = 5;
			//
			// Label17
			//
			this.Panel3.Controls.Add(this.Label17);
			this.Label17.Location = new Point(0, 66);
			this.Label17.Name = "Label17";
			this.Label17.Size = new Size(220, 20);
			this.Label17.TabIndex = 6;
			//
			// Label18
			//
			this.Panel3.Controls.Add(this.Label18);
			this.Label18.Location = new Point(224, 66);
			this.Label18.Name = "Label18";
			this.Label18.Size = new Size(220, 20);
			this.Label18.TabIndex = 7;
			//
			// Label19
			//
			this.Label19.Location = new Point(16, 420);
			this.Label19.Name = "Label19";
			this.Label19.Size = new Size(220, 20);
			this.Label19.TabIndex = 7;
			//
			// Label20
			//
			this.Label20.Location = new Point(240, 420);
			this.Label20.Name = "Label20";
			this.Label20.Size = new Size(220, 20);
			this.Label20.TabIndex = 8;
			//
			// Panel1
			//
			this.Panel1.Dock = DockStyle.Bottom;
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(480, 44);
			this.Panel1.TabIndex = 9;
			//
			// btn_pdf
			//
			this.Panel1.Controls.Add(this.btn_pdf);
			this.btn_pdf.Location = new Point(8, 6);
			this.btn_pdf.Name = "btn_pdf";
			this.btn_pdf.Size = new Size(60, 32);
			this.btn_pdf.TabIndex = 0;
			this.btn_pdf.UseVisualStyleBackColor = true;
			//
			// btn_close
			//
			this.Panel1.Controls.Add(this.btn_close);
			this.btn_close.Location = new Point(377, 6);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(95, 32);
			this.btn_close.TabIndex = 1;
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			//
			// DialogInsRezeptAnicomOnlineMsg
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(480, 470);
			this.Controls.Add(this.lbl_title);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.Panel3);
			this.Controls.Add(this.Label19);
			this.Controls.Add(this.Label20);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogInsRezeptAnicomOnlineMsg";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "アニコム オンライン請求";
			this.GroupBox1.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.Panel3.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void DialogInsRezeptAnicomOnlineMsg_Load(object sender, EventArgs e)
		{
			btn_pdf.Paint += Button_Paint;
			lbl_h_cd.Text = _h_cd;
		}
	}
}
