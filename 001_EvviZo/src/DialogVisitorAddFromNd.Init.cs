/*
 * Builds the dialog's controls and the grid's named columns chk, pet_no and pet_name_ja.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogVisitorAddFromNd
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_chkoff_all = new System.Windows.Forms.Button();
			this.btn_chkon_all = new System.Windows.Forms.Button();
			this.btn_reception_cust_no = new System.Windows.Forms.Button();
			this.lbl_cust_no = new System.Windows.Forms.Label();
			this.lbl_cust_name = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.c1fg_petlist = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.Panel1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.c1fg_petlist).BeginInit();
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
			// btn_chkoff_all
			//
			this.btn_chkoff_all.Location = new System.Drawing.Point(580, 8);
			this.btn_chkoff_all.Name = "btn_chkoff_all";
			this.btn_chkoff_all.Size = new System.Drawing.Size(100, 30);
			this.btn_chkoff_all.UseVisualStyleBackColor = true;
			this.btn_chkoff_all.Text = "全解除";
			//
			// btn_chkon_all
			//
			this.btn_chkon_all.Location = new System.Drawing.Point(686, 8);
			this.btn_chkon_all.Name = "btn_chkon_all";
			this.btn_chkon_all.Size = new System.Drawing.Size(100, 30);
			this.btn_chkon_all.UseVisualStyleBackColor = true;
			this.btn_chkon_all.Text = "全選択";
			//
			// btn_reception_cust_no
			//
			this.btn_reception_cust_no.Location = new System.Drawing.Point(792, 8);
			this.btn_reception_cust_no.Name = "btn_reception_cust_no";
			this.btn_reception_cust_no.Size = new System.Drawing.Size(100, 30);
			this.btn_reception_cust_no.UseVisualStyleBackColor = true;
			this.btn_reception_cust_no.Text = "受付";
			//
			// lbl_cust_no
			//
			this.lbl_cust_no.Location = new System.Drawing.Point(8, 54);
			this.lbl_cust_no.Name = "lbl_cust_no";
			this.lbl_cust_no.Size = new System.Drawing.Size(120, 20);
			this.lbl_cust_no.Text = "";
			//
			// lbl_cust_name
			//
			this.lbl_cust_name.Location = new System.Drawing.Point(134, 54);
			this.lbl_cust_name.Name = "lbl_cust_name";
			this.lbl_cust_name.Size = new System.Drawing.Size(120, 20);
			this.lbl_cust_name.Text = "";
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(260, 54);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(120, 20);
			this.Label3.Text = "";
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(386, 54);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(120, 20);
			this.Label2.Text = "";
			//
			// c1fg_petlist
			//
			this.c1fg_petlist.Location = new System.Drawing.Point(8, 80);
			this.c1fg_petlist.Name = "c1fg_petlist";
			this.c1fg_petlist.Size = new System.Drawing.Size(460, 200);
			this.c1fg_petlist.Cols.Count = 4;
			this.c1fg_petlist.Rows.Count = 1;
			this.c1fg_petlist.Cols[1].Name = "chk";
			this.c1fg_petlist.Cols[1].Caption = "chk";
			this.c1fg_petlist.Cols[1].DataType = typeof(bool);
			this.c1fg_petlist.Cols[2].Name = "pet_no";
			this.c1fg_petlist.Cols[2].Caption = "pet_no";
			this.c1fg_petlist.Cols[3].Name = "pet_name_ja";
			this.c1fg_petlist.Cols[3].Caption = "pet_name_ja";
			((System.ComponentModel.ISupportInitialize)this.c1fg_petlist).EndInit();
			//
			// DialogVisitorAddFromNd
			//
			this.ClientSize = new System.Drawing.Size(960, 288);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_chkoff_all);
			this.Controls.Add(this.btn_chkon_all);
			this.Controls.Add(this.btn_reception_cust_no);
			this.Controls.Add(this.lbl_cust_no);
			this.Controls.Add(this.lbl_cust_name);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.c1fg_petlist);
			this.Name = "DialogVisitorAddFromNd";
			this.Text = "";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
