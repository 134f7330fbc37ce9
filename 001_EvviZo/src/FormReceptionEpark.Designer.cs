using System;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class FormReceptionEpark : System.Windows.Forms.Form
	{
		//Form は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
		[System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		private System.ComponentModel.IContainer components;
		private System.Windows.Forms.Button default_btn_custinfo_lefttab;
		private System.Windows.Forms.Button default_btn_search_lefttab;
		private System.Windows.Forms.Button default_btn_reserve_lefttab;
		private System.Windows.Forms.Button default_btn_reception_lefttab;
		private System.Windows.Forms.Button default_btn_home;
		private System.Windows.Forms.Panel default_Panel1;
		private C1.Win.C1Command.C1DockingTab default_c1tab_reception;
		private C1.Win.C1Command.C1DockingTabPage default_C1DockingTabPage1;
		private C1.Win.C1Command.C1DockingTabPage default_C1DockingTabPage2;
		private System.Windows.Forms.Label default_lbl_title;
		private System.Windows.Forms.Label default_lbl_visitor_date;
		private System.Windows.Forms.Panel default_Panel2;
		private System.Windows.Forms.Label default_Label1;
		private System.Windows.Forms.Label default_Label5;
		private System.Windows.Forms.Label default_Label4;
		private System.Windows.Forms.Label default_Label3;
		private System.Windows.Forms.Label default_Label2;
		private System.Windows.Forms.Label default_lbl_visitor_count;
		private System.Windows.Forms.Label default_lbl_visitor_waitfcst;
		private System.Windows.Forms.Label default_lbl_reserve_count;
		private C1.Win.C1FlexGrid.C1FlexGrid default_c1fg_visitor;
		private C1.Win.C1FlexGrid.C1FlexGrid default_c1fg_hosp;
		private System.Windows.Forms.CheckBox default_cbx_contain_discharge;
		private System.Windows.Forms.Button default_btn_reload_visitor;
		private System.Windows.Forms.CheckBox default_cbx_autoreload;
		private System.Windows.Forms.Button default_btn_visitor_date;
		private System.Windows.Forms.Label default_lbl_warn_pastdate;
		private System.Windows.Forms.Button default_btn_dummy;
		private System.Windows.Forms.CheckBox default_cbx_autoreload_gray;
		private C1.Win.C1FlexGrid.C1FlexGrid default_c1fg_visitor_epark;
		private C1.Win.C1Sizer.C1SizerLight default_C1SizerLight1;

		//メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
		//    Windows フォーム デザイナを使用して変更できます。
		//    コード エディタを使って変更しないでください。
		[System.Diagnostics.DebuggerStepThrough()]private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
			var _resources = new System.ComponentModel.ComponentResourceManager(typeof(FormReceptionEpark));
			btn_custinfo_lefttab = new System.Windows.Forms.Button();
			btn_search_lefttab = new System.Windows.Forms.Button();
			btn_reserve_lefttab = new System.Windows.Forms.Button();
			btn_reception_lefttab = new System.Windows.Forms.Button();
			btn_home = new System.Windows.Forms.Button();
			Panel1 = new System.Windows.Forms.Panel();
			c1tab_reception = new C1.Win.C1Command.C1DockingTab();
			C1DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			C1DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			c1fg_visitor_epark = new C1.Win.C1FlexGrid.C1FlexGrid();
			c1fg_visitor = new C1.Win.C1FlexGrid.C1FlexGrid();
			c1fg_hosp = new C1.Win.C1FlexGrid.C1FlexGrid();
			cbx_contain_discharge = new System.Windows.Forms.CheckBox();
			btn_reload_visitor = new System.Windows.Forms.Button();
			cbx_autoreload = new System.Windows.Forms.CheckBox();
			btn_visitor_date = new System.Windows.Forms.Button();
			lbl_warn_pastdate = new System.Windows.Forms.Label();
			btn_dummy = new System.Windows.Forms.Button();
			cbx_autoreload_gray = new System.Windows.Forms.CheckBox();
			lbl_title = new System.Windows.Forms.Label();
			lbl_visitor_date = new System.Windows.Forms.Label();
			Panel2 = new System.Windows.Forms.Panel();
			Label1 = new System.Windows.Forms.Label();
			Label5 = new System.Windows.Forms.Label();
			Label4 = new System.Windows.Forms.Label();
			Label3 = new System.Windows.Forms.Label();
			Label2 = new System.Windows.Forms.Label();
			lbl_visitor_count = new System.Windows.Forms.Label();
			lbl_visitor_waitfcst = new System.Windows.Forms.Label();
			lbl_reserve_count = new System.Windows.Forms.Label();
			C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight();
			Panel1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)c1tab_reception).BeginInit();
			c1tab_reception.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)c1fg_visitor_epark).BeginInit();
			((System.ComponentModel.ISupportInitialize)c1fg_visitor).BeginInit();
			((System.ComponentModel.ISupportInitialize)c1fg_hosp).BeginInit();
			Panel2.SuspendLayout();
			SuspendLayout();
			//
			//btn_custinfo_lefttab
			//
			btn_custinfo_lefttab.BackgroundImage = (System.Drawing.Image)_resources.GetObject("btn_custinfo_lefttab.BackgroundImage");
			btn_custinfo_lefttab.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			btn_custinfo_lefttab.FlatAppearance.BorderSize = 0;
			btn_custinfo_lefttab.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			btn_custinfo_lefttab.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			btn_custinfo_lefttab.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			btn_custinfo_lefttab.ForeColor = System.Drawing.Color.White;
			btn_custinfo_lefttab.Location = new System.Drawing.Point(68, 21);
			btn_custinfo_lefttab.Name = "btn_custinfo_lefttab";
			btn_custinfo_lefttab.Size = new System.Drawing.Size(184, 32);
			btn_custinfo_lefttab.TabIndex = 10;
			btn_custinfo_lefttab.Text = "顧客管理";
			btn_custinfo_lefttab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			btn_custinfo_lefttab.UseVisualStyleBackColor = true;
			//
			//btn_search_lefttab
			//
			btn_search_lefttab.BackgroundImage = (System.Drawing.Image)_resources.GetObject("btn_search_lefttab.BackgroundImage");
			btn_search_lefttab.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			btn_search_lefttab.FlatAppearance.BorderSize = 0;
			btn_search_lefttab.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			btn_search_lefttab.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			btn_search_lefttab.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			btn_search_lefttab.ForeColor = System.Drawing.Color.White;
			btn_search_lefttab.Location = new System.Drawing.Point(68, 53);
			btn_search_lefttab.Name = "btn_search_lefttab";
			btn_search_lefttab.Size = new System.Drawing.Size(184, 32);
			btn_search_lefttab.TabIndex = 11;
			btn_search_lefttab.Text = "顧客検索";
			btn_search_lefttab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			btn_search_lefttab.UseVisualStyleBackColor = true;
			//
			//btn_reserve_lefttab
			//
			btn_reserve_lefttab.BackgroundImage = (System.Drawing.Image)_resources.GetObject("btn_reserve_lefttab.BackgroundImage");
			btn_reserve_lefttab.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			btn_reserve_lefttab.FlatAppearance.BorderSize = 0;
			btn_reserve_lefttab.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			btn_reserve_lefttab.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			btn_reserve_lefttab.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			btn_reserve_lefttab.ForeColor = System.Drawing.Color.White;
			btn_reserve_lefttab.Location = new System.Drawing.Point(68, 85);
			btn_reserve_lefttab.Name = "btn_reserve_lefttab";
			btn_reserve_lefttab.Size = new System.Drawing.Size(184, 31);
			btn_reserve_lefttab.TabIndex = 5;
			btn_reserve_lefttab.Text = "予約管理";
			btn_reserve_lefttab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			btn_reserve_lefttab.UseVisualStyleBackColor = true;
			//
			//btn_reception_lefttab
			//
			btn_reception_lefttab.BackgroundImage = (System.Drawing.Image)_resources.GetObject("btn_reception_lefttab.BackgroundImage");
			btn_reception_lefttab.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			btn_reception_lefttab.FlatAppearance.BorderSize = 0;
			btn_reception_lefttab.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			btn_reception_lefttab.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			btn_reception_lefttab.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			btn_reception_lefttab.ForeColor = System.Drawing.Color.White;
			btn_reception_lefttab.Location = new System.Drawing.Point(68, 116);
			btn_reception_lefttab.Name = "btn_reception_lefttab";
			btn_reception_lefttab.Size = new System.Drawing.Size(184, 32);
			btn_reception_lefttab.TabIndex = 6;
			btn_reception_lefttab.Text = "受付管理";
			btn_reception_lefttab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			btn_reception_lefttab.UseVisualStyleBackColor = true;
			//
			//btn_home
			//
			btn_home.BackgroundImage = (System.Drawing.Image)_resources.GetObject("btn_home.BackgroundImage");
			btn_home.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			btn_home.FlatAppearance.BorderSize = 0;
			btn_home.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			btn_home.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			btn_home.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			btn_home.ForeColor = System.Drawing.Color.White;
			btn_home.Location = new System.Drawing.Point(68, 149);
			btn_home.Name = "btn_home";
			btn_home.Size = new System.Drawing.Size(184, 32);
			btn_home.TabIndex = 7;
			btn_home.Text = "ホーム";
			btn_home.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			btn_home.UseVisualStyleBackColor = true;
			//
			//Panel1
			//
			Panel1.BackColor = System.Drawing.Color.FromArgb(65, 95, 121);
			Panel1.Controls.Add(btn_custinfo_lefttab);
			Panel1.Controls.Add(btn_search_lefttab);
			Panel1.Controls.Add(btn_reserve_lefttab);
			Panel1.Controls.Add(btn_reception_lefttab);
			Panel1.Controls.Add(btn_home);
			Panel1.Dock = System.Windows.Forms.DockStyle.Left;
			Panel1.Location = new System.Drawing.Point(0, 0);
			Panel1.Name = "Panel1";
			Panel1.Size = new System.Drawing.Size(272, 820);
			Panel1.TabIndex = 6;
			//
			//c1tab_reception
			//
			c1tab_reception.CaptionHeight = 36;
			c1tab_reception.Controls.Add(C1DockingTabPage1);
			c1tab_reception.Controls.Add(C1DockingTabPage2);
			c1tab_reception.Dock = System.Windows.Forms.DockStyle.Top;
			c1tab_reception.Font = new System.Drawing.Font("ＭＳ ゴシック", 12f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			c1tab_reception.ItemSize = new System.Drawing.Size(37, 180);
			c1tab_reception.Location = new System.Drawing.Point(0, 40);
			c1tab_reception.Name = "c1tab_reception";
			c1tab_reception.ShowScrollButtons = false;
			c1tab_reception.Size = new System.Drawing.Size(2034, 780);
			c1tab_reception.TabIndex = 46;
			c1tab_reception.Tabs.Add(C1DockingTabPage1);
			c1tab_reception.Tabs.Add(C1DockingTabPage2);
			//
			//C1DockingTabPage1
			//
			C1DockingTabPage1.Controls.Add(c1fg_visitor_epark);
			C1DockingTabPage1.Controls.Add(c1fg_visitor);
			C1DockingTabPage1.Image = (System.Drawing.Image)_resources.GetObject("C1DockingTabPage1.Image");
			C1DockingTabPage1.Location = new System.Drawing.Point(1, 1);
			C1DockingTabPage1.Name = "C1DockingTabPage1";
			C1DockingTabPage1.Size = new System.Drawing.Size(2032, 743);
			C1DockingTabPage1.TabIndex = 0;
			C1DockingTabPage1.TabVisible = true;
			C1DockingTabPage1.Text = "来院予約";
			//
			//c1fg_visitor_epark
			//
			c1fg_visitor_epark.ColumnInfo = null;
			c1fg_visitor_epark.Dock = System.Windows.Forms.DockStyle.Fill;
			c1fg_visitor_epark.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None;
			c1fg_visitor_epark.Location = new System.Drawing.Point(0, 0);
			c1fg_visitor_epark.Name = "c1fg_visitor_epark";
			c1fg_visitor_epark.Rows.DefaultSize = 28;
			c1fg_visitor_epark.ShowCellLabels = true;
			c1fg_visitor_epark.Size = new System.Drawing.Size(2032, 743);
			c1fg_visitor_epark.StyleInfo = _resources.GetString("c1fg_visitor_epark.StyleInfo");
			c1fg_visitor_epark.TabIndex = 1;
			//
			//c1fg_visitor
			//
			c1fg_visitor.ColumnInfo = null;
			c1fg_visitor.Dock = System.Windows.Forms.DockStyle.Fill;
			c1fg_visitor.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None;
			c1fg_visitor.Location = new System.Drawing.Point(0, 0);
			c1fg_visitor.Name = "c1fg_visitor";
			c1fg_visitor.Rows.DefaultSize = 28;
			c1fg_visitor.ShowCellLabels = true;
			c1fg_visitor.Size = new System.Drawing.Size(2032, 743);
			c1fg_visitor.TabIndex = 0;
			//
			//C1DockingTabPage2
			//
			C1DockingTabPage2.Controls.Add(c1fg_hosp);
			C1DockingTabPage2.Image = (System.Drawing.Image)_resources.GetObject("C1DockingTabPage2.Image");
			C1DockingTabPage2.Location = new System.Drawing.Point(1, 1);
			C1DockingTabPage2.Name = "C1DockingTabPage2";
			C1DockingTabPage2.Size = new System.Drawing.Size(2032, 746);
			C1DockingTabPage2.TabIndex = 1;
			C1DockingTabPage2.TabVisible = true;
			C1DockingTabPage2.Text = "入院予約";
			//
			//c1fg_hosp
			//
			c1fg_hosp.ColumnInfo = null;
			c1fg_hosp.Dock = System.Windows.Forms.DockStyle.Fill;
			c1fg_hosp.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None;
			c1fg_hosp.Location = new System.Drawing.Point(0, 0);
			c1fg_hosp.Name = "c1fg_hosp";
			c1fg_hosp.Rows.DefaultSize = 28;
			c1fg_hosp.ShowCellLabels = true;
			c1fg_hosp.Size = new System.Drawing.Size(2032, 746);
			c1fg_hosp.StyleInfo = _resources.GetString("c1fg_hosp.StyleInfo");
			c1fg_hosp.TabIndex = 2;
			//
			//cbx_contain_discharge
			//
			cbx_contain_discharge.Appearance = System.Windows.Forms.Appearance.Button;
			cbx_contain_discharge.Checked = true;
			cbx_contain_discharge.CheckState = System.Windows.Forms.CheckState.Checked;
			cbx_contain_discharge.FlatAppearance.BorderColor = System.Drawing.Color.Gray;
			cbx_contain_discharge.FlatAppearance.BorderSize = 0;
			cbx_contain_discharge.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(86, 121, 150);
			cbx_contain_discharge.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(160, 175, 190);
			cbx_contain_discharge.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(65, 95, 121);
			cbx_contain_discharge.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			cbx_contain_discharge.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 12f);
			cbx_contain_discharge.ForeColor = System.Drawing.Color.FromArgb(86, 121, 150);
			cbx_contain_discharge.Location = new System.Drawing.Point(809, 0);
			cbx_contain_discharge.Name = "cbx_contain_discharge";
			cbx_contain_discharge.Size = new System.Drawing.Size(113, 41);
			cbx_contain_discharge.TabIndex = 5;
			cbx_contain_discharge.Text = "退院済";
			cbx_contain_discharge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			cbx_contain_discharge.UseVisualStyleBackColor = true;
			//
			//btn_reload_visitor
			//
			btn_reload_visitor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			btn_reload_visitor.FlatAppearance.BorderSize = 0;
			btn_reload_visitor.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			btn_reload_visitor.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 12f);
			btn_reload_visitor.ForeColor = System.Drawing.Color.White;
			btn_reload_visitor.Location = new System.Drawing.Point(932, 0);
			btn_reload_visitor.Name = "btn_reload_visitor";
			btn_reload_visitor.Size = new System.Drawing.Size(160, 41);
			btn_reload_visitor.TabIndex = 8;
			btn_reload_visitor.Text = "最新の情報に";
			btn_reload_visitor.UseVisualStyleBackColor = true;
			//
			//cbx_autoreload
			//
			cbx_autoreload.Appearance = System.Windows.Forms.Appearance.Button;
			cbx_autoreload.Checked = true;
			cbx_autoreload.CheckState = System.Windows.Forms.CheckState.Checked;
			cbx_autoreload.FlatAppearance.BorderSize = 0;
			cbx_autoreload.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(192, 0, 192);
			cbx_autoreload.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			cbx_autoreload.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 12f);
			cbx_autoreload.ForeColor = System.Drawing.Color.White;
			cbx_autoreload.Location = new System.Drawing.Point(477, 0);
			cbx_autoreload.Name = "cbx_autoreload";
			cbx_autoreload.Size = new System.Drawing.Size(131, 41);
			cbx_autoreload.TabIndex = 9;
			cbx_autoreload.Text = "新情報";
			cbx_autoreload.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			cbx_autoreload.UseVisualStyleBackColor = true;
			//
			//btn_visitor_date
			//
			btn_visitor_date.BackgroundImage = (System.Drawing.Image)_resources.GetObject("btn_visitor_date.BackgroundImage");
			btn_visitor_date.Cursor = System.Windows.Forms.Cursors.Hand;
			btn_visitor_date.FlatAppearance.BorderColor = System.Drawing.Color.Gray;
			btn_visitor_date.FlatAppearance.BorderSize = 0;
			btn_visitor_date.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(86, 121, 150);
			btn_visitor_date.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(160, 175, 190);
			btn_visitor_date.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(65, 95, 121);
			btn_visitor_date.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			btn_visitor_date.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 16f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			btn_visitor_date.ForeColor = System.Drawing.Color.FromArgb(86, 121, 150);
			btn_visitor_date.Image = (System.Drawing.Image)_resources.GetObject("btn_visitor_date.Image");
			btn_visitor_date.Location = new System.Drawing.Point(697, 0);
			btn_visitor_date.Name = "btn_visitor_date";
			btn_visitor_date.Size = new System.Drawing.Size(112, 41);
			btn_visitor_date.TabIndex = 29;
			btn_visitor_date.Text = "11-11";
			btn_visitor_date.UseVisualStyleBackColor = true;
			//
			//lbl_warn_pastdate
			//
			lbl_warn_pastdate.AutoSize = true;
			lbl_warn_pastdate.BackColor = System.Drawing.Color.Transparent;
			lbl_warn_pastdate.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 15f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			lbl_warn_pastdate.ForeColor = System.Drawing.Color.Crimson;
			lbl_warn_pastdate.Location = new System.Drawing.Point(573, 8);
			lbl_warn_pastdate.Name = "lbl_warn_pastdate";
			lbl_warn_pastdate.Size = new System.Drawing.Size(121, 18);
			lbl_warn_pastdate.TabIndex = 30;
			lbl_warn_pastdate.Text = "［＊過去の日付］";
			lbl_warn_pastdate.Visible = false;
			//
			//btn_dummy
			//
			btn_dummy.FlatAppearance.BorderSize = 0;
			btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			btn_dummy.Location = new System.Drawing.Point(429, 478);
			btn_dummy.Name = "btn_dummy";
			btn_dummy.Size = new System.Drawing.Size(64, 9);
			btn_dummy.TabIndex = 33;
			btn_dummy.UseVisualStyleBackColor = true;
			//
			//cbx_autoreload_gray
			//
			cbx_autoreload_gray.Appearance = System.Windows.Forms.Appearance.Button;
			cbx_autoreload_gray.BackColor = System.Drawing.Color.FromArgb(118, 118, 118);
			cbx_autoreload_gray.Checked = true;
			cbx_autoreload_gray.CheckState = System.Windows.Forms.CheckState.Checked;
			cbx_autoreload_gray.FlatAppearance.BorderSize = 0;
			cbx_autoreload_gray.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			cbx_autoreload_gray.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 12f);
			cbx_autoreload_gray.ForeColor = System.Drawing.Color.White;
			cbx_autoreload_gray.Location = new System.Drawing.Point(109, -1);
			cbx_autoreload_gray.Name = "cbx_autoreload_gray";
			cbx_autoreload_gray.Size = new System.Drawing.Size(131, 41);
			cbx_autoreload_gray.TabIndex = 36;
			cbx_autoreload_gray.Text = "新情報";
			cbx_autoreload_gray.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			cbx_autoreload_gray.UseVisualStyleBackColor = true;
			//
			//lbl_title
			//
			lbl_title.BackgroundImage = (System.Drawing.Image)_resources.GetObject("lbl_title.BackgroundImage");
			lbl_title.Dock = System.Windows.Forms.DockStyle.Top;
			lbl_title.ForeColor = System.Drawing.Color.White;
			lbl_title.Location = new System.Drawing.Point(0, 0);
			lbl_title.Name = "lbl_title";
			lbl_title.Size = new System.Drawing.Size(2034, 40);
			lbl_title.TabIndex = 45;
			lbl_title.Text = "◆受付管理◆";
			lbl_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//lbl_visitor_date
			//
			lbl_visitor_date.AutoSize = true;
			lbl_visitor_date.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 15f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			lbl_visitor_date.ForeColor = System.Drawing.Color.FromArgb(24, 81, 128);
			lbl_visitor_date.Location = new System.Drawing.Point(492, 51);
			lbl_visitor_date.Name = "lbl_visitor_date";
			lbl_visitor_date.Size = new System.Drawing.Size(108, 18);
			lbl_visitor_date.TabIndex = 46;
			lbl_visitor_date.Text = "2016年7月25日";
			//
			//Panel2
			//
			Panel2.BackColor = System.Drawing.Color.FromArgb(65, 95, 121);
			Panel2.BackgroundImage = (System.Drawing.Image)_resources.GetObject("Panel2.BackgroundImage");
			Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			Panel2.Controls.Add(Label1);
			Panel2.Controls.Add(Label5);
			Panel2.Controls.Add(Label4);
			Panel2.Controls.Add(Label3);
			Panel2.Controls.Add(Label2);
			Panel2.Controls.Add(lbl_visitor_count);
			Panel2.Controls.Add(lbl_visitor_waitfcst);
			Panel2.Controls.Add(lbl_reserve_count);
			Panel2.Dock = System.Windows.Forms.DockStyle.Top;
			Panel2.Location = new System.Drawing.Point(0, 820);
			Panel2.Name = "Panel2";
			Panel2.Size = new System.Drawing.Size(2034, 82);
			Panel2.TabIndex = 48;
			//
			//Label1
			//
			Label1.AutoSize = true;
			Label1.BackgroundImage = (System.Drawing.Image)_resources.GetObject("Label1.BackgroundImage");
			Label1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			Label1.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 12f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			Label1.ForeColor = System.Drawing.Color.White;
			Label1.Location = new System.Drawing.Point(248, 46);
			Label1.Name = "Label1";
			Label1.Size = new System.Drawing.Size(40, 16);
			Label1.TabIndex = 43;
			Label1.Text = "組み";
			//
			//Label5
			//
			Label5.AutoSize = true;
			Label5.BackColor = System.Drawing.Color.FromArgb(129, 129, 129);
			Label5.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 15f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			Label5.ForeColor = System.Drawing.Color.White;
			Label5.Location = new System.Drawing.Point(490, 8);
			Label5.Name = "Label5";
			Label5.Size = new System.Drawing.Size(74, 17);
			Label5.TabIndex = 45;
			Label5.Text = "ｸﾞﾚｰ背景";
			Label5.Visible = false;
			//
			//Label4
			//
			Label4.AutoSize = true;
			Label4.BackgroundImage = (System.Drawing.Image)_resources.GetObject("Label4.BackgroundImage");
			Label4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			Label4.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 12f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			Label4.ForeColor = System.Drawing.Color.White;
			Label4.Location = new System.Drawing.Point(447, 46);
			Label4.Name = "Label4";
			Label4.Size = new System.Drawing.Size(232, 16);
			Label4.TabIndex = 44;
			Label4.Text = "　　診察終了（ｸﾞﾚｰ文字）";
			//
			//Label3
			//
			Label3.AutoSize = true;
			Label3.BackgroundImage = (System.Drawing.Image)_resources.GetObject("Label3.BackgroundImage");
			Label3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			Label3.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 12f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			Label3.ForeColor = System.Drawing.Color.White;
			Label3.Location = new System.Drawing.Point(247, 12);
			Label3.Name = "Label3";
			Label3.Size = new System.Drawing.Size(40, 16);
			Label3.TabIndex = 42;
			Label3.Text = "組み";
			//
			//Label2
			//
			Label2.AutoSize = true;
			Label2.BackgroundImage = (System.Drawing.Image)_resources.GetObject("Label2.BackgroundImage");
			Label2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			Label2.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 12f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			Label2.ForeColor = System.Drawing.Color.White;
			Label2.Location = new System.Drawing.Point(17, 9);
			Label2.Name = "Label2";
			Label2.Size = new System.Drawing.Size(224, 16);
			Label2.TabIndex = 41;
			Label2.Text = "来院待ち（青文字）";
			//
			//lbl_visitor_count
			//
			lbl_visitor_count.AutoSize = true;
			lbl_visitor_count.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 15f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			lbl_visitor_count.ForeColor = System.Drawing.Color.White;
			lbl_visitor_count.Location = new System.Drawing.Point(813, 27);
			lbl_visitor_count.Name = "lbl_visitor_count";
			lbl_visitor_count.Size = new System.Drawing.Size(151, 18);
			lbl_visitor_count.TabIndex = 38;
			lbl_visitor_count.Text = "11:12（ﾘｾｯﾄ済）";
			//
			//lbl_visitor_waitfcst
			//
			lbl_visitor_waitfcst.AutoSize = true;
			lbl_visitor_waitfcst.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 15f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			lbl_visitor_waitfcst.ForeColor = System.Drawing.Color.White;
			lbl_visitor_waitfcst.Location = new System.Drawing.Point(1181, 27);
			lbl_visitor_waitfcst.Name = "lbl_visitor_waitfcst";
			lbl_visitor_waitfcst.Size = new System.Drawing.Size(122, 18);
			lbl_visitor_waitfcst.TabIndex = 40;
			lbl_visitor_waitfcst.Text = "40.（最終より）";
			lbl_visitor_waitfcst.Visible = false;
			//
			//lbl_reserve_count
			//
			lbl_reserve_count.AutoSize = true;
			lbl_reserve_count.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 15f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			lbl_reserve_count.ForeColor = System.Drawing.Color.White;
			lbl_reserve_count.Location = new System.Drawing.Point(813, 51);
			lbl_reserve_count.Name = "lbl_reserve_count";
			lbl_reserve_count.Size = new System.Drawing.Size(86, 18);
			lbl_reserve_count.TabIndex = 39;
			lbl_reserve_count.Text = "21.（予1）";
			//
			//FormReceptionEpark
			//
			AutoScaleBaseSize = new System.Drawing.Size(5, 12);
			AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			ClientSize = new System.Drawing.Size(2034, 902);
			Controls.Add(cbx_autoreload_gray);
			Controls.Add(btn_visitor_date);
			Controls.Add(lbl_warn_pastdate);
			Controls.Add(btn_dummy);
			Controls.Add(lbl_visitor_date);
			Controls.Add(cbx_contain_discharge);
			Controls.Add(btn_reload_visitor);
			Controls.Add(cbx_autoreload);
			Controls.Add(c1tab_reception);
			Controls.Add(Panel2);
			Controls.Add(lbl_title);
			Controls.Add(Panel1);
			Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 9f);
			FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
			Name = "FormReceptionEpark";
			StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			Text = "受付管理";
			Panel1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)c1tab_reception).EndInit();
			c1tab_reception.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)c1fg_visitor_epark).EndInit();
			((System.ComponentModel.ISupportInitialize)c1fg_visitor).EndInit();
			((System.ComponentModel.ISupportInitialize)c1fg_hosp).EndInit();
			Panel2.ResumeLayout(false);
			Panel2.PerformLayout();
			ResumeLayout(false);
			PerformLayout();

		}
		internal virtual System.Windows.Forms.Button btn_custinfo_lefttab
		{
			get
			{
				return default_btn_custinfo_lefttab;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.MouseEventHandler obj_btn_custinfo_MouseMove = new System.Windows.Forms.MouseEventHandler(btn_custinfo_MouseMove);
				System.EventHandler obj_btn_custinfo_MouseLeave = new System.EventHandler(btn_custinfo_MouseLeave);
				System.EventHandler obj_btn_custinfo_lefttab_Click = new System.EventHandler(btn_custinfo_lefttab_Click);
				if (default_btn_custinfo_lefttab != null)
				{
					default_btn_custinfo_lefttab.MouseMove -= obj_btn_custinfo_MouseMove;
					default_btn_custinfo_lefttab.MouseLeave -= obj_btn_custinfo_MouseLeave;
					default_btn_custinfo_lefttab.Click -= obj_btn_custinfo_lefttab_Click;
				}
				default_btn_custinfo_lefttab = value;
				if (default_btn_custinfo_lefttab != null)
				{
					default_btn_custinfo_lefttab.MouseMove += obj_btn_custinfo_MouseMove;
					default_btn_custinfo_lefttab.MouseLeave += obj_btn_custinfo_MouseLeave;
					default_btn_custinfo_lefttab.Click += obj_btn_custinfo_lefttab_Click;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_search_lefttab
		{
			get
			{
				return default_btn_search_lefttab;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler obj_btn_search_lefttab_Click = new System.EventHandler(btn_search_lefttab_Click);
				System.Windows.Forms.MouseEventHandler obj_btn_custinfo_MouseMove = new System.Windows.Forms.MouseEventHandler(btn_custinfo_MouseMove);
				System.EventHandler obj_btn_custinfo_MouseLeave = new System.EventHandler(btn_custinfo_MouseLeave);
				if (default_btn_search_lefttab != null)
				{
					default_btn_search_lefttab.Click -= obj_btn_search_lefttab_Click;
					default_btn_search_lefttab.MouseMove -= obj_btn_custinfo_MouseMove;
					default_btn_search_lefttab.MouseLeave -= obj_btn_custinfo_MouseLeave;
				}
				default_btn_search_lefttab = value;
				if (default_btn_search_lefttab != null)
				{
					default_btn_search_lefttab.Click += obj_btn_search_lefttab_Click;
					default_btn_search_lefttab.MouseMove += obj_btn_custinfo_MouseMove;
					default_btn_search_lefttab.MouseLeave += obj_btn_custinfo_MouseLeave;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_reserve_lefttab
		{
			get
			{
				return default_btn_reserve_lefttab;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler obj_btn_reserve_lefttab_Click = new System.EventHandler(btn_reserve_lefttab_Click);
				System.Windows.Forms.MouseEventHandler obj_btn_custinfo_MouseMove = new System.Windows.Forms.MouseEventHandler(btn_custinfo_MouseMove);
				System.EventHandler obj_btn_custinfo_MouseLeave = new System.EventHandler(btn_custinfo_MouseLeave);
				if (default_btn_reserve_lefttab != null)
				{
					default_btn_reserve_lefttab.Click -= obj_btn_reserve_lefttab_Click;
					default_btn_reserve_lefttab.MouseMove -= obj_btn_custinfo_MouseMove;
					default_btn_reserve_lefttab.MouseLeave -= obj_btn_custinfo_MouseLeave;
				}
				default_btn_reserve_lefttab = value;
				if (default_btn_reserve_lefttab != null)
				{
					default_btn_reserve_lefttab.Click += obj_btn_reserve_lefttab_Click;
					default_btn_reserve_lefttab.MouseMove += obj_btn_custinfo_MouseMove;
					default_btn_reserve_lefttab.MouseLeave += obj_btn_custinfo_MouseLeave;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_reception_lefttab
		{
			get
			{
				return default_btn_reception_lefttab;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.MouseEventHandler obj_btn_custinfo_MouseMove = new System.Windows.Forms.MouseEventHandler(btn_custinfo_MouseMove);
				System.EventHandler obj_btn_custinfo_MouseLeave = new System.EventHandler(btn_custinfo_MouseLeave);
				if (default_btn_reception_lefttab != null)
				{
					default_btn_reception_lefttab.MouseMove -= obj_btn_custinfo_MouseMove;
					default_btn_reception_lefttab.MouseLeave -= obj_btn_custinfo_MouseLeave;
				}
				default_btn_reception_lefttab = value;
				if (default_btn_reception_lefttab != null)
				{
					default_btn_reception_lefttab.MouseMove += obj_btn_custinfo_MouseMove;
					default_btn_reception_lefttab.MouseLeave += obj_btn_custinfo_MouseLeave;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_home
		{
			get
			{
				return default_btn_home;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.MouseEventHandler obj_btn_home_MouseMove = new System.Windows.Forms.MouseEventHandler(btn_home_MouseMove);
				System.EventHandler obj_btn_home_MouseLeave = new System.EventHandler(btn_home_MouseLeave);
				System.EventHandler obj_btn_home_Click = new System.EventHandler(btn_home_Click);
				if (default_btn_home != null)
				{
					default_btn_home.MouseMove -= obj_btn_home_MouseMove;
					default_btn_home.MouseLeave -= obj_btn_home_MouseLeave;
					default_btn_home.Click -= obj_btn_home_Click;
				}
				default_btn_home = value;
				if (default_btn_home != null)
				{
					default_btn_home.MouseMove += obj_btn_home_MouseMove;
					default_btn_home.MouseLeave += obj_btn_home_MouseLeave;
					default_btn_home.Click += obj_btn_home_Click;
				}
			}
		}
		internal virtual System.Windows.Forms.Panel Panel1
		{
			get
			{
				return default_Panel1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_Panel1 = value;
			}
		}
		internal virtual C1.Win.C1Command.C1DockingTab c1tab_reception
		{
			get
			{
				return default_c1tab_reception;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1Command.SelectedIndexChangingEventHandler obj_c1tab_reception_SelectedIndexChanging = new C1.Win.C1Command.SelectedIndexChangingEventHandler(c1tab_reception_SelectedIndexChanging);
				if (default_c1tab_reception != null)
				{
					default_c1tab_reception.SelectedIndexChanging -= obj_c1tab_reception_SelectedIndexChanging;
				}
				default_c1tab_reception = value;
				if (default_c1tab_reception != null)
				{
					default_c1tab_reception.SelectedIndexChanging += obj_c1tab_reception_SelectedIndexChanging;
				}
			}
		}
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1
		{
			get
			{
				return default_C1DockingTabPage1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_C1DockingTabPage1 = value;
			}
		}
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2
		{
			get
			{
				return default_C1DockingTabPage2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_C1DockingTabPage2 = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_title
		{
			get
			{
				return default_lbl_title;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_lbl_title = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_visitor_date
		{
			get
			{
				return default_lbl_visitor_date;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_lbl_visitor_date = value;
			}
		}
		internal virtual System.Windows.Forms.Panel Panel2
		{
			get
			{
				return default_Panel2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_Panel2 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label1
		{
			get
			{
				return default_Label1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_Label1 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label5
		{
			get
			{
				return default_Label5;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_Label5 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label4
		{
			get
			{
				return default_Label4;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_Label4 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label3
		{
			get
			{
				return default_Label3;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_Label3 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label2
		{
			get
			{
				return default_Label2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_Label2 = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_visitor_count
		{
			get
			{
				return default_lbl_visitor_count;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_lbl_visitor_count = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_visitor_waitfcst
		{
			get
			{
				return default_lbl_visitor_waitfcst;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_lbl_visitor_waitfcst = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_reserve_count
		{
			get
			{
				return default_lbl_reserve_count;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_lbl_reserve_count = value;
			}
		}
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_visitor
		{
			get
			{
				return default_c1fg_visitor;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1FlexGrid.OwnerDrawCellEventHandler obj_c1fg_visitor_OwnerDrawCell = new C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(c1fg_visitor_OwnerDrawCell);
				C1.Win.C1FlexGrid.RowColEventHandler obj_c1fg_visitor_StartEdit = new C1.Win.C1FlexGrid.RowColEventHandler(c1fg_visitor_StartEdit);
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler obj_c1fg_visitor_BeforeMouseDown = new C1.Win.C1FlexGrid.BeforeMouseDownEventHandler(c1fg_visitor_BeforeMouseDown);
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler obj_c1fg_visitor_BeforeDoubleClick = new C1.Win.C1FlexGrid.BeforeMouseDownEventHandler(c1fg_visitor_BeforeDoubleClick);
				System.Windows.Forms.PaintEventHandler obj_c1fg_visitor_Paint = new System.Windows.Forms.PaintEventHandler(c1fg_visitor_Paint);
				System.Windows.Forms.KeyEventHandler obj_c1fg_visitor_KeyDown = new System.Windows.Forms.KeyEventHandler(c1fg_visitor_KeyDown);
				C1.Win.C1FlexGrid.RangeEventHandler obj_c1fg_visitor_BeforeSelChange = new C1.Win.C1FlexGrid.RangeEventHandler(c1fg_visitor_BeforeSelChange);
				System.EventHandler obj_c1fg_visitor_SelChange = new System.EventHandler(c1fg_visitor_SelChange);
				if (default_c1fg_visitor != null)
				{
					default_c1fg_visitor.OwnerDrawCell -= obj_c1fg_visitor_OwnerDrawCell;
					default_c1fg_visitor.StartEdit -= obj_c1fg_visitor_StartEdit;
					default_c1fg_visitor.BeforeMouseDown -= obj_c1fg_visitor_BeforeMouseDown;
					default_c1fg_visitor.BeforeDoubleClick -= obj_c1fg_visitor_BeforeDoubleClick;
					default_c1fg_visitor.Paint -= obj_c1fg_visitor_Paint;
					default_c1fg_visitor.KeyDown -= obj_c1fg_visitor_KeyDown;
					default_c1fg_visitor.BeforeSelChange -= obj_c1fg_visitor_BeforeSelChange;
					default_c1fg_visitor.SelChange -= obj_c1fg_visitor_SelChange;
				}
				default_c1fg_visitor = value;
				if (default_c1fg_visitor != null)
				{
					default_c1fg_visitor.OwnerDrawCell += obj_c1fg_visitor_OwnerDrawCell;
					default_c1fg_visitor.StartEdit += obj_c1fg_visitor_StartEdit;
					default_c1fg_visitor.BeforeMouseDown += obj_c1fg_visitor_BeforeMouseDown;
					default_c1fg_visitor.BeforeDoubleClick += obj_c1fg_visitor_BeforeDoubleClick;
					default_c1fg_visitor.Paint += obj_c1fg_visitor_Paint;
					default_c1fg_visitor.KeyDown += obj_c1fg_visitor_KeyDown;
					default_c1fg_visitor.BeforeSelChange += obj_c1fg_visitor_BeforeSelChange;
					default_c1fg_visitor.SelChange += obj_c1fg_visitor_SelChange;
				}
			}
		}
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_hosp
		{
			get
			{
				return default_c1fg_hosp;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.PaintEventHandler obj_c1fg_hosp_Paint = new System.Windows.Forms.PaintEventHandler(c1fg_hosp_Paint);
				C1.Win.C1FlexGrid.OwnerDrawCellEventHandler obj_c1fg_hosp_OwnerDrawCell = new C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(c1fg_hosp_OwnerDrawCell);
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler obj_c1fg_hosp_BeforeDoubleClick = new C1.Win.C1FlexGrid.BeforeMouseDownEventHandler(c1fg_hosp_BeforeDoubleClick);
				System.EventHandler obj_c1fg_hosp_SelChange = new System.EventHandler(c1fg_hosp_SelChange);
				if (default_c1fg_hosp != null)
				{
					default_c1fg_hosp.Paint -= obj_c1fg_hosp_Paint;
					default_c1fg_hosp.OwnerDrawCell -= obj_c1fg_hosp_OwnerDrawCell;
					default_c1fg_hosp.BeforeDoubleClick -= obj_c1fg_hosp_BeforeDoubleClick;
					default_c1fg_hosp.SelChange -= obj_c1fg_hosp_SelChange;
				}
				default_c1fg_hosp = value;
				if (default_c1fg_hosp != null)
				{
					default_c1fg_hosp.Paint += obj_c1fg_hosp_Paint;
					default_c1fg_hosp.OwnerDrawCell += obj_c1fg_hosp_OwnerDrawCell;
					default_c1fg_hosp.BeforeDoubleClick += obj_c1fg_hosp_BeforeDoubleClick;
					default_c1fg_hosp.SelChange += obj_c1fg_hosp_SelChange;
				}
			}
		}
		internal virtual System.Windows.Forms.CheckBox cbx_contain_discharge
		{
			get
			{
				return default_cbx_contain_discharge;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler obj_cbx_contain_discharge_CheckedChanged = new System.EventHandler(cbx_contain_discharge_CheckedChanged);
				if (default_cbx_contain_discharge != null)
				{
					default_cbx_contain_discharge.CheckedChanged -= obj_cbx_contain_discharge_CheckedChanged;
				}
				default_cbx_contain_discharge = value;
				if (default_cbx_contain_discharge != null)
				{
					default_cbx_contain_discharge.CheckedChanged += obj_cbx_contain_discharge_CheckedChanged;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_reload_visitor
		{
			get
			{
				return default_btn_reload_visitor;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler obj_btn_reload_visitor_Click = new System.EventHandler(btn_reload_visitor_Click);
				if (default_btn_reload_visitor != null)
				{
					default_btn_reload_visitor.Click -= obj_btn_reload_visitor_Click;
				}
				default_btn_reload_visitor = value;
				if (default_btn_reload_visitor != null)
				{
					default_btn_reload_visitor.Click += obj_btn_reload_visitor_Click;
				}
			}
		}
		internal virtual System.Windows.Forms.CheckBox cbx_autoreload
		{
			get
			{
				return default_cbx_autoreload;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler obj_cbx_autoreload_CheckedChanged = new System.EventHandler(cbx_autoreload_CheckedChanged);
				if (default_cbx_autoreload != null)
				{
					default_cbx_autoreload.CheckedChanged -= obj_cbx_autoreload_CheckedChanged;
				}
				default_cbx_autoreload = value;
				if (default_cbx_autoreload != null)
				{
					default_cbx_autoreload.CheckedChanged += obj_cbx_autoreload_CheckedChanged;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_visitor_date
		{
			get
			{
				return default_btn_visitor_date;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler obj_btn_visitor_date_Click = new System.EventHandler(btn_visitor_date_Click);
				if (default_btn_visitor_date != null)
				{
					default_btn_visitor_date.Click -= obj_btn_visitor_date_Click;
				}
				default_btn_visitor_date = value;
				if (default_btn_visitor_date != null)
				{
					default_btn_visitor_date.Click += obj_btn_visitor_date_Click;
				}
			}
		}
		internal virtual System.Windows.Forms.Label lbl_warn_pastdate
		{
			get
			{
				return default_lbl_warn_pastdate;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_lbl_warn_pastdate = value;
			}
		}
		internal virtual System.Windows.Forms.Button btn_dummy
		{
			get
			{
				return default_btn_dummy;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_btn_dummy = value;
			}
		}
		internal virtual System.Windows.Forms.CheckBox cbx_autoreload_gray
		{
			get
			{
				return default_cbx_autoreload_gray;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_cbx_autoreload_gray = value;
			}
		}
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_visitor_epark
		{
			get
			{
				return default_c1fg_visitor_epark;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1FlexGrid.DragRowColEventHandler obj_c1fg_visitor_epark_BeforeDragRow = new C1.Win.C1FlexGrid.DragRowColEventHandler(c1fg_visitor_epark_BeforeDragRow);
				C1.Win.C1FlexGrid.RowColEventHandler obj_c1fg_visitor_epark_StartEdit = new C1.Win.C1FlexGrid.RowColEventHandler(c1fg_visitor_epark_StartEdit);
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler obj_c1fg_visitor_epark_BeforeMouseDown = new C1.Win.C1FlexGrid.BeforeMouseDownEventHandler(c1fg_visitor_epark_BeforeMouseDown);
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler obj_c1fg_visitor_epark_BeforeDoubleClick = new C1.Win.C1FlexGrid.BeforeMouseDownEventHandler(c1fg_visitor_epark_BeforeDoubleClick);
				System.Windows.Forms.PaintEventHandler obj_c1fg_visitor_epark_Paint = new System.Windows.Forms.PaintEventHandler(c1fg_visitor_epark_Paint);
				C1.Win.C1FlexGrid.OwnerDrawCellEventHandler obj_c1fg_visitor_epark_OwnerDrawCell = new C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(c1fg_visitor_epark_OwnerDrawCell);
				System.Windows.Forms.KeyEventHandler obj_c1fg_visitor_epark_KeyDown = new System.Windows.Forms.KeyEventHandler(c1fg_visitor_epark_KeyDown);
				C1.Win.C1FlexGrid.RangeEventHandler obj_c1fg_visitor_epark_BeforeSelChange = new C1.Win.C1FlexGrid.RangeEventHandler(c1fg_visitor_epark_BeforeSelChange);
				System.EventHandler obj_c1fg_visitor_epark_SelChange = new System.EventHandler(c1fg_visitor_epark_SelChange);
				if (default_c1fg_visitor_epark != null)
				{
					default_c1fg_visitor_epark.BeforeDragRow -= obj_c1fg_visitor_epark_BeforeDragRow;
					default_c1fg_visitor_epark.StartEdit -= obj_c1fg_visitor_epark_StartEdit;
					default_c1fg_visitor_epark.BeforeMouseDown -= obj_c1fg_visitor_epark_BeforeMouseDown;
					default_c1fg_visitor_epark.BeforeDoubleClick -= obj_c1fg_visitor_epark_BeforeDoubleClick;
					default_c1fg_visitor_epark.Paint -= obj_c1fg_visitor_epark_Paint;
					default_c1fg_visitor_epark.OwnerDrawCell -= obj_c1fg_visitor_epark_OwnerDrawCell;
					default_c1fg_visitor_epark.KeyDown -= obj_c1fg_visitor_epark_KeyDown;
					default_c1fg_visitor_epark.BeforeSelChange -= obj_c1fg_visitor_epark_BeforeSelChange;
					default_c1fg_visitor_epark.SelChange -= obj_c1fg_visitor_epark_SelChange;
				}
				default_c1fg_visitor_epark = value;
				if (default_c1fg_visitor_epark != null)
				{
					default_c1fg_visitor_epark.BeforeDragRow += obj_c1fg_visitor_epark_BeforeDragRow;
					default_c1fg_visitor_epark.StartEdit += obj_c1fg_visitor_epark_StartEdit;
					default_c1fg_visitor_epark.BeforeMouseDown += obj_c1fg_visitor_epark_BeforeMouseDown;
					default_c1fg_visitor_epark.BeforeDoubleClick += obj_c1fg_visitor_epark_BeforeDoubleClick;
					default_c1fg_visitor_epark.Paint += obj_c1fg_visitor_epark_Paint;
					default_c1fg_visitor_epark.OwnerDrawCell += obj_c1fg_visitor_epark_OwnerDrawCell;
					default_c1fg_visitor_epark.KeyDown += obj_c1fg_visitor_epark_KeyDown;
					default_c1fg_visitor_epark.BeforeSelChange += obj_c1fg_visitor_epark_BeforeSelChange;
					default_c1fg_visitor_epark.SelChange += obj_c1fg_visitor_epark_SelChange;
				}
			}
		}
		internal virtual C1.Win.C1Sizer.C1SizerLight C1SizerLight1
		{
			get
			{
				return default_C1SizerLight1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				default_C1SizerLight1 = value;
			}
		}
	}
}
