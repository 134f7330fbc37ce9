/*
 * Lays out the dialog's two grids, date entry, checkbox and buttons.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogFirstVisitReserveMail
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.btn_close = new System.Windows.Forms.Button();
			this.cbx_disp_added = new System.Windows.Forms.CheckBox();
			this.Label2 = new System.Windows.Forms.Label();
			this.c1fg_pet = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.btn_calendar = new System.Windows.Forms.Button();
			this.lbl_date = new System.Windows.Forms.Label();
			this.c1fg_mail = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.tbx_date = new System.Windows.Forms.TextBox();
			this.btn_today = new System.Windows.Forms.Button();
			this.Label1 = new System.Windows.Forms.Label();
			this.Panel1.SuspendLayout();
			this.Panel2.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.c1fg_pet).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.c1fg_mail).BeginInit();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(8, 8);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(460, 40);
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(474, 8);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(460, 40);
			//
			// btn_close
			//
			this.btn_close.Location = new System.Drawing.Point(8, 54);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new System.Drawing.Size(100, 30);
			this.btn_close.UseVisualStyleBackColor = true;
			this.btn_close.Text = "閉じる";
			//
			// cbx_disp_added
			//
			this.cbx_disp_added.Location = new System.Drawing.Point(114, 54);
			this.cbx_disp_added.Name = "cbx_disp_added";
			this.cbx_disp_added.Size = new System.Drawing.Size(140, 22);
			this.cbx_disp_added.Text = "追加済みを表示";
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(260, 54);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(120, 20);
			this.Label2.Text = "";
			//
			// c1fg_pet
			//
			this.c1fg_pet.Location = new System.Drawing.Point(386, 54);
			this.c1fg_pet.Name = "c1fg_pet";
			this.c1fg_pet.Size = new System.Drawing.Size(460, 200);
			//
			// btn_calendar
			//
			this.btn_calendar.Location = new System.Drawing.Point(852, 54);
			this.btn_calendar.Name = "btn_calendar";
			this.btn_calendar.Size = new System.Drawing.Size(100, 30);
			this.btn_calendar.UseVisualStyleBackColor = true;
			this.btn_calendar.Text = "カレンダー";
			//
			// lbl_date
			//
			this.lbl_date.Location = new System.Drawing.Point(8, 260);
			this.lbl_date.Name = "lbl_date";
			this.lbl_date.Size = new System.Drawing.Size(120, 20);
			this.lbl_date.Text = "";
			//
			// c1fg_mail
			//
			this.c1fg_mail.Location = new System.Drawing.Point(134, 260);
			this.c1fg_mail.Name = "c1fg_mail";
			this.c1fg_mail.Size = new System.Drawing.Size(460, 200);
			//
			// tbx_date
			//
			this.tbx_date.Location = new System.Drawing.Point(600, 260);
			this.tbx_date.Name = "tbx_date";
			this.tbx_date.Size = new System.Drawing.Size(150, 23);
			//
			// btn_today
			//
			this.btn_today.Location = new System.Drawing.Point(756, 260);
			this.btn_today.Name = "btn_today";
			this.btn_today.Size = new System.Drawing.Size(100, 30);
			this.btn_today.UseVisualStyleBackColor = true;
			this.btn_today.Text = "今日";
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(8, 466);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(120, 20);
			this.Label1.Text = "";
			((System.ComponentModel.ISupportInitialize)this.c1fg_pet).EndInit();
			((System.ComponentModel.ISupportInitialize)this.c1fg_mail).EndInit();
			//
			// DialogFirstVisitReserveMail
			//
			this.ClientSize = new System.Drawing.Size(960, 494);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.btn_close);
			this.Controls.Add(this.cbx_disp_added);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.c1fg_pet);
			this.Controls.Add(this.btn_calendar);
			this.Controls.Add(this.lbl_date);
			this.Controls.Add(this.c1fg_mail);
			this.Controls.Add(this.tbx_date);
			this.Controls.Add(this.btn_today);
			this.Controls.Add(this.Label1);
			this.Name = "DialogFirstVisitReserveMail";
			this.Text = "";
			this.Panel2.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
