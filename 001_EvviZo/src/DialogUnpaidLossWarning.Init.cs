/*
 * Lays out an icon, four blank labels, the write-off checkbox and two buttons.
 */
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using System;
using w;

namespace EvviZo
{
	partial class DialogUnpaidLossWarning
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pbx_icon = new System.Windows.Forms.PictureBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.cbx_start_loss = new System.Windows.Forms.CheckBox();
			this.pnl_buttons = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_ok = new System.Windows.Forms.Button();
			this.SuspendLayout();
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new Point(12, 12);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new Size(48, 48);
			this.pbx_icon.TabIndex = 0;
			this.Controls.Add(this.pbx_icon);
			//
			// Label1
			//
			this.Label1.Location = new Point(68, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 1;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// Label2
			//
			this.Label2.Location = new Point(196, 12);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 2;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// Label3
			//
			this.Label3.Location = new Point(324, 12);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 3;
			this.Label3.Text = "";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// Label4
			//
			this.Label4.Location = new Point(452, 12);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(120, 20);
			this.Label4.TabIndex = 4;
			this.Label4.Text = "";
			this.Label4.AutoSize = false;
			this.Controls.Add(this.Label4);
			//
			// cbx_start_loss
			//
			this.cbx_start_loss.Location = new Point(12, 68);
			this.cbx_start_loss.Name = "cbx_start_loss";
			this.cbx_start_loss.Size = new Size(150, 22);
			this.cbx_start_loss.TabIndex = 5;
			this.cbx_start_loss.Text = "貸倒処理";
			this.cbx_start_loss.AutoSize = false;
			this.Controls.Add(this.cbx_start_loss);
			//
			// pnl_buttons
			//
			this.pnl_buttons.Location = new Point(170, 68);
			this.pnl_buttons.Name = "pnl_buttons";
			this.pnl_buttons.Size = new Size(200, 60);
			this.pnl_buttons.TabIndex = 6;
			this.Controls.Add(this.pnl_buttons);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(378, 68);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(90, 28);
			this.btn_cancel.TabIndex = 7;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cancel);
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(476, 68);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(90, 28);
			this.btn_ok.TabIndex = 8;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_ok);
			//
			// DialogUnpaidLossWarning
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(584, 140);
			this.Name = "DialogUnpaidLossWarning";
			this.ResumeLayout(false);
		}
	}
}
