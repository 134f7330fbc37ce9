using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogInsPfWarn
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this._Panel1 = new System.Windows.Forms.Panel();
			this.btn_no = new System.Windows.Forms.Button();
			this._btn_ok = new System.Windows.Forms.Button();
			this.btn_yes = new System.Windows.Forms.Button();
			this._pbx_icon = new System.Windows.Forms.PictureBox();
			this._lbl_msg = new System.Windows.Forms.Label();
			this._btn_dummy = new System.Windows.Forms.Button();
			this.SuspendLayout();
			//
			// Panel1
			//
			this._Panel1.Location = new Point(12, 12);
			this._Panel1.Name = "Panel1";
			this._Panel1.Size = new Size(200, 60);
			this._Panel1.TabIndex = 0;
			this.Controls.Add(this._Panel1);
			//
			// btn_no
			//
			this._btn_no.Location = new Point(220, 12);
			this._btn_no.Name = "btn_no";
			this._btn_no.Size = new Size(90, 28);
			this._btn_no.TabIndex = 1;
			this._btn_no.Text = "いいえ";
			this._btn_no.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_no);
			//
			// btn_ok
			//
			this._btn_ok.Location = new Point(318, 12);
			this._btn_ok.Name = "btn_ok";
			this._btn_ok.Size = new Size(90, 28);
			this._btn_ok.TabIndex = 2;
			this._btn_ok.Text = "OK";
			this._btn_ok.DialogResult = DialogResult.OK;
			this._btn_ok.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_ok);
			//
			// btn_yes
			//
			this._btn_yes.Location = new Point(416, 12);
			this._btn_yes.Name = "btn_yes";
			this._btn_yes.Size = new Size(90, 28);
			this._btn_yes.TabIndex = 3;
			this._btn_yes.Text = "はい";
			this._btn_yes.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_yes);
			//
			// pbx_icon
			//
			this._pbx_icon.Location = new Point(514, 12);
			this._pbx_icon.Name = "pbx_icon";
			this._pbx_icon.Size = new Size(48, 48);
			this._pbx_icon.TabIndex = 4;
			this.Controls.Add(this._pbx_icon);
			//
			// lbl_msg
			//
			this._lbl_msg.Location = new Point(12, 80);
			this._lbl_msg.Name = "lbl_msg";
			this._lbl_msg.Size = new Size(120, 20);
			this._lbl_msg.TabIndex = 5;
			this._lbl_msg.Text = "";
			this._lbl_msg.AutoSize = false;
			this.Controls.Add(this._lbl_msg);
			//
			// btn_dummy
			//
			this._btn_dummy.Location = new Point(140, 80);
			this._btn_dummy.Name = "btn_dummy";
			this._btn_dummy.Size = new Size(90, 28);
			this._btn_dummy.TabIndex = 6;
			this._btn_dummy.Text = "";
			this._btn_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_dummy);
			//
			// DialogInsPfWarn
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(574, 120);
			this.Name = "DialogInsPfWarn";
			this.ResumeLayout(false);
		}
	}
}
