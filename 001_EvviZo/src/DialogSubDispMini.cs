/*
 * Fills a fixed tool window with the given text, large, bold and centred, in the given colours;
 * clicking the text closes it.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	/// <summary>
	/// 会計金額をお客様向けの小さな画面に表示する
	/// </summary>
	public class DialogSubDispMini : Form
	{
		private Label lbl_disp;

		public DialogSubDispMini(Color foreColor, Color backColor, string displayText)
		{
			InitializeComponent();
			this.lbl_disp.ForeColor = foreColor;
			this.BackColor = backColor;
			// The label fills the form, so its back colour must match too.
			this.lbl_disp.BackColor = backColor;
			this.lbl_disp.Text = displayText;
		}

		private void InitializeComponent()
		{
			this.lbl_disp = new Label();
			this.SuspendLayout();
			//
			// lbl_disp
			//
			this.lbl_disp.Dock = DockStyle.Fill;
			this.lbl_disp.Font = new Font(this.Font.FontFamily, 24F, FontStyle.Bold);
			this.lbl_disp.Name = "lbl_disp";
			this.lbl_disp.TextAlign = ContentAlignment.MiddleCenter;
			this.lbl_disp.Click += (sender, e) => this.Close();
			//
			// DialogSubDispMini
			//
			this.ClientSize = new Size(480, 160);
			this.Controls.Add(this.lbl_disp);
			this.FormBorderStyle = FormBorderStyle.FixedToolWindow;
			this.Name = "DialogSubDispMini";
			this.StartPosition = FormStartPosition.CenterParent;
			this.ResumeLayout(false);
		}
	}
}
