/*
 * Lays out the memo add/edit dialog: buttons, labels and the memo text box.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
   public partial class DialogVisitMemoAddEdit
   {
      [System.Diagnostics.DebuggerStepThrough()]
      private void InitializeComponent()
      {
         this.components = new System.ComponentModel.Container();
         this.Panel1 = new System.Windows.Forms.Panel();
         this.btn_dummy = new System.Windows.Forms.Button();
         this.btn_cancel = new System.Windows.Forms.Button();
         this.btn_ok = new System.Windows.Forms.Button();
         this.Label1 = new System.Windows.Forms.Label();
         this.Label2 = new System.Windows.Forms.Label();
         this.tbx_visit_memo = new System.Windows.Forms.TextBox();
         this.lbl_karte_no = new System.Windows.Forms.Label();
         this.lbl_pet_name = new System.Windows.Forms.Label();
         this.Label3 = new System.Windows.Forms.Label();
         this.Label4 = new System.Windows.Forms.Label();
         this.Label5 = new System.Windows.Forms.Label();
         this.Panel1.SuspendLayout();
         this.SuspendLayout();
         //
         // Panel1
         //
         this.Panel1.Location = new System.Drawing.Point(8, 8);
         this.Panel1.Name = "Panel1";
         this.Panel1.Size = new System.Drawing.Size(460, 40);
         //
         // btn_dummy
         //
         this.btn_dummy.Location = new System.Drawing.Point(474, 8);
         this.btn_dummy.Name = "btn_dummy";
         this.btn_dummy.Size = new System.Drawing.Size(100, 30);
         this.btn_dummy.UseVisualStyleBackColor = true;
         this.btn_dummy.Text = "";
         //
         // btn_cancel
         //
         this.btn_cancel.Location = new System.Drawing.Point(580, 8);
         this.btn_cancel.Name = "btn_cancel";
         this.btn_cancel.Size = new System.Drawing.Size(100, 30);
         this.btn_cancel.UseVisualStyleBackColor = true;
         this.btn_cancel.Text = "キャンセル";
         //
         // btn_ok
         //
         this.btn_ok.Location = new System.Drawing.Point(686, 8);
         this.btn_ok.Name = "btn_ok";
         this.btn_ok.Size = new System.Drawing.Size(100, 30);
         this.btn_ok.UseVisualStyleBackColor = true;
         this.btn_ok.Text = "OK";
         //
         // Label1
         //
         this.Label1.Location = new System.Drawing.Point(792, 8);
         this.Label1.Name = "Label1";
         this.Label1.Size = new System.Drawing.Size(120, 20);
         this.Label1.Text = "";
         //
         // Label2
         //
         this.Label2.Location = new System.Drawing.Point(8, 54);
         this.Label2.Name = "Label2";
         this.Label2.Size = new System.Drawing.Size(120, 20);
         this.Label2.Text = "";
         //
         // tbx_visit_memo
         //
         this.tbx_visit_memo.Location = new System.Drawing.Point(134, 54);
         this.tbx_visit_memo.Name = "tbx_visit_memo";
         this.tbx_visit_memo.Size = new System.Drawing.Size(150, 23);
         //
         // lbl_karte_no
         //
         this.lbl_karte_no.Location = new System.Drawing.Point(290, 54);
         this.lbl_karte_no.Name = "lbl_karte_no";
         this.lbl_karte_no.Size = new System.Drawing.Size(120, 20);
         this.lbl_karte_no.Text = "カルテ番号";
         //
         // lbl_pet_name
         //
         this.lbl_pet_name.Location = new System.Drawing.Point(416, 54);
         this.lbl_pet_name.Name = "lbl_pet_name";
         this.lbl_pet_name.Size = new System.Drawing.Size(120, 20);
         this.lbl_pet_name.Text = "ペット名";
         //
         // Label3
         //
         this.Label3.Location = new System.Drawing.Point(542, 54);
         this.Label3.Name = "Label3";
         this.Label3.Size = new System.Drawing.Size(120, 20);
         this.Label3.Text = "";
         //
         // Label4
         //
         this.Label4.Location = new System.Drawing.Point(668, 54);
         this.Label4.Name = "Label4";
         this.Label4.Size = new System.Drawing.Size(120, 20);
         this.Label4.Text = "";
         //
         // Label5
         //
         this.Label5.Location = new System.Drawing.Point(794, 54);
         this.Label5.Name = "Label5";
         this.Label5.Size = new System.Drawing.Size(120, 20);
         this.Label5.Text = "";
         //
         // DialogVisitMemoAddEdit
         //
         this.ClientSize = new System.Drawing.Size(960, 120);
         this.Controls.Add(this.Panel1);
         this.Controls.Add(this.btn_dummy);
         this.Controls.Add(this.btn_cancel);
         this.Controls.Add(this.btn_ok);
         this.Controls.Add(this.Label1);
         this.Controls.Add(this.Label2);
         this.Controls.Add(this.tbx_visit_memo);
         this.Controls.Add(this.lbl_karte_no);
         this.Controls.Add(this.lbl_pet_name);
         this.Controls.Add(this.Label3);
         this.Controls.Add(this.Label4);
         this.Controls.Add(this.Label5);
         this.Name = "DialogVisitMemoAddEdit";
         this.Text = "";
         this.Panel1.ResumeLayout(false);
         this.ResumeLayout(false);
      }
   }
}
