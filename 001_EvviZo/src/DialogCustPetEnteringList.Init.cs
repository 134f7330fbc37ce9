/*
 * Creates and places the grid, buttons, icon and labels of this fixed dialog.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogCustPetEnteringList
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_close = new System.Windows.Forms.Button();
			this.btn_dummy = new System.Windows.Forms.Button();
			this.c1fg_list = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.btn_delete = new System.Windows.Forms.Button();
			this.pbx_icon = new System.Windows.Forms.PictureBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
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
			// btn_dummy
			//
			this.btn_dummy.Location = new Point(12, 44);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new Size(120, 24);
			this.btn_dummy.Text = "";
			this.btn_dummy.Visible = false;
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_dummy);
			//
			// c1fg_list
			//
			this.c1fg_list.Location = new Point(12, 76);
			this.c1fg_list.Name = "c1fg_list";
			this.c1fg_list.Size = new Size(560, 240);
			this.Controls.Add(this.c1fg_list);
			//
			// btn_delete
			//
			this.btn_delete.Location = new Point(12, 324);
			this.btn_delete.Name = "btn_delete";
			this.btn_delete.Size = new Size(120, 24);
			this.btn_delete.Text = "削除";
			this.btn_delete.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_delete);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new Point(12, 356);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new Size(48, 48);
			this.Controls.Add(this.pbx_icon);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 412);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(240, 20);
			this.Controls.Add(this.Label1);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 440);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(240, 20);
			this.Controls.Add(this.Label2);
			//
			// Label3
			//
			this.Label3.Location = new Point(12, 468);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(240, 20);
			this.Controls.Add(this.Label3);
			//
			// Label4
			//
			this.Label4.Location = new Point(12, 496);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(240, 20);
			this.Controls.Add(this.Label4);
			//
			// Panel1
			//
			this.Panel1.Location = new Point(12, 524);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(200, 8);
			this.Controls.Add(this.Panel1);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(12, 540);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(200, 8);
			this.Controls.Add(this.GroupBox1);
			//
			// DialogCustPetEnteringList
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(584, 568);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogCustPetEnteringList";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "来院者レコード削除";
			this.ResumeLayout(false);
		}
	}
}
