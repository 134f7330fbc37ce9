/*
 * Creates the deposit item dialog: five check boxes with empty captions, plus OK and cancel.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogHospDepositAdd
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_ok = new System.Windows.Forms.Button();
			this.cbx1 = new System.Windows.Forms.CheckBox();
			this.cbx2 = new System.Windows.Forms.CheckBox();
			this.cbx3 = new System.Windows.Forms.CheckBox();
			this.cbx4 = new System.Windows.Forms.CheckBox();
			this.cbx5 = new System.Windows.Forms.CheckBox();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(8, 8);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(460, 40);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(474, 8);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(100, 30);
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.btn_cancel.Text = "キャンセル";
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(580, 8);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(100, 30);
			this.btn_ok.UseVisualStyleBackColor = true;
			this.btn_ok.Text = "OK";
			//
			// cbx1
			//
			this.cbx1.Location = new System.Drawing.Point(686, 8);
			this.cbx1.Name = "cbx1";
			this.cbx1.Size = new System.Drawing.Size(140, 22);
			this.cbx1.Text = "";
			//
			// cbx2
			//
			this.cbx2.Location = new System.Drawing.Point(8, 54);
			this.cbx2.Name = "cbx2";
			this.cbx2.Size = new System.Drawing.Size(140, 22);
			this.cbx2.Text = "";
			//
			// cbx3
			//
			this.cbx3.Location = new System.Drawing.Point(154, 54);
			this.cbx3.Name = "cbx3";
			this.cbx3.Size = new System.Drawing.Size(140, 22);
			this.cbx3.Text = "";
			//
			// cbx4
			//
			this.cbx4.Location = new System.Drawing.Point(300, 54);
			this.cbx4.Name = "cbx4";
			this.cbx4.Size = new System.Drawing.Size(140, 22);
			this.cbx4.Text = "";
			//
			// cbx5
			//
			this.cbx5.Location = new System.Drawing.Point(446, 54);
			this.cbx5.Name = "cbx5";
			this.cbx5.Size = new System.Drawing.Size(140, 22);
			this.cbx5.Text = "";
			//
			// DialogHospDepositAdd
			//
			this.ClientSize = new System.Drawing.Size(960, 120);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.cbx1);
			this.Controls.Add(this.cbx2);
			this.Controls.Add(this.cbx3);
			this.Controls.Add(this.cbx4);
			this.Controls.Add(this.cbx5);
			this.Name = "DialogHospDepositAdd";
			this.Text = "";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
