/*
 * Builds the borderless, manually placed date pop-up with two labels and a timer.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DropDownItems
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.lbl_setday = new Label();
			this.lbl_today = new Label();
			this.Timer1 = new Timer(this.components);
			this.SuspendLayout();
			//
			// lbl_setday
			//
			this.lbl_setday.Location = new Point(12, 12);
			this.lbl_setday.Name = "lbl_setday";
			this.lbl_setday.Size = new Size(240, 20);
			this.lbl_setday.Text = "日付指定";
			this.Controls.Add(this.lbl_setday);
			//
			// lbl_today
			//
			this.lbl_today.Location = new Point(12, 40);
			this.lbl_today.Name = "lbl_today";
			this.lbl_today.Size = new Size(240, 20);
			this.lbl_today.Text = "今日";
			this.Controls.Add(this.lbl_today);
			//
			// DropDownItems
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(264, 80);
			this.FormBorderStyle = FormBorderStyle.None;
			this.Name = "DropDownItems";
			this.ShowInTaskbar = false;
			this.StartPosition = FormStartPosition.Manual;
			this.ResumeLayout(false);
		}
	}
}
