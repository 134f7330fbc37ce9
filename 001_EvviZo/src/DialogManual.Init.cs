/*
 * Sets up the layout of the manual-list dialog and its controls.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogManual
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Label1 = new Label();
			this.btn_open = new Button();
			this.btn_cancel = new Button();
			this.lbl_warn_none_pdf = new Label();
			this.c1fg = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.SuspendLayout();
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(240, 20);
			this.Controls.Add(this.Label1);
			//
			// btn_open
			//
			this.btn_open.Location = new Point(12, 40);
			this.btn_open.Name = "btn_open";
			this.btn_open.Size = new Size(120, 24);
			this.btn_open.Text = "開く";
			this.btn_open.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_open);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(12, 72);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(120, 24);
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cancel);
			//
			// lbl_warn_none_pdf
			//
			this.lbl_warn_none_pdf.Location = new Point(12, 104);
			this.lbl_warn_none_pdf.Name = "lbl_warn_none_pdf";
			this.lbl_warn_none_pdf.Size = new Size(240, 20);
			this.lbl_warn_none_pdf.ForeColor = Color.Red;
			this.lbl_warn_none_pdf.Visible = false;
			this.Controls.Add(this.lbl_warn_none_pdf);
			//
			// c1fg
			//
			this.c1fg.Location = new Point(12, 132);
			this.c1fg.Name = "c1fg";
			this.c1fg.Size = new Size(560, 240);
			this.Controls.Add(this.c1fg);
			//
			// DialogManual
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(584, 392);
			this.CancelButton = this.btn_cancel;
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogManual";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "マニュアル";
			this.ResumeLayout(false);
		}
	}
}
