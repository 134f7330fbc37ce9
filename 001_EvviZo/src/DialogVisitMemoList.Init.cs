/*
 * Lays out the memo list dialog: buttons, labels, an icon and the memo grid.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
   public partial class DialogVisitMemoList
   {
      [System.Diagnostics.DebuggerStepThrough()]
      private void InitializeComponent()
      {
         this.components = new System.ComponentModel.Container();
         this.pnl_btns = new System.Windows.Forms.Panel();
         this.btn_close = new System.Windows.Forms.Button();
         this.btn_dummy = new System.Windows.Forms.Button();
         this.lbl_pet_name = new System.Windows.Forms.Label();
         this.lbl_cust_no = new System.Windows.Forms.Label();
         this.Label2 = new System.Windows.Forms.Label();
         this.Label1 = new System.Windows.Forms.Label();
         this.Label4 = new System.Windows.Forms.Label();
         this.Label5 = new System.Windows.Forms.Label();
         this.c1fg = new C1.Win.C1FlexGrid.C1FlexGrid();
         this.lbl_cust_no_and_name = new System.Windows.Forms.Label();
         this.Label6 = new System.Windows.Forms.Label();
         this.Label7 = new System.Windows.Forms.Label();
         this.Label8 = new System.Windows.Forms.Label();
         this.pbx_icon = new System.Windows.Forms.PictureBox();
         this.pnl_btns.SuspendLayout();
         ((System.ComponentModel.ISupportInitialize)this.c1fg).BeginInit();
         this.SuspendLayout();
         //
         // pnl_btns
         //
         this.pnl_btns.Location = new System.Drawing.Point(8, 8);
         this.pnl_btns.Name = "pnl_btns";
         this.pnl_btns.Size = new System.Drawing.Size(460, 40);
         //
         // btn_close
         //
         this.btn_close.Location = new System.Drawing.Point(474, 8);
         this.btn_close.Name = "btn_close";
         this.btn_close.Size = new System.Drawing.Size(100, 30);
         this.btn_close.UseVisualStyleBackColor = true;
         this.btn_close.Text = "閉じる";
         //
         // btn_dummy
         //
         this.btn_dummy.Location = new System.Drawing.Point(580, 8);
         this.btn_dummy.Name = "btn_dummy";
         this.btn_dummy.Size = new System.Drawing.Size(100, 30);
         this.btn_dummy.UseVisualStyleBackColor = true;
         this.btn_dummy.Text = "";
         //
         // lbl_pet_name
         //
         this.lbl_pet_name.Location = new System.Drawing.Point(686, 8);
         this.lbl_pet_name.Name = "lbl_pet_name";
         this.lbl_pet_name.Size = new System.Drawing.Size(120, 20);
         this.lbl_pet_name.Text = "ペット名";
         //
         // lbl_cust_no
         //
         this.lbl_cust_no.Location = new System.Drawing.Point(812, 8);
         this.lbl_cust_no.Name = "lbl_cust_no";
         this.lbl_cust_no.Size = new System.Drawing.Size(120, 20);
         this.lbl_cust_no.Text = "顧客番号";
         //
         // Label2
         //
         this.Label2.Location = new System.Drawing.Point(8, 54);
         this.Label2.Name = "Label2";
         this.Label2.Size = new System.Drawing.Size(120, 20);
         this.Label2.Text = "";
         //
         // Label1
         //
         this.Label1.Location = new System.Drawing.Point(134, 54);
         this.Label1.Name = "Label1";
         this.Label1.Size = new System.Drawing.Size(120, 20);
         this.Label1.Text = "";
         //
         // Label4
         //
         this.Label4.Location = new System.Drawing.Point(260, 54);
         this.Label4.Name = "Label4";
         this.Label4.Size = new System.Drawing.Size(120, 20);
         this.Label4.Text = "";
         //
         // Label5
         //
         this.Label5.Location = new System.Drawing.Point(386, 54);
         this.Label5.Name = "Label5";
         this.Label5.Size = new System.Drawing.Size(120, 20);
         this.Label5.Text = "";
         //
         // c1fg
         //
         this.c1fg.Location = new System.Drawing.Point(8, 80);
         this.c1fg.Name = "c1fg";
         this.c1fg.Size = new System.Drawing.Size(460, 200);
         //
         // lbl_cust_no_and_name
         //
         this.lbl_cust_no_and_name.Location = new System.Drawing.Point(474, 80);
         this.lbl_cust_no_and_name.Name = "lbl_cust_no_and_name";
         this.lbl_cust_no_and_name.Size = new System.Drawing.Size(120, 20);
         this.lbl_cust_no_and_name.Text = "";
         //
         // Label6
         //
         this.Label6.Location = new System.Drawing.Point(600, 80);
         this.Label6.Name = "Label6";
         this.Label6.Size = new System.Drawing.Size(120, 20);
         this.Label6.Text = "";
         //
         // Label7
         //
         this.Label7.Location = new System.Drawing.Point(726, 80);
         this.Label7.Name = "Label7";
         this.Label7.Size = new System.Drawing.Size(120, 20);
         this.Label7.Text = "";
         //
         // Label8
         //
         this.Label8.Location = new System.Drawing.Point(8, 286);
         this.Label8.Name = "Label8";
         this.Label8.Size = new System.Drawing.Size(120, 20);
         this.Label8.Text = "";
         //
         // pbx_icon
         //
         this.pbx_icon.Location = new System.Drawing.Point(134, 286);
         this.pbx_icon.Name = "pbx_icon";
         this.pbx_icon.Size = new System.Drawing.Size(32, 32);
         ((System.ComponentModel.ISupportInitialize)this.c1fg).EndInit();
         //
         // DialogVisitMemoList
         //
         this.ClientSize = new System.Drawing.Size(960, 326);
         this.Controls.Add(this.pnl_btns);
         this.Controls.Add(this.btn_close);
         this.Controls.Add(this.btn_dummy);
         this.Controls.Add(this.lbl_pet_name);
         this.Controls.Add(this.lbl_cust_no);
         this.Controls.Add(this.Label2);
         this.Controls.Add(this.Label1);
         this.Controls.Add(this.Label4);
         this.Controls.Add(this.Label5);
         this.Controls.Add(this.c1fg);
         this.Controls.Add(this.lbl_cust_no_and_name);
         this.Controls.Add(this.Label6);
         this.Controls.Add(this.Label7);
         this.Controls.Add(this.Label8);
         this.Controls.Add(this.pbx_icon);
         this.Name = "DialogVisitMemoList";
         this.Text = "";
         this.pnl_btns.ResumeLayout(false);
         this.ResumeLayout(false);
      }
   }
}
