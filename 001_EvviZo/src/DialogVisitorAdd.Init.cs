/*
 * Lays out the reservation grid, the two number-entry groups and the action buttons.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogVisitorAdd
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.btn_search = new System.Windows.Forms.Button();
			this.btn_cust_pet = new System.Windows.Forms.Button();
			this.btn_pet = new System.Windows.Forms.Button();
			this.c1fg_reserve = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.btn_reserve = new System.Windows.Forms.Button();
			this.btn_dummy = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.tbx_cust_no = new System.Windows.Forms.TextBox();
			this.c1fg_petlist = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.lbl_cust_name_by_cust_no = new System.Windows.Forms.Label();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.GroupBox2 = new System.Windows.Forms.GroupBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.GroupBox3 = new System.Windows.Forms.GroupBox();
			this.btn_reception_karte = new System.Windows.Forms.Button();
			this.Label7 = new System.Windows.Forms.Label();
			this.tbx_karte_no = new System.Windows.Forms.TextBox();
			this.lbl_pet_name = new System.Windows.Forms.Label();
			this.lbl_cust_name_by_karte_no = new System.Windows.Forms.Label();
			this.Label9 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.lbl_warn_none_cust_no = new System.Windows.Forms.Label();
			this.lbl_warn_none_karte_no1 = new System.Windows.Forms.Label();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.lbl_warn_none_karte_no2 = new System.Windows.Forms.Label();
			this.btn_reception_cust_no = new System.Windows.Forms.Button();
			this.btn_chkon_all = new System.Windows.Forms.Button();
			this.btn_chkoff_all = new System.Windows.Forms.Button();
			this.btn_firstvisit_reserve = new System.Windows.Forms.Button();
			this.Label10 = new System.Windows.Forms.Label();
			this.pnl_firstvisit_reserve = new System.Windows.Forms.Panel();
			this.GroupBox1.SuspendLayout();
			this.GroupBox2.SuspendLayout();
			this.GroupBox3.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.pnl_firstvisit_reserve.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.c1fg_reserve).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.c1fg_petlist).BeginInit();
			this.SuspendLayout();
			//
			// GroupBox1
			//
			this.GroupBox1.Controls.Add(this.c1fg_reserve);
			this.GroupBox1.Controls.Add(this.btn_reserve);
			this.GroupBox1.Controls.Add(this.pnl_firstvisit_reserve);
			this.GroupBox1.Location = new System.Drawing.Point(12, 12);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(756, 170);
			this.GroupBox1.TabIndex = 0;
			this.GroupBox1.TabStop = false;
			this.GroupBox1.Text = "本日の予約から受付";
			//
			// c1fg_reserve
			//
			this.c1fg_reserve.Location = new System.Drawing.Point(10, 20);
			this.c1fg_reserve.Name = "c1fg_reserve";
			this.c1fg_reserve.Size = new System.Drawing.Size(620, 140);
			this.c1fg_reserve.TabIndex = 0;
			//
			// btn_reserve
			//
			this.btn_reserve.Location = new System.Drawing.Point(640, 20);
			this.btn_reserve.Name = "btn_reserve";
			this.btn_reserve.Size = new System.Drawing.Size(104, 30);
			this.btn_reserve.TabIndex = 1;
			this.btn_reserve.Text = "予約";
			this.btn_reserve.UseVisualStyleBackColor = true;
			//
			// pnl_firstvisit_reserve
			//
			this.pnl_firstvisit_reserve.Controls.Add(this.btn_firstvisit_reserve);
			this.pnl_firstvisit_reserve.Controls.Add(this.Label10);
			this.pnl_firstvisit_reserve.Location = new System.Drawing.Point(640, 60);
			this.pnl_firstvisit_reserve.Name = "pnl_firstvisit_reserve";
			this.pnl_firstvisit_reserve.Size = new System.Drawing.Size(108, 70);
			this.pnl_firstvisit_reserve.TabIndex = 2;
			//
			// btn_firstvisit_reserve
			//
			this.btn_firstvisit_reserve.Location = new System.Drawing.Point(0, 0);
			this.btn_firstvisit_reserve.Name = "btn_firstvisit_reserve";
			this.btn_firstvisit_reserve.Size = new System.Drawing.Size(104, 30);
			this.btn_firstvisit_reserve.TabIndex = 0;
			this.btn_firstvisit_reserve.Text = "初診予約";
			this.btn_firstvisit_reserve.UseVisualStyleBackColor = true;
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(0, 34);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(108, 36);
			this.Label10.TabIndex = 1;
			this.Label10.Text = "初めての方の予約";
			//
			// GroupBox2
			//
			this.GroupBox2.Controls.Add(this.Label2);
			this.GroupBox2.Controls.Add(this.tbx_cust_no);
			this.GroupBox2.Controls.Add(this.Label3);
			this.GroupBox2.Controls.Add(this.lbl_cust_name_by_cust_no);
			this.GroupBox2.Controls.Add(this.lbl_warn_none_cust_no);
			this.GroupBox2.Controls.Add(this.c1fg_petlist);
			this.GroupBox2.Controls.Add(this.btn_chkon_all);
			this.GroupBox2.Controls.Add(this.btn_chkoff_all);
			this.GroupBox2.Controls.Add(this.btn_reception_cust_no);
			this.GroupBox2.Location = new System.Drawing.Point(12, 188);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Size = new System.Drawing.Size(376, 240);
			this.GroupBox2.TabIndex = 1;
			this.GroupBox2.TabStop = false;
			this.GroupBox2.Text = "飼主番号で受付";
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(10, 24);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(70, 20);
			this.Label2.TabIndex = 0;
			this.Label2.Text = "飼主番号";
			//
			// tbx_cust_no
			//
			this.tbx_cust_no.Location = new System.Drawing.Point(84, 21);
			this.tbx_cust_no.Name = "tbx_cust_no";
			this.tbx_cust_no.Size = new System.Drawing.Size(120, 23);
			this.tbx_cust_no.TabIndex = 1;
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(10, 50);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(70, 20);
			this.Label3.TabIndex = 2;
			this.Label3.Text = "飼主名";
			//
			// lbl_cust_name_by_cust_no
			//
			this.lbl_cust_name_by_cust_no.Location = new System.Drawing.Point(84, 50);
			this.lbl_cust_name_by_cust_no.Name = "lbl_cust_name_by_cust_no";
			this.lbl_cust_name_by_cust_no.Size = new System.Drawing.Size(280, 20);
			this.lbl_cust_name_by_cust_no.TabIndex = 3;
			this.lbl_cust_name_by_cust_no.Text = "";
			//
			// lbl_warn_none_cust_no
			//
			this.lbl_warn_none_cust_no.ForeColor = System.Drawing.Color.Red;
			this.lbl_warn_none_cust_no.Location = new System.Drawing.Point(84, 72);
			this.lbl_warn_none_cust_no.Name = "lbl_warn_none_cust_no";
			this.lbl_warn_none_cust_no.Size = new System.Drawing.Size(280, 20);
			this.lbl_warn_none_cust_no.TabIndex = 4;
			this.lbl_warn_none_cust_no.Text = "該当する顧客がありません";
			//
			// c1fg_petlist
			//
			this.c1fg_petlist.Location = new System.Drawing.Point(84, 96);
			this.c1fg_petlist.Name = "c1fg_petlist";
			this.c1fg_petlist.Size = new System.Drawing.Size(280, 100);
			this.c1fg_petlist.TabIndex = 5;
			//
			// btn_chkon_all
			//
			this.btn_chkon_all.Location = new System.Drawing.Point(84, 202);
			this.btn_chkon_all.Name = "btn_chkon_all";
			this.btn_chkon_all.Size = new System.Drawing.Size(88, 30);
			this.btn_chkon_all.TabIndex = 6;
			this.btn_chkon_all.Text = "全選択";
			this.btn_chkon_all.UseVisualStyleBackColor = true;
			//
			// btn_chkoff_all
			//
			this.btn_chkoff_all.Location = new System.Drawing.Point(176, 202);
			this.btn_chkoff_all.Name = "btn_chkoff_all";
			this.btn_chkoff_all.Size = new System.Drawing.Size(88, 30);
			this.btn_chkoff_all.TabIndex = 7;
			this.btn_chkoff_all.Text = "全解除";
			this.btn_chkoff_all.UseVisualStyleBackColor = true;
			//
			// btn_reception_cust_no
			//
			this.btn_reception_cust_no.Location = new System.Drawing.Point(276, 202);
			this.btn_reception_cust_no.Name = "btn_reception_cust_no";
			this.btn_reception_cust_no.Size = new System.Drawing.Size(88, 30);
			this.btn_reception_cust_no.TabIndex = 8;
			this.btn_reception_cust_no.Text = "受付";
			this.btn_reception_cust_no.UseVisualStyleBackColor = true;
			//
			// GroupBox3
			//
			this.GroupBox3.Controls.Add(this.Label7);
			this.GroupBox3.Controls.Add(this.tbx_karte_no);
			this.GroupBox3.Controls.Add(this.Label9);
			this.GroupBox3.Controls.Add(this.lbl_cust_name_by_karte_no);
			this.GroupBox3.Controls.Add(this.Label8);
			this.GroupBox3.Controls.Add(this.lbl_pet_name);
			this.GroupBox3.Controls.Add(this.Panel1);
			this.GroupBox3.Controls.Add(this.btn_reception_karte);
			this.GroupBox3.Location = new System.Drawing.Point(392, 188);
			this.GroupBox3.Name = "GroupBox3";
			this.GroupBox3.Size = new System.Drawing.Size(376, 240);
			this.GroupBox3.TabIndex = 2;
			this.GroupBox3.TabStop = false;
			this.GroupBox3.Text = "カルテ番号で受付";
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(10, 24);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(70, 20);
			this.Label7.TabIndex = 0;
			this.Label7.Text = "カルテ番号";
			//
			// tbx_karte_no
			//
			this.tbx_karte_no.Location = new System.Drawing.Point(84, 21);
			this.tbx_karte_no.Name = "tbx_karte_no";
			this.tbx_karte_no.Size = new System.Drawing.Size(120, 23);
			this.tbx_karte_no.TabIndex = 1;
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(10, 50);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(70, 20);
			this.Label9.TabIndex = 2;
			this.Label9.Text = "飼主名";
			//
			// lbl_cust_name_by_karte_no
			//
			this.lbl_cust_name_by_karte_no.Location = new System.Drawing.Point(84, 50);
			this.lbl_cust_name_by_karte_no.Name = "lbl_cust_name_by_karte_no";
			this.lbl_cust_name_by_karte_no.Size = new System.Drawing.Size(280, 20);
			this.lbl_cust_name_by_karte_no.TabIndex = 3;
			this.lbl_cust_name_by_karte_no.Text = "";
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(10, 76);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(70, 20);
			this.Label8.TabIndex = 4;
			this.Label8.Text = "ペット名";
			//
			// lbl_pet_name
			//
			this.lbl_pet_name.Location = new System.Drawing.Point(84, 76);
			this.lbl_pet_name.Name = "lbl_pet_name";
			this.lbl_pet_name.Size = new System.Drawing.Size(280, 20);
			this.lbl_pet_name.TabIndex = 5;
			this.lbl_pet_name.Text = "";
			//
			// Panel1
			//
			this.Panel1.Controls.Add(this.lbl_warn_none_karte_no1);
			this.Panel1.Controls.Add(this.lbl_warn_none_karte_no2);
			this.Panel1.Location = new System.Drawing.Point(84, 100);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(280, 42);
			this.Panel1.TabIndex = 6;
			//
			// lbl_warn_none_karte_no1
			//
			this.lbl_warn_none_karte_no1.ForeColor = System.Drawing.Color.Red;
			this.lbl_warn_none_karte_no1.Location = new System.Drawing.Point(0, 0);
			this.lbl_warn_none_karte_no1.Name = "lbl_warn_none_karte_no1";
			this.lbl_warn_none_karte_no1.Size = new System.Drawing.Size(280, 20);
			this.lbl_warn_none_karte_no1.TabIndex = 0;
			this.lbl_warn_none_karte_no1.Text = "該当するカルテ番号が";
			//
			// lbl_warn_none_karte_no2
			//
			this.lbl_warn_none_karte_no2.ForeColor = System.Drawing.Color.Red;
			this.lbl_warn_none_karte_no2.Location = new System.Drawing.Point(0, 20);
			this.lbl_warn_none_karte_no2.Name = "lbl_warn_none_karte_no2";
			this.lbl_warn_none_karte_no2.Size = new System.Drawing.Size(280, 20);
			this.lbl_warn_none_karte_no2.TabIndex = 1;
			this.lbl_warn_none_karte_no2.Text = "ありません";
			//
			// btn_reception_karte
			//
			this.btn_reception_karte.Location = new System.Drawing.Point(276, 202);
			this.btn_reception_karte.Name = "btn_reception_karte";
			this.btn_reception_karte.Size = new System.Drawing.Size(88, 30);
			this.btn_reception_karte.TabIndex = 7;
			this.btn_reception_karte.Text = "受付";
			this.btn_reception_karte.UseVisualStyleBackColor = true;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(12, 436);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(500, 20);
			this.Label1.TabIndex = 3;
			this.Label1.Text = "予約も番号もないとき";
			//
			// btn_search
			//
			this.btn_search.Location = new System.Drawing.Point(12, 458);
			this.btn_search.Name = "btn_search";
			this.btn_search.Size = new System.Drawing.Size(120, 30);
			this.btn_search.TabIndex = 4;
			this.btn_search.Text = "検索";
			this.btn_search.UseVisualStyleBackColor = true;
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(12, 490);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(180, 20);
			this.Label4.TabIndex = 5;
			this.Label4.Text = "飼主を探して受付";
			//
			// btn_cust_pet
			//
			this.btn_cust_pet.Location = new System.Drawing.Point(200, 458);
			this.btn_cust_pet.Name = "btn_cust_pet";
			this.btn_cust_pet.Size = new System.Drawing.Size(120, 30);
			this.btn_cust_pet.TabIndex = 6;
			this.btn_cust_pet.Text = "新規";
			this.btn_cust_pet.UseVisualStyleBackColor = true;
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(200, 490);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(180, 20);
			this.Label5.TabIndex = 7;
			this.Label5.Text = "飼主とペットを登録して受付";
			//
			// btn_pet
			//
			this.btn_pet.Location = new System.Drawing.Point(388, 458);
			this.btn_pet.Name = "btn_pet";
			this.btn_pet.Size = new System.Drawing.Size(120, 30);
			this.btn_pet.TabIndex = 8;
			this.btn_pet.Text = "ペット";
			this.btn_pet.UseVisualStyleBackColor = true;
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(388, 490);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(200, 20);
			this.Label6.TabIndex = 9;
			this.Label6.Text = "登録済みの飼主のペットを追加";
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(680, 458);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 30);
			this.btn_cancel.TabIndex = 10;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_dummy
			//
			this.btn_dummy.TabStop = false;
			this.btn_dummy.Location = new System.Drawing.Point(0, 0);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(0, 0);
			this.btn_dummy.TabIndex = 11;
			((System.ComponentModel.ISupportInitialize)this.c1fg_reserve).EndInit();
			((System.ComponentModel.ISupportInitialize)this.c1fg_petlist).EndInit();
			//
			// DialogVisitorAdd
			//
			this.ClientSize = new System.Drawing.Size(780, 520);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.GroupBox2);
			this.Controls.Add(this.GroupBox3);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.btn_search);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.btn_cust_pet);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.btn_pet);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_dummy);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogVisitorAdd";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Text = "来院受付";
			this.pnl_firstvisit_reserve.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.GroupBox3.ResumeLayout(false);
			this.GroupBox2.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
