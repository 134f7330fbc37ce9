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
			// btn_search
			//
			this.btn_search.Location = new System.Drawing.Point(8, 8);
			this.btn_search.Name = "btn_search";
			this.btn_search.Size = new System.Drawing.Size(100, 30);
			this.btn_search.UseVisualStyleBackColor = true;
			this.btn_search.Text = "検索";
			//
			// btn_cust_pet
			//
			this.btn_cust_pet.Location = new System.Drawing.Point(114, 8);
			this.btn_cust_pet.Name = "btn_cust_pet";
			this.btn_cust_pet.Size = new System.Drawing.Size(100, 30);
			this.btn_cust_pet.UseVisualStyleBackColor = true;
			this.btn_cust_pet.Text = "新規";
			//
			// btn_pet
			//
			this.btn_pet.Location = new System.Drawing.Point(220, 8);
			this.btn_pet.Name = "btn_pet";
			this.btn_pet.Size = new System.Drawing.Size(100, 30);
			this.btn_pet.UseVisualStyleBackColor = true;
			this.btn_pet.Text = "ペット";
			//
			// c1fg_reserve
			//
			this.c1fg_reserve.Location = new System.Drawing.Point(326, 8);
			this.c1fg_reserve.Name = "c1fg_reserve";
			this.c1fg_reserve.Size = new System.Drawing.Size(460, 200);
			//
			// btn_reserve
			//
			this.btn_reserve.Location = new System.Drawing.Point(792, 8);
			this.btn_reserve.Name = "btn_reserve";
			this.btn_reserve.Size = new System.Drawing.Size(100, 30);
			this.btn_reserve.UseVisualStyleBackColor = true;
			this.btn_reserve.Text = "予約";
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(8, 214);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(100, 30);
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.btn_dummy.Text = "";
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(114, 214);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(100, 30);
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.btn_cancel.Text = "キャンセル";
			//
			// tbx_cust_no
			//
			this.tbx_cust_no.Location = new System.Drawing.Point(220, 214);
			this.tbx_cust_no.Name = "tbx_cust_no";
			this.tbx_cust_no.Size = new System.Drawing.Size(150, 23);
			//
			// c1fg_petlist
			//
			this.c1fg_petlist.Location = new System.Drawing.Point(376, 214);
			this.c1fg_petlist.Name = "c1fg_petlist";
			this.c1fg_petlist.Size = new System.Drawing.Size(460, 200);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(8, 420);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(120, 20);
			this.Label2.Text = "";
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(134, 420);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(120, 20);
			this.Label3.Text = "";
			//
			// lbl_cust_name_by_cust_no
			//
			this.lbl_cust_name_by_cust_no.Location = new System.Drawing.Point(260, 420);
			this.lbl_cust_name_by_cust_no.Name = "lbl_cust_name_by_cust_no";
			this.lbl_cust_name_by_cust_no.Size = new System.Drawing.Size(120, 20);
			this.lbl_cust_name_by_cust_no.Text = "";
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(386, 420);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(460, 40);
			this.GroupBox1.Text = "";
			//
			// GroupBox2
			//
			this.GroupBox2.Location = new System.Drawing.Point(8, 466);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Size = new System.Drawing.Size(460, 40);
			this.GroupBox2.Text = "";
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(474, 466);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(120, 20);
			this.Label1.Text = "";
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(600, 466);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(120, 20);
			this.Label4.Text = "";
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(726, 466);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(120, 20);
			this.Label5.Text = "";
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(8, 512);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(120, 20);
			this.Label6.Text = "";
			//
			// GroupBox3
			//
			this.GroupBox3.Location = new System.Drawing.Point(134, 512);
			this.GroupBox3.Name = "GroupBox3";
			this.GroupBox3.Size = new System.Drawing.Size(460, 40);
			this.GroupBox3.Text = "";
			//
			// btn_reception_karte
			//
			this.btn_reception_karte.Location = new System.Drawing.Point(600, 512);
			this.btn_reception_karte.Name = "btn_reception_karte";
			this.btn_reception_karte.Size = new System.Drawing.Size(100, 30);
			this.btn_reception_karte.UseVisualStyleBackColor = true;
			this.btn_reception_karte.Text = "受付";
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(706, 512);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(120, 20);
			this.Label7.Text = "";
			//
			// tbx_karte_no
			//
			this.tbx_karte_no.Location = new System.Drawing.Point(8, 558);
			this.tbx_karte_no.Name = "tbx_karte_no";
			this.tbx_karte_no.Size = new System.Drawing.Size(150, 23);
			//
			// lbl_pet_name
			//
			this.lbl_pet_name.Location = new System.Drawing.Point(164, 558);
			this.lbl_pet_name.Name = "lbl_pet_name";
			this.lbl_pet_name.Size = new System.Drawing.Size(120, 20);
			this.lbl_pet_name.Text = "ペット名";
			//
			// lbl_cust_name_by_karte_no
			//
			this.lbl_cust_name_by_karte_no.Location = new System.Drawing.Point(290, 558);
			this.lbl_cust_name_by_karte_no.Name = "lbl_cust_name_by_karte_no";
			this.lbl_cust_name_by_karte_no.Size = new System.Drawing.Size(120, 20);
			this.lbl_cust_name_by_karte_no.Text = "";
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(416, 558);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(120, 20);
			this.Label9.Text = "";
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(542, 558);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(120, 20);
			this.Label8.Text = "";
			//
			// lbl_warn_none_cust_no
			//
			this.lbl_warn_none_cust_no.Location = new System.Drawing.Point(668, 558);
			this.lbl_warn_none_cust_no.Name = "lbl_warn_none_cust_no";
			this.lbl_warn_none_cust_no.Size = new System.Drawing.Size(120, 20);
			this.lbl_warn_none_cust_no.Text = "該当する顧客がありません";
			//
			// lbl_warn_none_karte_no1
			//
			this.lbl_warn_none_karte_no1.Location = new System.Drawing.Point(794, 558);
			this.lbl_warn_none_karte_no1.Name = "lbl_warn_none_karte_no1";
			this.lbl_warn_none_karte_no1.Size = new System.Drawing.Size(120, 20);
			this.lbl_warn_none_karte_no1.Text = "該当するカルテ番号が";
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(8, 587);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(460, 40);
			//
			// lbl_warn_none_karte_no2
			//
			this.lbl_warn_none_karte_no2.Location = new System.Drawing.Point(474, 587);
			this.lbl_warn_none_karte_no2.Name = "lbl_warn_none_karte_no2";
			this.lbl_warn_none_karte_no2.Size = new System.Drawing.Size(120, 20);
			this.lbl_warn_none_karte_no2.Text = "ありません";
			//
			// btn_reception_cust_no
			//
			this.btn_reception_cust_no.Location = new System.Drawing.Point(600, 587);
			this.btn_reception_cust_no.Name = "btn_reception_cust_no";
			this.btn_reception_cust_no.Size = new System.Drawing.Size(100, 30);
			this.btn_reception_cust_no.UseVisualStyleBackColor = true;
			this.btn_reception_cust_no.Text = "受付";
			//
			// btn_chkon_all
			//
			this.btn_chkon_all.Location = new System.Drawing.Point(706, 587);
			this.btn_chkon_all.Name = "btn_chkon_all";
			this.btn_chkon_all.Size = new System.Drawing.Size(100, 30);
			this.btn_chkon_all.UseVisualStyleBackColor = true;
			this.btn_chkon_all.Text = "全選択";
			//
			// btn_chkoff_all
			//
			this.btn_chkoff_all.Location = new System.Drawing.Point(812, 587);
			this.btn_chkoff_all.Name = "btn_chkoff_all";
			this.btn_chkoff_all.Size = new System.Drawing.Size(100, 30);
			this.btn_chkoff_all.UseVisualStyleBackColor = true;
			this.btn_chkoff_all.Text = "全解除";
			//
			// btn_firstvisit_reserve
			//
			this.btn_firstvisit_reserve.Location = new System.Drawing.Point(8, 633);
			this.btn_firstvisit_reserve.Name = "btn_firstvisit_reserve";
			this.btn_firstvisit_reserve.Size = new System.Drawing.Size(100, 30);
			this.btn_firstvisit_reserve.UseVisualStyleBackColor = true;
			this.btn_firstvisit_reserve.Text = "初診予約";
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(114, 633);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(120, 20);
			this.Label10.Text = "";
			//
			// pnl_firstvisit_reserve
			//
			this.pnl_firstvisit_reserve.Location = new System.Drawing.Point(240, 633);
			this.pnl_firstvisit_reserve.Name = "pnl_firstvisit_reserve";
			this.pnl_firstvisit_reserve.Size = new System.Drawing.Size(460, 40);
			((System.ComponentModel.ISupportInitialize)this.c1fg_reserve).EndInit();
			((System.ComponentModel.ISupportInitialize)this.c1fg_petlist).EndInit();
			//
			// DialogVisitorAdd
			//
			this.ClientSize = new System.Drawing.Size(960, 681);
			this.Controls.Add(this.btn_search);
			this.Controls.Add(this.btn_cust_pet);
			this.Controls.Add(this.btn_pet);
			this.Controls.Add(this.c1fg_reserve);
			this.Controls.Add(this.btn_reserve);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.tbx_cust_no);
			this.Controls.Add(this.c1fg_petlist);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.lbl_cust_name_by_cust_no);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.GroupBox2);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.GroupBox3);
			this.Controls.Add(this.btn_reception_karte);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.tbx_karte_no);
			this.Controls.Add(this.lbl_pet_name);
			this.Controls.Add(this.lbl_cust_name_by_karte_no);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.lbl_warn_none_cust_no);
			this.Controls.Add(this.lbl_warn_none_karte_no1);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.lbl_warn_none_karte_no2);
			this.Controls.Add(this.btn_reception_cust_no);
			this.Controls.Add(this.btn_chkon_all);
			this.Controls.Add(this.btn_chkoff_all);
			this.Controls.Add(this.btn_firstvisit_reserve);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.pnl_firstvisit_reserve);
			this.Name = "DialogVisitorAdd";
			this.Text = "";
			this.pnl_firstvisit_reserve.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.GroupBox3.ResumeLayout(false);
			this.GroupBox2.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
