/*
 * Lays out the consult-start dialog: labels, an icon-and-message panel, and three buttons.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
   public partial class DialogVisitConsultStart
   {
      [System.Diagnostics.DebuggerStepThrough()]
      private void InitializeComponent()
      {
         this.components = new System.ComponentModel.Container();
         this.Label3 = new System.Windows.Forms.Label();
         this.Label2 = new System.Windows.Forms.Label();
         this.lbl_petname = new System.Windows.Forms.Label();
         this.lbl_custname = new System.Windows.Forms.Label();
         this.lbl_karte_no = new System.Windows.Forms.Label();
         this.Label4 = new System.Windows.Forms.Label();
         this.Panel1 = new System.Windows.Forms.Panel();
         this.btn_cancel = new System.Windows.Forms.Button();
         this.btn_changeonly = new System.Windows.Forms.Button();
         this.btn_change_move = new System.Windows.Forms.Button();
         this.pbx_icon = new System.Windows.Forms.PictureBox();
         this.lbl_msg = new System.Windows.Forms.Label();
         this.Panel1.SuspendLayout();
         this.SuspendLayout();
         //
         // Label3
         //
         this.Label3.Location = new System.Drawing.Point(8, 8);
         this.Label3.Name = "Label3";
         this.Label3.Size = new System.Drawing.Size(120, 20);
         this.Label3.Text = "";
         //
         // Label2
         //
         this.Label2.Location = new System.Drawing.Point(134, 8);
         this.Label2.Name = "Label2";
         this.Label2.Size = new System.Drawing.Size(120, 20);
         this.Label2.Text = "";
         //
         // lbl_petname
         //
         this.lbl_petname.Location = new System.Drawing.Point(260, 8);
         this.lbl_petname.Name = "lbl_petname";
         this.lbl_petname.Size = new System.Drawing.Size(120, 20);
         this.lbl_petname.Text = "";
         //
         // lbl_custname
         //
         this.lbl_custname.Location = new System.Drawing.Point(386, 8);
         this.lbl_custname.Name = "lbl_custname";
         this.lbl_custname.Size = new System.Drawing.Size(120, 20);
         this.lbl_custname.Text = "";
         //
         // lbl_karte_no
         //
         this.lbl_karte_no.Location = new System.Drawing.Point(512, 8);
         this.lbl_karte_no.Name = "lbl_karte_no";
         this.lbl_karte_no.Size = new System.Drawing.Size(120, 20);
         this.lbl_karte_no.Text = "";
         //
         // Label4
         //
         this.Label4.Location = new System.Drawing.Point(638, 8);
         this.Label4.Name = "Label4";
         this.Label4.Size = new System.Drawing.Size(120, 20);
         this.Label4.Text = "";
         //
         // Panel1
         //
         this.Panel1.Controls.Add(this.pbx_icon);
         this.Panel1.Controls.Add(this.lbl_msg);
         this.Panel1.Location = new System.Drawing.Point(8, 34);
         this.Panel1.Name = "Panel1";
         this.Panel1.Size = new System.Drawing.Size(460, 48);
         //
         // btn_cancel
         //
         this.btn_cancel.Location = new System.Drawing.Point(474, 34);
         this.btn_cancel.Name = "btn_cancel";
         this.btn_cancel.Size = new System.Drawing.Size(100, 30);
         this.btn_cancel.UseVisualStyleBackColor = true;
         this.btn_cancel.Text = "キャンセル";
         //
         // btn_changeonly
         //
         this.btn_changeonly.Location = new System.Drawing.Point(580, 34);
         this.btn_changeonly.Name = "btn_changeonly";
         this.btn_changeonly.Size = new System.Drawing.Size(100, 30);
         this.btn_changeonly.UseVisualStyleBackColor = true;
         this.btn_changeonly.Text = "変更のみ";
         //
         // btn_change_move
         //
         this.btn_change_move.Location = new System.Drawing.Point(686, 34);
         this.btn_change_move.Name = "btn_change_move";
         this.btn_change_move.Size = new System.Drawing.Size(100, 30);
         this.btn_change_move.UseVisualStyleBackColor = true;
         this.btn_change_move.Text = "変更して移動";
         //
         // pbx_icon
         //
         this.pbx_icon.Location = new System.Drawing.Point(8, 8);
         this.pbx_icon.Name = "pbx_icon";
         this.pbx_icon.Size = new System.Drawing.Size(32, 32);
         //
         // lbl_msg
         //
         this.lbl_msg.Location = new System.Drawing.Point(46, 8);
         this.lbl_msg.Name = "lbl_msg";
         this.lbl_msg.Size = new System.Drawing.Size(120, 20);
         this.lbl_msg.Text = "診察を開始しますか？";
         //
         // DialogVisitConsultStart
         //
         this.ClientSize = new System.Drawing.Size(960, 120);
         this.Controls.Add(this.Label3);
         this.Controls.Add(this.Label2);
         this.Controls.Add(this.lbl_petname);
         this.Controls.Add(this.lbl_custname);
         this.Controls.Add(this.lbl_karte_no);
         this.Controls.Add(this.Label4);
         this.Controls.Add(this.Panel1);
         this.Controls.Add(this.btn_cancel);
         this.Controls.Add(this.btn_changeonly);
         this.Controls.Add(this.btn_change_move);
         this.Name = "DialogVisitConsultStart";
         this.Text = "";
         this.Panel1.ResumeLayout(false);
         this.ResumeLayout(false);
      }
   }
}
