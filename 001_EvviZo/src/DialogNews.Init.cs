/*
 * Builds the news dialog's close button, browser, checkbox and panels.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogNews
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pnl_base = new Panel();
			this.Panel2 = new Panel();
			this.btn_close = new Button();
			this.WebBrowser1 = new WebBrowser();
			this.cbx_not_show_next = new CheckBox();
			this.SuspendLayout();
			//
			// btn_close
			//
			this.btn_close.Location = new Point(12, 12);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(120, 24);
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_close);
			//
			// WebBrowser1
			//
			this.WebBrowser1.Location = new Point(12, 44);
			this.WebBrowser1.Name = "WebBrowser1";
			this.WebBrowser1.Size = new Size(560, 240);
			this.Controls.Add(this.WebBrowser1);
			//
			// cbx_not_show_next
			//
			this.cbx_not_show_next.Location = new Point(12, 292);
			this.cbx_not_show_next.Name = "cbx_not_show_next";
			this.cbx_not_show_next.Size = new Size(120, 24);
			this.cbx_not_show_next.Text = "次回から表示しない";
			this.Controls.Add(this.cbx_not_show_next);
			//
			// pnl_base
			//
			this.pnl_base.Location = new Point(12, 324);
			this.pnl_base.Name = "pnl_base";
			this.pnl_base.Size = new Size(200, 8);
			this.Controls.Add(this.pnl_base);
			//
			// Panel2
			//
			this.Panel2.Location = new Point(12, 340);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new Size(200, 8);
			this.Controls.Add(this.Panel2);
			//
			// DialogNews
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(584, 368);
			this.Name = "DialogNews";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "お知らせ";
			this.ResumeLayout(false);
		}
	}
}
