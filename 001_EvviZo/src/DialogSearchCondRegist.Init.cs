/*
 * Creates the dialog's buttons, labels, panel and icon box at fixed positions.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogSearchCondRegist
    {
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.btn_freq2 = new System.Windows.Forms.Button();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.btn_freq1 = new System.Windows.Forms.Button();
            this.pbx_icon = new System.Windows.Forms.PictureBox();
            this.Label4 = new System.Windows.Forms.Label();
            this.lbl_cond = new System.Windows.Forms.Label();
            this.btn_select = new System.Windows.Forms.Button();
            this.Panel1.SuspendLayout();
            this.SuspendLayout();
            //
            // Panel1
            //
            this.Panel1.Location = new System.Drawing.Point(8, 8);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(460, 40);
            //
            // btn_freq2
            //
            this.btn_freq2.Location = new System.Drawing.Point(474, 8);
            this.btn_freq2.Name = "btn_freq2";
            this.btn_freq2.Size = new System.Drawing.Size(100, 30);
            this.btn_freq2.UseVisualStyleBackColor = true;
            this.btn_freq2.Text = "よく使う条件2";
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(580, 8);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.UseVisualStyleBackColor = true;
            this.btn_cancel.Text = "キャンセル";
            //
            // btn_freq1
            //
            this.btn_freq1.Location = new System.Drawing.Point(686, 8);
            this.btn_freq1.Name = "btn_freq1";
            this.btn_freq1.Size = new System.Drawing.Size(100, 30);
            this.btn_freq1.UseVisualStyleBackColor = true;
            this.btn_freq1.Text = "よく使う条件1";
            //
            // pbx_icon
            //
            this.pbx_icon.Location = new System.Drawing.Point(792, 8);
            this.pbx_icon.Name = "pbx_icon";
            this.pbx_icon.Size = new System.Drawing.Size(32, 32);
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(830, 8);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(120, 20);
            this.Label4.Text = "";
            //
            // lbl_cond
            //
            this.lbl_cond.Location = new System.Drawing.Point(8, 54);
            this.lbl_cond.Name = "lbl_cond";
            this.lbl_cond.Size = new System.Drawing.Size(120, 20);
            this.lbl_cond.Text = "";
            //
            // btn_select
            //
            this.btn_select.Location = new System.Drawing.Point(134, 54);
            this.btn_select.Name = "btn_select";
            this.btn_select.Size = new System.Drawing.Size(100, 30);
            this.btn_select.UseVisualStyleBackColor = true;
            this.btn_select.Text = "選択";
            //
            // DialogSearchCondRegist
            //
            this.ClientSize = new System.Drawing.Size(960, 120);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.btn_freq2);
            this.Controls.Add(this.btn_cancel);
            this.Controls.Add(this.btn_freq1);
            this.Controls.Add(this.pbx_icon);
            this.Controls.Add(this.Label4);
            this.Controls.Add(this.lbl_cond);
            this.Controls.Add(this.btn_select);
            this.Name = "DialogSearchCondRegist";
            this.Text = "";
            this.Panel1.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
