/*
 * Lays out the registration form: title box, five user radio buttons, OK and Cancel.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogDmRegist
    {
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.GroupBox27 = new System.Windows.Forms.GroupBox();
            this.tbx_user_comment = new System.Windows.Forms.TextBox();
            this.tbx_user_title = new System.Windows.Forms.TextBox();
            this.Panel20 = new System.Windows.Forms.Panel();
            this.Panel2 = new System.Windows.Forms.Panel();
            this.Label85 = new System.Windows.Forms.Label();
            this.Label87 = new System.Windows.Forms.Label();
            this.Panel19 = new System.Windows.Forms.Panel();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.Label82 = new System.Windows.Forms.Label();
            this.Label86 = new System.Windows.Forms.Label();
            this.Label90 = new System.Windows.Forms.Label();
            this.lbl_regist_user5 = new System.Windows.Forms.Label();
            this.lbl_regist_user4 = new System.Windows.Forms.Label();
            this.lbl_regist_user3 = new System.Windows.Forms.Label();
            this.lbl_regist_user2 = new System.Windows.Forms.Label();
            this.rbtn_regist_user5 = new System.Windows.Forms.RadioButton();
            this.rbtn_regist_user4 = new System.Windows.Forms.RadioButton();
            this.rbtn_regist_user3 = new System.Windows.Forms.RadioButton();
            this.rbtn_regist_user2 = new System.Windows.Forms.RadioButton();
            this.rbtn_regist_user1 = new System.Windows.Forms.RadioButton();
            this.lbl_regist_user1 = new System.Windows.Forms.Label();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.btn_ok = new System.Windows.Forms.Button();
            this.GroupBox27.SuspendLayout();
            this.Panel20.SuspendLayout();
            this.Panel2.SuspendLayout();
            this.Panel19.SuspendLayout();
            this.Panel1.SuspendLayout();
            this.SuspendLayout();
            //
            // GroupBox27
            //
            this.GroupBox27.Location = new System.Drawing.Point(8, 8);
            this.GroupBox27.Name = "GroupBox27";
            this.GroupBox27.Size = new System.Drawing.Size(460, 40);
            this.GroupBox27.Text = "";
            //
            // tbx_user_comment
            //
            this.tbx_user_comment.Location = new System.Drawing.Point(474, 8);
            this.tbx_user_comment.Name = "tbx_user_comment";
            this.tbx_user_comment.Size = new System.Drawing.Size(150, 23);
            //
            // tbx_user_title
            //
            this.tbx_user_title.Location = new System.Drawing.Point(630, 8);
            this.tbx_user_title.Name = "tbx_user_title";
            this.tbx_user_title.Size = new System.Drawing.Size(150, 23);
            //
            // Panel20
            //
            this.Panel20.Location = new System.Drawing.Point(8, 54);
            this.Panel20.Name = "Panel20";
            this.Panel20.Size = new System.Drawing.Size(460, 40);
            //
            // Panel2
            //
            this.Panel2.Location = new System.Drawing.Point(474, 54);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new System.Drawing.Size(460, 40);
            //
            // Label85
            //
            this.Label85.Location = new System.Drawing.Point(8, 100);
            this.Label85.Name = "Label85";
            this.Label85.Size = new System.Drawing.Size(120, 20);
            this.Label85.Text = "";
            //
            // Label87
            //
            this.Label87.Location = new System.Drawing.Point(134, 100);
            this.Label87.Name = "Label87";
            this.Label87.Size = new System.Drawing.Size(120, 20);
            this.Label87.Text = "";
            //
            // Panel19
            //
            this.Panel19.Location = new System.Drawing.Point(260, 100);
            this.Panel19.Name = "Panel19";
            this.Panel19.Size = new System.Drawing.Size(460, 40);
            //
            // Panel1
            //
            this.Panel1.Location = new System.Drawing.Point(8, 146);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(460, 40);
            //
            // Label82
            //
            this.Label82.Location = new System.Drawing.Point(474, 146);
            this.Label82.Name = "Label82";
            this.Label82.Size = new System.Drawing.Size(120, 20);
            this.Label82.Text = "";
            //
            // Label86
            //
            this.Label86.Location = new System.Drawing.Point(600, 146);
            this.Label86.Name = "Label86";
            this.Label86.Size = new System.Drawing.Size(120, 20);
            this.Label86.Text = "";
            //
            // Label90
            //
            this.Label90.Location = new System.Drawing.Point(726, 146);
            this.Label90.Name = "Label90";
            this.Label90.Size = new System.Drawing.Size(120, 20);
            this.Label90.Text = "";
            //
            // lbl_regist_user5
            //
            this.lbl_regist_user5.Location = new System.Drawing.Point(8, 192);
            this.lbl_regist_user5.Name = "lbl_regist_user5";
            this.lbl_regist_user5.Size = new System.Drawing.Size(120, 20);
            this.lbl_regist_user5.Text = "ユーザー5";
            //
            // lbl_regist_user4
            //
            this.lbl_regist_user4.Location = new System.Drawing.Point(134, 192);
            this.lbl_regist_user4.Name = "lbl_regist_user4";
            this.lbl_regist_user4.Size = new System.Drawing.Size(120, 20);
            this.lbl_regist_user4.Text = "ユーザー4";
            //
            // lbl_regist_user3
            //
            this.lbl_regist_user3.Location = new System.Drawing.Point(260, 192);
            this.lbl_regist_user3.Name = "lbl_regist_user3";
            this.lbl_regist_user3.Size = new System.Drawing.Size(120, 20);
            this.lbl_regist_user3.Text = "ユーザー3";
            //
            // lbl_regist_user2
            //
            this.lbl_regist_user2.Location = new System.Drawing.Point(386, 192);
            this.lbl_regist_user2.Name = "lbl_regist_user2";
            this.lbl_regist_user2.Size = new System.Drawing.Size(120, 20);
            this.lbl_regist_user2.Text = "ユーザー2";
            //
            // rbtn_regist_user5
            //
            this.rbtn_regist_user5.Location = new System.Drawing.Point(512, 192);
            this.rbtn_regist_user5.Name = "rbtn_regist_user5";
            this.rbtn_regist_user5.Size = new System.Drawing.Size(140, 22);
            this.rbtn_regist_user5.Text = "ユーザー5";
            //
            // rbtn_regist_user4
            //
            this.rbtn_regist_user4.Location = new System.Drawing.Point(658, 192);
            this.rbtn_regist_user4.Name = "rbtn_regist_user4";
            this.rbtn_regist_user4.Size = new System.Drawing.Size(140, 22);
            this.rbtn_regist_user4.Text = "ユーザー4";
            //
            // rbtn_regist_user3
            //
            this.rbtn_regist_user3.Location = new System.Drawing.Point(804, 192);
            this.rbtn_regist_user3.Name = "rbtn_regist_user3";
            this.rbtn_regist_user3.Size = new System.Drawing.Size(140, 22);
            this.rbtn_regist_user3.Text = "ユーザー3";
            //
            // rbtn_regist_user2
            //
            this.rbtn_regist_user2.Location = new System.Drawing.Point(8, 220);
            this.rbtn_regist_user2.Name = "rbtn_regist_user2";
            this.rbtn_regist_user2.Size = new System.Drawing.Size(140, 22);
            this.rbtn_regist_user2.Text = "ユーザー2";
            //
            // rbtn_regist_user1
            //
            this.rbtn_regist_user1.Location = new System.Drawing.Point(154, 220);
            this.rbtn_regist_user1.Name = "rbtn_regist_user1";
            this.rbtn_regist_user1.Size = new System.Drawing.Size(140, 22);
            this.rbtn_regist_user1.Text = "ユーザー1";
            //
            // lbl_regist_user1
            //
            this.lbl_regist_user1.Location = new System.Drawing.Point(300, 220);
            this.lbl_regist_user1.Name = "lbl_regist_user1";
            this.lbl_regist_user1.Size = new System.Drawing.Size(120, 20);
            this.lbl_regist_user1.Text = "ユーザー1";
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(426, 220);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.UseVisualStyleBackColor = true;
            this.btn_cancel.Text = "キャンセル";
            //
            // btn_ok
            //
            this.btn_ok.Location = new System.Drawing.Point(532, 220);
            this.btn_ok.Name = "btn_ok";
            this.btn_ok.Size = new System.Drawing.Size(100, 30);
            this.btn_ok.UseVisualStyleBackColor = true;
            this.btn_ok.Text = "OK";
            //
            // DialogDmRegist
            //
            this.ClientSize = new System.Drawing.Size(960, 258);
            this.Controls.Add(this.GroupBox27);
            this.Controls.Add(this.tbx_user_comment);
            this.Controls.Add(this.tbx_user_title);
            this.Controls.Add(this.Panel20);
            this.Controls.Add(this.Panel2);
            this.Controls.Add(this.Label85);
            this.Controls.Add(this.Label87);
            this.Controls.Add(this.Panel19);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.Label82);
            this.Controls.Add(this.Label86);
            this.Controls.Add(this.Label90);
            this.Controls.Add(this.lbl_regist_user5);
            this.Controls.Add(this.lbl_regist_user4);
            this.Controls.Add(this.lbl_regist_user3);
            this.Controls.Add(this.lbl_regist_user2);
            this.Controls.Add(this.rbtn_regist_user5);
            this.Controls.Add(this.rbtn_regist_user4);
            this.Controls.Add(this.rbtn_regist_user3);
            this.Controls.Add(this.rbtn_regist_user2);
            this.Controls.Add(this.rbtn_regist_user1);
            this.Controls.Add(this.lbl_regist_user1);
            this.Controls.Add(this.btn_cancel);
            this.Controls.Add(this.btn_ok);
            this.Name = "DialogDmRegist";
            this.Text = "";
            this.Panel1.ResumeLayout(false);
            this.Panel19.ResumeLayout(false);
            this.Panel2.ResumeLayout(false);
            this.Panel20.ResumeLayout(false);
            this.GroupBox27.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
