/*
 * Lays out the attending change: karte number, icon panel, attending list and buttons.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogChangeAttending
    {
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Label5 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.lbl_karte_no = new System.Windows.Forms.Label();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.btn_yes = new System.Windows.Forms.Button();
            this.pbx_icon = new System.Windows.Forms.PictureBox();
            this.cbbx_attending = new System.Windows.Forms.ComboBox();
            this.cbx_change_all = new System.Windows.Forms.CheckBox();
            this.Panel1.SuspendLayout();
            this.SuspendLayout();
            //
            // Label5
            //
            this.Label5.Location = new System.Drawing.Point(8, 8);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(120, 20);
            this.Label5.Text = "";
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(8, 8);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(120, 20);
            this.Label2.Text = "";
            //
            // lbl_karte_no
            //
            this.lbl_karte_no.Location = new System.Drawing.Point(134, 8);
            this.lbl_karte_no.Name = "lbl_karte_no";
            this.lbl_karte_no.Size = new System.Drawing.Size(120, 20);
            this.lbl_karte_no.Text = "";
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.Label5);
            this.Panel1.Controls.Add(this.pbx_icon);
            this.Panel1.Location = new System.Drawing.Point(260, 8);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(460, 48);
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(726, 8);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.UseVisualStyleBackColor = true;
            this.btn_cancel.Text = "キャンセル";
            //
            // btn_yes
            //
            this.btn_yes.Location = new System.Drawing.Point(832, 8);
            this.btn_yes.Name = "btn_yes";
            this.btn_yes.Size = new System.Drawing.Size(100, 30);
            this.btn_yes.UseVisualStyleBackColor = true;
            this.btn_yes.Text = "はい";
            //
            // pbx_icon
            //
            this.pbx_icon.Location = new System.Drawing.Point(134, 8);
            this.pbx_icon.Name = "pbx_icon";
            this.pbx_icon.Size = new System.Drawing.Size(32, 32);
            //
            // cbbx_attending
            //
            this.cbbx_attending.Location = new System.Drawing.Point(8, 62);
            this.cbbx_attending.Name = "cbbx_attending";
            this.cbbx_attending.Size = new System.Drawing.Size(150, 23);
            //
            // cbx_change_all
            //
            this.cbx_change_all.Location = new System.Drawing.Point(164, 62);
            this.cbx_change_all.Name = "cbx_change_all";
            this.cbx_change_all.Size = new System.Drawing.Size(140, 22);
            this.cbx_change_all.Text = "すべて変更";
            //
            // DialogChangeAttending
            //
            this.ClientSize = new System.Drawing.Size(960, 120);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.lbl_karte_no);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.btn_cancel);
            this.Controls.Add(this.btn_yes);
            this.Controls.Add(this.cbbx_attending);
            this.Controls.Add(this.cbx_change_all);
            this.Name = "DialogChangeAttending";
            this.Text = "";
            this.Panel1.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
