/*
 * Shows the sale being excluded by putting the icon and the karte number, customer name and total
 * fields into their labels, then puts focus in the comment box. The layout code builds the buttons
 * panel and the panel of sales labels.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    // The sales exclusion dialog's Load and Shown, and its controls (wdu, its InitializeComponent).
    public partial class DialogExecludeSales
    {
        // The sale to be excluded is shown: karte number, customer, total.
        private void Qv(object sender, EventArgs e)
        {
            pbx_icon.Image = _icon.ToBitmap();
            lbl_karte_no.Text = _karteNo;
            lbl_custname.Text = _custname;
            lbl_sales_total.Text = _salesTotal;
        }

        private void QG(object sender, EventArgs e)
        {
            tbx_comment.Focus();
        }

        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Label3 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.lbl_sales_total = new System.Windows.Forms.Label();
            this.lbl_custname = new System.Windows.Forms.Label();
            this.lbl_karte_no = new System.Windows.Forms.Label();
            this.Label4 = new System.Windows.Forms.Label();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.btn_execlude = new System.Windows.Forms.Button();
            this.pbx_icon = new System.Windows.Forms.PictureBox();
            this.lbl_msg = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.tbx_comment = new System.Windows.Forms.TextBox();
            this.Label5 = new System.Windows.Forms.Label();
            this.lbl_warn = new System.Windows.Forms.Label();
            this.Label6 = new System.Windows.Forms.Label();
            this.pnl_spread1 = new System.Windows.Forms.Panel();
            this.Label15 = new System.Windows.Forms.Label();
            this.Label16 = new System.Windows.Forms.Label();
            this.pnl_spread1.SuspendLayout();
            this.Panel1.SuspendLayout();
            this.SuspendLayout();
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(12, 12);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(100, 20);
            this.Label4.Text = "コメント";
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.btn_cancel);
            this.Panel1.Controls.Add(this.btn_execlude);
            this.Panel1.Location = new System.Drawing.Point(120, 12);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(220, 40);
            //
            // pbx_icon
            //
            this.pbx_icon.Location = new System.Drawing.Point(348, 12);
            this.pbx_icon.Name = "pbx_icon";
            this.pbx_icon.Size = new System.Drawing.Size(50, 50);
            //
            // lbl_msg
            //
            this.lbl_msg.Location = new System.Drawing.Point(12, 70);
            this.lbl_msg.Name = "lbl_msg";
            this.lbl_msg.Size = new System.Drawing.Size(360, 40);
            this.lbl_msg.Text = "この売上を集計から除外しますか？";
            //
            // tbx_comment
            //
            this.tbx_comment.Location = new System.Drawing.Point(12, 118);
            this.tbx_comment.Name = "tbx_comment";
            this.tbx_comment.Size = new System.Drawing.Size(400, 23);
            //
            // Label5
            //
            this.Label5.Location = new System.Drawing.Point(12, 149);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(100, 20);
            this.Label5.Text = "";
            //
            // lbl_warn
            //
            this.lbl_warn.Location = new System.Drawing.Point(12, 177);
            this.lbl_warn.Name = "lbl_warn";
            this.lbl_warn.Size = new System.Drawing.Size(400, 20);
            this.lbl_warn.Text = "";
            //
            // Label6
            //
            this.Label6.Location = new System.Drawing.Point(12, 205);
            this.Label6.Name = "Label6";
            this.Label6.Size = new System.Drawing.Size(100, 20);
            this.Label6.Text = "";
            //
            // pnl_spread1
            //
            this.pnl_spread1.Controls.Add(this.Label3);
            this.pnl_spread1.Controls.Add(this.Label2);
            this.pnl_spread1.Controls.Add(this.lbl_sales_total);
            this.pnl_spread1.Controls.Add(this.lbl_custname);
            this.pnl_spread1.Controls.Add(this.lbl_karte_no);
            this.pnl_spread1.Controls.Add(this.Label1);
            this.pnl_spread1.Controls.Add(this.Label15);
            this.pnl_spread1.Controls.Add(this.Label16);
            this.pnl_spread1.Location = new System.Drawing.Point(12, 233);
            this.pnl_spread1.Name = "pnl_spread1";
            this.pnl_spread1.Size = new System.Drawing.Size(420, 90);
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(12, 12);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.Text = "キャンセル";
            //
            // btn_execlude
            //
            this.btn_execlude.Location = new System.Drawing.Point(12, 50);
            this.btn_execlude.Name = "btn_execlude";
            this.btn_execlude.Size = new System.Drawing.Size(100, 30);
            this.btn_execlude.Text = "除外する";
            //
            // Label3
            //
            this.Label3.Location = new System.Drawing.Point(12, 12);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(100, 20);
            this.Label3.Text = "売上合計";
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(120, 12);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(100, 20);
            this.Label2.Text = "飼主名";
            //
            // lbl_sales_total
            //
            this.lbl_sales_total.Location = new System.Drawing.Point(228, 12);
            this.lbl_sales_total.Name = "lbl_sales_total";
            this.lbl_sales_total.Size = new System.Drawing.Size(150, 20);
            this.lbl_sales_total.Text = "";
            //
            // lbl_custname
            //
            this.lbl_custname.Location = new System.Drawing.Point(12, 40);
            this.lbl_custname.Name = "lbl_custname";
            this.lbl_custname.Size = new System.Drawing.Size(150, 20);
            this.lbl_custname.Text = "";
            //
            // lbl_karte_no
            //
            this.lbl_karte_no.Location = new System.Drawing.Point(170, 40);
            this.lbl_karte_no.Name = "lbl_karte_no";
            this.lbl_karte_no.Size = new System.Drawing.Size(150, 20);
            this.lbl_karte_no.Text = "";
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(12, 68);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(100, 20);
            this.Label1.Text = "カルテ番号";
            //
            // Label15
            //
            this.Label15.Location = new System.Drawing.Point(120, 68);
            this.Label15.Name = "Label15";
            this.Label15.Size = new System.Drawing.Size(100, 20);
            this.Label15.Text = "";
            //
            // Label16
            //
            this.Label16.Location = new System.Drawing.Point(228, 68);
            this.Label16.Name = "Label16";
            this.Label16.Size = new System.Drawing.Size(100, 20);
            this.Label16.Text = "";
            //
            // DialogExecludeSales
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(460, 330);
            this.Controls.Add(this.Label4);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.pbx_icon);
            this.Controls.Add(this.lbl_msg);
            this.Controls.Add(this.tbx_comment);
            this.Controls.Add(this.Label5);
            this.Controls.Add(this.lbl_warn);
            this.Controls.Add(this.Label6);
            this.Controls.Add(this.pnl_spread1);
            this.Name = "DialogExecludeSales";
            this.Text = "売上の除外";
            this.pnl_spread1.ResumeLayout(false);
            this.Panel1.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
