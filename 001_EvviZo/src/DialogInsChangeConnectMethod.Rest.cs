/*
 * Lays out a fixed-size dialog with two labels, a checkbox and OK/Cancel buttons. OK stays
 * disabled until the checkbox is ticked, and clicking OK closes the dialog with DialogResult.OK.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	// The dialog's controls (InitializeComponent) and its handlers.
	public partial class DialogInsChangeConnectMethod
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.cbx_another_method = new CheckBox();
			this.Panel1 = new Panel();
			this.btn_ok = new Button();
			this.btn_cancel = new Button();
			this.btn_dummy = new Button();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// Label1
			//
			this.Label1.Location = new Point(16, 16);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(348, 36);
			this.Label1.TabIndex = 0;
			//
			// Label2
			//
			this.Label2.Location = new Point(16, 56);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(348, 36);
			this.Label2.TabIndex = 1;
			//
			// cbx_another_method
			//
			this.cbx_another_method.Location = new Point(16, 96);
			this.cbx_another_method.Name = "cbx_another_method";
			this.cbx_another_method.Size = new Size(348, 22);
			this.cbx_another_method.TabIndex = 2;
			//
			// Panel1
			//
			this.Panel1.Dock = DockStyle.Bottom;
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(380, 44);
			this.Panel1.TabIndex = 3;
			//
			// btn_ok
			//
			this.Panel1.Controls.Add(this.btn_ok);
			this.btn_ok.Location = new Point(176, 6);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(95, 32);
			this.btn_ok.TabIndex = 0;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.Panel1.Controls.Add(this.btn_cancel);
			this.btn_cancel.Location = new Point(277, 6);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(95, 32);
			this.btn_cancel.TabIndex = 1;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new Point(-100, -100);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new Size(10, 10);
			this.btn_dummy.TabIndex = 4;
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			// DialogInsChangeConnectMethod
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(380, 170);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.cbx_another_method);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.btn_dummy);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogInsChangeConnectMethod";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "接続方法の変更";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void DialogInsChangeConnectMethod_Load(object sender, EventArgs e)
		{
			Label1.Text = msg;
			cbx_another_method.Text = msg;
			btn_ok.Enabled = cbx_another_method.Checked;
			// The handler is attached during Load, so OK follows the checkbox from this point on.
			cbx_another_method.CheckedChanged += (s, ev) => btn_ok.Enabled = cbx_another_method.Checked;
		}

		private void DialogInsChangeConnectMethod_Shown(object sender, EventArgs e)
		{
			// btn_dummy sits at (-100,-100), outside the client area, so focus starts on no
			// visible control.
			btn_dummy.Focus();
		}

		// 別の接続方法に切り替える
		private void btn_ok_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.OK;
			Close();
		}
	}
}
