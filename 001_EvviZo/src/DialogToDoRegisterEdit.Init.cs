/*
 * Lays out the to-do dialog's buttons, content box and labels in one row.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogToDoRegisterEdit
    {
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.btn_edit = new System.Windows.Forms.Button();
            this.btn_register = new System.Windows.Forms.Button();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.tbx_content = new System.Windows.Forms.TextBox();
            this.lbl_date = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.SuspendLayout();
            //
            // btn_edit
            //
            this.btn_edit.Location = new System.Drawing.Point(8, 8);
            this.btn_edit.Name = "btn_edit";
            this.btn_edit.Size = new System.Drawing.Size(100, 30);
            this.btn_edit.UseVisualStyleBackColor = true;
            this.btn_edit.Text = "編集";
            //
            // btn_register
            //
            this.btn_register.Location = new System.Drawing.Point(114, 8);
            this.btn_register.Name = "btn_register";
            this.btn_register.Size = new System.Drawing.Size(100, 30);
            this.btn_register.UseVisualStyleBackColor = true;
            this.btn_register.Text = "登録";
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(220, 8);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.UseVisualStyleBackColor = true;
            this.btn_cancel.Text = "キャンセル";
            //
            // tbx_content
            //
            this.tbx_content.Location = new System.Drawing.Point(326, 8);
            this.tbx_content.Name = "tbx_content";
            this.tbx_content.Size = new System.Drawing.Size(150, 23);
            //
            // lbl_date
            //
            this.lbl_date.Location = new System.Drawing.Point(482, 8);
            this.lbl_date.Name = "lbl_date";
            this.lbl_date.Size = new System.Drawing.Size(120, 20);
            this.lbl_date.Text = "";
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(608, 8);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(120, 20);
            this.Label1.Text = "";
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(734, 8);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(120, 20);
            this.Label2.Text = "";
            //
            // DialogToDoRegisterEdit
            //
            this.ClientSize = new System.Drawing.Size(960, 120);
            this.Controls.Add(this.btn_edit);
            this.Controls.Add(this.btn_register);
            this.Controls.Add(this.btn_cancel);
            this.Controls.Add(this.tbx_content);
            this.Controls.Add(this.lbl_date);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.Label2);
            this.Name = "DialogToDoRegisterEdit";
            this.Text = "";
            this.ResumeLayout(false);
        }
    }
}
