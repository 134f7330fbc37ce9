/*
 * Creates the connection-error dialog's buttons, labels, checkbox and icon box, and places them.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogPosConnectionErr
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this._Panel1 = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_force_contine = new System.Windows.Forms.Button();
			this._pbx_icon = new System.Windows.Forms.PictureBox();
			this._lbl_msg1 = new System.Windows.Forms.Label();
			this._btn_dummy = new System.Windows.Forms.Button();
			this._lbl_msg2 = new System.Windows.Forms.Label();
			this.cbx_force_contine = new System.Windows.Forms.CheckBox();
			this._lbl_msg3 = new System.Windows.Forms.Label();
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
			// btn_cancel
			//
			this._btn_cancel.Location = new Point(220, 12);
			this._btn_cancel.Name = "btn_cancel";
			this._btn_cancel.Size = new Size(90, 28);
			this._btn_cancel.TabIndex = 1;
			this._btn_cancel.Text = "キャンセル";
			this._btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_cancel);
			//
			// btn_force_contine
			//
			this._btn_force_contine.Location = new Point(318, 12);
			this._btn_force_contine.Name = "btn_force_contine";
			this._btn_force_contine.Size = new Size(90, 28);
			this._btn_force_contine.TabIndex = 2;
			this._btn_force_contine.Text = "続行";
			this._btn_force_contine.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_force_contine);
			//
			// pbx_icon
			//
			this._pbx_icon.Location = new Point(416, 12);
			this._pbx_icon.Name = "pbx_icon";
			this._pbx_icon.Size = new Size(48, 48);
			this._pbx_icon.TabIndex = 3;
			this.Controls.Add(this._pbx_icon);
			//
			// lbl_msg1
			//
			this._lbl_msg1.Location = new Point(472, 12);
			this._lbl_msg1.Name = "lbl_msg1";
			this._lbl_msg1.Size = new Size(120, 20);
			this._lbl_msg1.TabIndex = 4;
			this._lbl_msg1.Text = "POSレジと接続できません。";
			this._lbl_msg1.AutoSize = false;
			this.Controls.Add(this._lbl_msg1);
			//
			// btn_dummy
			//
			this._btn_dummy.Location = new Point(12, 80);
			this._btn_dummy.Name = "btn_dummy";
			this._btn_dummy.Size = new Size(90, 28);
			this._btn_dummy.TabIndex = 5;
			this._btn_dummy.Text = "";
			this._btn_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_dummy);
			//
			// lbl_msg2
			//
			this._lbl_msg2.Location = new Point(110, 80);
			this._lbl_msg2.Name = "lbl_msg2";
			this._lbl_msg2.Size = new Size(120, 20);
			this._lbl_msg2.TabIndex = 6;
			this._lbl_msg2.Text = "";
			this._lbl_msg2.AutoSize = false;
			this.Controls.Add(this._lbl_msg2);
			//
			// cbx_force_contine
			//
			this._cbx_force_contine.Location = new Point(238, 80);
			this._cbx_force_contine.Name = "cbx_force_contine";
			this._cbx_force_contine.Size = new Size(150, 22);
			this._cbx_force_contine.TabIndex = 7;
			this._cbx_force_contine.Text = "続行する";
			this._cbx_force_contine.AutoSize = false;
			this.Controls.Add(this._cbx_force_contine);
			//
			// lbl_msg3
			//
			this._lbl_msg3.Location = new Point(396, 80);
			this._lbl_msg3.Name = "lbl_msg3";
			this._lbl_msg3.Size = new Size(120, 20);
			this._lbl_msg3.TabIndex = 8;
			this._lbl_msg3.Text = "";
			this._lbl_msg3.AutoSize = false;
			this.Controls.Add(this._lbl_msg3);
			//
			// DialogPosConnectionErr
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(604, 120);
			this.Name = "DialogPosConnectionErr";
			this.ResumeLayout(false);
		}
	}
}
