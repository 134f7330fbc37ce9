/*
 * Lays out the nickname form; Enter clicks OK, Escape clicks cancel.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogPcNickNameAddEdit
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel2 = new Panel();
			this.btn_ok = new Button();
			this.btn_cancel = new Button();
			this.Label1 = new Label();
			this.tbx_pc_nickname = new TextBox();
			this.lbl_warn = new Label();
			this.SuspendLayout();
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(12, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(120, 24);
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_ok);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(12, 44);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(120, 24);
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cancel);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 76);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(240, 20);
			this.Label1.Text = "PC名";
			this.Controls.Add(this.Label1);
			//
			// tbx_pc_nickname
			//
			this.tbx_pc_nickname.Location = new Point(12, 104);
			this.tbx_pc_nickname.Name = "tbx_pc_nickname";
			this.tbx_pc_nickname.Size = new Size(200, 20);
			this.Controls.Add(this.tbx_pc_nickname);
			//
			// lbl_warn
			//
			this.lbl_warn.Location = new Point(12, 132);
			this.lbl_warn.Name = "lbl_warn";
			this.lbl_warn.Size = new Size(240, 20);
			this.lbl_warn.ForeColor = Color.Red;
			this.lbl_warn.Visible = false;
			this.Controls.Add(this.lbl_warn);
			//
			// Panel2
			//
			this.Panel2.Location = new Point(12, 160);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new Size(200, 8);
			this.Controls.Add(this.Panel2);
			//
			// DialogPcNickNameAddEdit
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(264, 188);
			this.AcceptButton = this.btn_ok;
			this.CancelButton = this.btn_cancel;
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogPcNickNameAddEdit";
			this.StartPosition = FormStartPosition.CenterParent;
			this.ResumeLayout(false);
		}
	}
}
