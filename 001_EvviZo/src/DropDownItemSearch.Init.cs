/*
 * Lays out a borderless pop-up whose item labels sit in a hidden flow panel.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DropDownItemSearch
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.FlowLayoutPanel1 = new FlowLayoutPanel();
			this.lbl_item = new Label();
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.Label3 = new Label();
			this.Label4 = new Label();
			this.Label5 = new Label();
			this.Label6 = new Label();
			this.Label7 = new Label();
			this.Label8 = new Label();
			this.Label9 = new Label();
			this.Label10 = new Label();
			this.Label11 = new Label();
			this.Label12 = new Label();
			this.Label13 = new Label();
			this.Label14 = new Label();
			this.Label15 = new Label();
			this.Label16 = new Label();
			this.Label17 = new Label();
			this.lbl_empty = new Label();
			this.SuspendLayout();
			//
			// lbl_item
			//
			this.lbl_item.Location = new Point(12, 12);
			this.lbl_item.Name = "lbl_item";
			this.lbl_item.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.lbl_item);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 40);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label1);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 68);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label2);
			//
			// Label3
			//
			this.Label3.Location = new Point(12, 96);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label3);
			//
			// Label4
			//
			this.Label4.Location = new Point(12, 124);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label4);
			//
			// Label5
			//
			this.Label5.Location = new Point(12, 152);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label5);
			//
			// Label6
			//
			this.Label6.Location = new Point(12, 180);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label6);
			//
			// Label7
			//
			this.Label7.Location = new Point(12, 208);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label7);
			//
			// Label8
			//
			this.Label8.Location = new Point(12, 236);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label8);
			//
			// Label9
			//
			this.Label9.Location = new Point(12, 264);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label9);
			//
			// Label10
			//
			this.Label10.Location = new Point(12, 292);
			this.Label10.Name = "Label10";
			this.Label10.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label10);
			//
			// Label11
			//
			this.Label11.Location = new Point(12, 320);
			this.Label11.Name = "Label11";
			this.Label11.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label11);
			//
			// Label12
			//
			this.Label12.Location = new Point(12, 348);
			this.Label12.Name = "Label12";
			this.Label12.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label12);
			//
			// Label13
			//
			this.Label13.Location = new Point(12, 376);
			this.Label13.Name = "Label13";
			this.Label13.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label13);
			//
			// Label14
			//
			this.Label14.Location = new Point(12, 404);
			this.Label14.Name = "Label14";
			this.Label14.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label14);
			//
			// Label15
			//
			this.Label15.Location = new Point(12, 432);
			this.Label15.Name = "Label15";
			this.Label15.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label15);
			//
			// Label16
			//
			this.Label16.Location = new Point(12, 460);
			this.Label16.Name = "Label16";
			this.Label16.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label16);
			//
			// Label17
			//
			this.Label17.Location = new Point(12, 488);
			this.Label17.Name = "Label17";
			this.Label17.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.Label17);
			//
			// lbl_empty
			//
			this.lbl_empty.Location = new Point(12, 516);
			this.lbl_empty.Name = "lbl_empty";
			this.lbl_empty.Size = new Size(240, 20);
			this.FlowLayoutPanel1.Controls.Add(this.lbl_empty);
			//
			// FlowLayoutPanel1
			//
			this.FlowLayoutPanel1.Location = new Point(12, 544);
			this.FlowLayoutPanel1.Name = "FlowLayoutPanel1";
			this.FlowLayoutPanel1.Size = new Size(200, 8);
			this.FlowLayoutPanel1.Visible = false;
			this.Controls.Add(this.FlowLayoutPanel1);
			//
			// DropDownItemSearch
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(160, 84);
			this.FormBorderStyle = FormBorderStyle.None;
			this.Name = "DropDownItemSearch";
			this.ShowInTaskbar = false;
			this.ResumeLayout(false);
		}
	}
}
