using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
	public partial class FormInsRezept : Form
	{
		private System.ComponentModel.IContainer components;

		internal Label lbl_title;
		internal Button btn_home;
		internal Button btn_print;
		internal C1FlexGrid c1fg_rezept;

		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.lbl_title = new Label();
			this.btn_home = new Button();
			this.btn_print = new Button();
			this.c1fg_rezept = new C1FlexGrid();
			this.SuspendLayout();
			//
			// lbl_title
			//
			this.lbl_title.Font = new Font(this.Font.FontFamily, 16F, FontStyle.Bold);
			this.lbl_title.Location = new Point(12, 12);
			this.lbl_title.Name = "lbl_title";
			this.lbl_title.Size = new Size(300, 32);
			this.lbl_title.TabIndex = 0;
			this.lbl_title.Text = "保険請求";
			//
			// btn_home
			//
			this.btn_home.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			this.btn_home.Location = new Point(922, 12);
			this.btn_home.Name = "btn_home";
			this.btn_home.Size = new Size(90, 32);
			this.btn_home.TabIndex = 1;
			this.btn_home.Text = "ホーム";
			this.btn_home.UseVisualStyleBackColor = true;
			this.btn_home.Click += new System.EventHandler(this.btn_home_Click);
			//
			// btn_print
			//
			this.btn_print.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			this.btn_print.Location = new Point(826, 12);
			this.btn_print.Name = "btn_print";
			this.btn_print.Size = new Size(90, 32);
			this.btn_print.TabIndex = 2;
			this.btn_print.Text = "印刷";
			this.btn_print.UseVisualStyleBackColor = true;
			this.btn_print.Click += new System.EventHandler(this.btn_print_Click);
			//
			// c1fg_rezept
			//
			this.c1fg_rezept.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
			this.c1fg_rezept.Location = new Point(12, 56);
			this.c1fg_rezept.AllowEditing = false;
			this.c1fg_rezept.Name = "c1fg_rezept";
			this.c1fg_rezept.Rows.Count = 1;
			this.c1fg_rezept.Size = new Size(1000, 672);
			this.c1fg_rezept.TabIndex = 3;
			//
			// FormInsRezept
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(1024, 740);
			this.Controls.Add(this.lbl_title);
			this.Controls.Add(this.btn_home);
			this.Controls.Add(this.btn_print);
			this.Controls.Add(this.c1fg_rezept);
			this.FormBorderStyle = FormBorderStyle.None;
			this.Name = "FormInsRezept";
			this.Text = "保険請求";
			this.ResumeLayout(false);
		}
	}
}
