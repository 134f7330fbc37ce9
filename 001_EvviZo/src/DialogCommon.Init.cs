/*
 * Lays out the common message dialog's labels, icon, buttons and panel in a fixed, centred window.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogCommon
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.lbl_petname = new System.Windows.Forms.Label();
			this.lbl_custname = new System.Windows.Forms.Label();
			this.lbl_karte_no = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.pbx_icon = new System.Windows.Forms.PictureBox();
			this.lbl_msg = new System.Windows.Forms.Label();
			this.btn_no = new System.Windows.Forms.Button();
			this.btn_ok = new System.Windows.Forms.Button();
			this.btn_yes = new System.Windows.Forms.Button();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.SuspendLayout();
			//
			// Label3
			//
			this.Label3.Location = new Point(12, 12);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(240, 20);
			this.Controls.Add(this.Label3);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 40);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(240, 20);
			this.Controls.Add(this.Label2);
			//
			// lbl_petname
			//
			this.lbl_petname.Location = new Point(12, 68);
			this.lbl_petname.Name = "lbl_petname";
			this.lbl_petname.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_petname);
			//
			// lbl_custname
			//
			this.lbl_custname.Location = new Point(12, 96);
			this.lbl_custname.Name = "lbl_custname";
			this.lbl_custname.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_custname);
			//
			// lbl_karte_no
			//
			this.lbl_karte_no.Location = new Point(12, 124);
			this.lbl_karte_no.Name = "lbl_karte_no";
			this.lbl_karte_no.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_karte_no);
			//
			// Label4
			//
			this.Label4.Location = new Point(12, 152);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(240, 20);
			this.Controls.Add(this.Label4);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new Point(12, 180);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new Size(48, 48);
			this.Controls.Add(this.pbx_icon);
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new Point(12, 236);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new Size(400, 60);
			this.Controls.Add(this.lbl_msg);
			//
			// btn_no
			//
			this.btn_no.Location = new Point(12, 264);
			this.btn_no.Name = "btn_no";
			this.btn_no.Size = new Size(120, 24);
			this.btn_no.Text = "いいえ";
			this.btn_no.DialogResult = DialogResult.No;
			this.btn_no.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_no);
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(12, 296);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(120, 24);
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_ok);
			//
			// btn_yes
			//
			this.btn_yes.Location = new Point(12, 328);
			this.btn_yes.Name = "btn_yes";
			this.btn_yes.Size = new Size(120, 24);
			this.btn_yes.Text = "はい";
			this.btn_yes.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_yes);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 360);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(240, 20);
			this.Controls.Add(this.Label1);
			//
			// Label5
			//
			this.Label5.Location = new Point(12, 388);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(240, 20);
			this.Controls.Add(this.Label5);
			//
			// Label6
			//
			this.Label6.Location = new Point(12, 416);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(240, 20);
			this.Controls.Add(this.Label6);
			//
			// Panel1
			//
			this.Panel1.Location = new Point(12, 444);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(200, 8);
			this.Controls.Add(this.Panel1);
			//
			// DialogCommon
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(424, 472);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogCommon";
			this.StartPosition = FormStartPosition.CenterParent;
			this.ResumeLayout(false);
		}
	}
}
