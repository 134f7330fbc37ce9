/*
 * Builds a borderless home menu whose buttons, search boxes and info panels hand control back to
 * the parent start form. On load it shows the assembly version and fills in the license details
 * and the last chart number, and each activation refreshes the chart number again. Menu handlers
 * store a mode, and for chart search also the chart number, on MDIParentStart before calling
 * RaiseFormHiding, so the parent reads that shared state to decide what to show next. Several
 * DEBUG group boxes and GroupBox1 are created hidden.
 */
namespace EvviZo
{
    using C1.Win.C1Sizer;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.ComponentModel;
    using System.Diagnostics;
    using System.Drawing;
    using System.IO;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;

    public partial class FormHome : Form
    {
        /// <summary>
        /// Each container suspends layout while its children are added and resumes only after every
        /// control is placed, so positions are applied once. pbx_img_user sits on the same spot as
        /// pbx_img_default but starts hidden.
        /// </summary>
        [DebuggerStepThrough]
        private void InitializeComponent()
        {
            this.components = new Container();
            this.pnl_logo = new Panel();
            this.pbx_img_default = new PictureBox();
            this.pbx_img_user = new PictureBox();
            this.lbl_clinic_name = new Label();
            this.lbl_news = new Label();
            this.pbx_tcard = new PictureBox();
            this.pnl_menu_visitor = new PanelEx();
            this.btn_visitor = new Button();
            this.btn_hosp = new Button();
            this.btn_reserve = new Button();
            this.pnl_menu_cust = new PanelEx();
            this.btn_cust = new Button();
            this.pnl_cust_new = new Panel();
            this.btn_cust_new = new Button();
            this.lbl_search_keyword_cap = new Label();
            this.tbx_search_keyword = new TextBox();
            this.btn_search = new Button();
            this.lbl_search_no_cap = new Label();
            this.tbx_search_no = new TextBox();
            this.Label9 = new Label();
            this.lbl_karte_no_last = new Label();
            this.pnl_menu_etc = new PanelEx();
            this.btn_spec = new Button();
            this.btn_sales = new Button();
            this.btn_dm = new Button();
            this.btn_ins_rezept = new Button();
            this.btn_call_history = new Button();
            this.pnl_yoyaku_today = new PanelEx();
            this.Label13 = new Label();
            this.lbl_yoyaku_num = new Label();
            this.lbl_schedule = new Label();
            this.Panel1 = new Panel();
            this.lbl_sysinfo_product = new Label();
            this.lbl_product_select = new Label();
            this.lbl_srv_or_cli = new Label();
            this.Label11 = new Label();
            this.lbl_ver_client = new Label();
            this.Label14 = new Label();
            this.lbl_terminate_date = new Label();
            this.lbl_trial_practice = new Label();
            this.lbl_product_from_code = new Label();
            this.btn_syslic = new Button();
            this.pnl_support = new PanelEx();
            this.btn_initial = new Button();
            this.btn_srv_pc_setting = new Button();
            this.btn_network = new Button();
            this.btn_utility = new Button();
            this.btn_manual = new Button();
            this.btn_remote = new Button();
            this.btn_B6order = new Button();
            this.lbl_url_support = new Label();
            this.lbl_mail = new Label();
            this.gbx_change_appsize = new GroupBox();
            this.btn_change_appsize = new Button();
            this.Label8 = new Label();
            this.btn_close = new Button();
            this.Label10 = new Panel();
            this.GroupBox1 = new GroupBox();
            this.PictureBox3 = new PictureBox();
            this.Label12 = new Label();
            this.btn_dummy = new Button();
            this.gbx_DEBUG_pcinfo = new GroupBox();
            this.Label2 = new Label();
            this.lbl_Debug_ip_addr = new Label();
            this.Label3 = new Label();
            this.lbl_Debug_pcnickname = new Label();
            this.tbx_Debug_pcnickname = new TextBox();
            this.btn_Debug_set_nickname = new Button();
            this.btn_DEBUG_usb_rename = new Button();
            this.TextBox1 = new TextBox();
            this.gbx_Debug_undo = new GroupBox();
            this.rbtn_Debug_undo_cust = new RadioButton();
            this.rbtn_Debug_undo_pet = new RadioButton();
            this.tbx_Debug_undo_id = new TextBox();
            this.btn_Debug_undo = new Button();
            this.Label5 = new Label();
            this.Label6 = new Label();
            this.Label7 = new Label();
            this.gbx_DEBUG_petcone = new GroupBox();
            this.Label1 = new Label();
            this.tbx_DEBUG_petcone_ymd = new TextBox();
            this.tbx_DEBUG_petcone_hhmm = new TextBox();
            this.btn_DEBUG_petcone = new Button();
            this.C1SizerLight1 = new C1SizerLight(this.components);
            this.tip_alert = new ToolTip(this.components);
            this.timer_alert = new Timer(this.components);
            this.pnl_logo.SuspendLayout();
            this.pnl_menu_visitor.SuspendLayout();
            this.pnl_menu_cust.SuspendLayout();
            this.pnl_cust_new.SuspendLayout();
            this.pnl_menu_etc.SuspendLayout();
            this.pnl_yoyaku_today.SuspendLayout();
            this.Panel1.SuspendLayout();
            this.pnl_support.SuspendLayout();
            this.gbx_change_appsize.SuspendLayout();
            this.Label10.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.gbx_DEBUG_pcinfo.SuspendLayout();
            this.gbx_Debug_undo.SuspendLayout();
            this.gbx_DEBUG_petcone.SuspendLayout();
            this.SuspendLayout();
            //
            // pnl_logo
            //
            this.pnl_logo.Controls.Add(this.pbx_img_default);
            this.pnl_logo.Controls.Add(this.pbx_img_user);
            this.pnl_logo.Controls.Add(this.lbl_clinic_name);
            this.pnl_logo.Location = new Point(10, 10);
            this.pnl_logo.Name = "pnl_logo";
            this.pnl_logo.Size = new Size(300, 90);
            this.pnl_logo.TabIndex = 0;
            //
            // pbx_img_default
            //
            this.pbx_img_default.Location = new Point(0, 0);
            this.pbx_img_default.Name = "pbx_img_default";
            this.pbx_img_default.Size = new Size(90, 90);
            this.pbx_img_default.TabIndex = 0;
            this.pbx_img_default.SizeMode = PictureBoxSizeMode.Zoom;
            //
            // pbx_img_user
            //
            this.pbx_img_user.Location = new Point(0, 0);
            this.pbx_img_user.Name = "pbx_img_user";
            this.pbx_img_user.Size = new Size(90, 90);
            this.pbx_img_user.TabIndex = 1;
            this.pbx_img_user.SizeMode = PictureBoxSizeMode.Zoom;
            this.pbx_img_user.Visible = false;
            //
            // lbl_clinic_name
            //
            this.lbl_clinic_name.Location = new Point(96, 30);
            this.lbl_clinic_name.Name = "lbl_clinic_name";
            this.lbl_clinic_name.Size = new Size(200, 30);
            this.lbl_clinic_name.TabIndex = 2;
            //
            // lbl_news
            //
            this.lbl_news.Location = new Point(320, 10);
            this.lbl_news.Name = "lbl_news";
            this.lbl_news.Size = new Size(600, 24);
            this.lbl_news.TabIndex = 1;
            this.lbl_news.Cursor = Cursors.Hand;
            //
            // pbx_tcard
            //
            this.pbx_tcard.Location = new Point(930, 10);
            this.pbx_tcard.Name = "pbx_tcard";
            this.pbx_tcard.Size = new Size(60, 40);
            this.pbx_tcard.TabIndex = 2;
            this.pbx_tcard.SizeMode = PictureBoxSizeMode.Zoom;
            //
            // pnl_menu_visitor
            //
            this.pnl_menu_visitor.Controls.Add(this.btn_visitor);
            this.pnl_menu_visitor.Controls.Add(this.btn_hosp);
            this.pnl_menu_visitor.Controls.Add(this.btn_reserve);
            this.pnl_menu_visitor.Location = new Point(10, 110);
            this.pnl_menu_visitor.Name = "pnl_menu_visitor";
            this.pnl_menu_visitor.Size = new Size(300, 330);
            this.pnl_menu_visitor.TabIndex = 3;
            //
            // btn_visitor
            //
            this.btn_visitor.Location = new Point(10, 10);
            this.btn_visitor.Name = "btn_visitor";
            this.btn_visitor.Size = new Size(280, 100);
            this.btn_visitor.TabIndex = 0;
            this.btn_visitor.Text = "受付";
            this.btn_visitor.UseVisualStyleBackColor = true;
            //
            // btn_hosp
            //
            this.btn_hosp.Location = new Point(10, 120);
            this.btn_hosp.Name = "btn_hosp";
            this.btn_hosp.Size = new Size(280, 100);
            this.btn_hosp.TabIndex = 1;
            this.btn_hosp.Text = "入院";
            this.btn_hosp.UseVisualStyleBackColor = true;
            //
            // btn_reserve
            //
            this.btn_reserve.Location = new Point(10, 230);
            this.btn_reserve.Name = "btn_reserve";
            this.btn_reserve.Size = new Size(280, 90);
            this.btn_reserve.TabIndex = 2;
            this.btn_reserve.Text = "予約";
            this.btn_reserve.UseVisualStyleBackColor = true;
            //
            // pnl_menu_cust
            //
            this.pnl_menu_cust.Controls.Add(this.btn_cust);
            this.pnl_menu_cust.Controls.Add(this.pnl_cust_new);
            this.pnl_menu_cust.Controls.Add(this.lbl_search_keyword_cap);
            this.pnl_menu_cust.Controls.Add(this.tbx_search_keyword);
            this.pnl_menu_cust.Controls.Add(this.btn_search);
            this.pnl_menu_cust.Controls.Add(this.lbl_search_no_cap);
            this.pnl_menu_cust.Controls.Add(this.tbx_search_no);
            this.pnl_menu_cust.Controls.Add(this.Label9);
            this.pnl_menu_cust.Controls.Add(this.lbl_karte_no_last);
            this.pnl_menu_cust.Location = new Point(320, 110);
            this.pnl_menu_cust.Name = "pnl_menu_cust";
            this.pnl_menu_cust.Size = new Size(300, 330);
            this.pnl_menu_cust.TabIndex = 4;
            //
            // btn_cust
            //
            this.btn_cust.Location = new Point(10, 10);
            this.btn_cust.Name = "btn_cust";
            this.btn_cust.Size = new Size(280, 80);
            this.btn_cust.TabIndex = 0;
            this.btn_cust.Text = "顧客管理";
            this.btn_cust.UseVisualStyleBackColor = true;
            //
            // pnl_cust_new
            //
            this.pnl_cust_new.Controls.Add(this.btn_cust_new);
            this.pnl_cust_new.Location = new Point(10, 96);
            this.pnl_cust_new.Name = "pnl_cust_new";
            this.pnl_cust_new.Size = new Size(280, 70);
            this.pnl_cust_new.TabIndex = 1;
            //
            // btn_cust_new
            //
            this.btn_cust_new.Location = new Point(0, 0);
            this.btn_cust_new.Name = "btn_cust_new";
            this.btn_cust_new.Size = new Size(280, 70);
            this.btn_cust_new.TabIndex = 0;
            this.btn_cust_new.Text = "新規登録";
            this.btn_cust_new.UseVisualStyleBackColor = true;
            //
            // lbl_search_keyword_cap
            //
            this.lbl_search_keyword_cap.Location = new Point(10, 176);
            this.lbl_search_keyword_cap.Name = "lbl_search_keyword_cap";
            this.lbl_search_keyword_cap.Size = new Size(90, 20);
            this.lbl_search_keyword_cap.TabIndex = 2;
            this.lbl_search_keyword_cap.Text = "キーワード";
            //
            // tbx_search_keyword
            //
            this.tbx_search_keyword.Location = new Point(100, 174);
            this.tbx_search_keyword.Name = "tbx_search_keyword";
            this.tbx_search_keyword.Size = new Size(140, 19);
            this.tbx_search_keyword.TabIndex = 3;
            //
            // btn_search
            //
            this.btn_search.Location = new Point(246, 172);
            this.btn_search.Name = "btn_search";
            this.btn_search.Size = new Size(44, 56);
            this.btn_search.TabIndex = 4;
            this.btn_search.Text = "検索";
            this.btn_search.UseVisualStyleBackColor = true;
            //
            // lbl_search_no_cap
            //
            this.lbl_search_no_cap.Location = new Point(10, 206);
            this.lbl_search_no_cap.Name = "lbl_search_no_cap";
            this.lbl_search_no_cap.Size = new Size(90, 20);
            this.lbl_search_no_cap.TabIndex = 5;
            this.lbl_search_no_cap.Text = "カルテNo";
            //
            // tbx_search_no
            //
            this.tbx_search_no.Location = new Point(100, 204);
            this.tbx_search_no.Name = "tbx_search_no";
            this.tbx_search_no.Size = new Size(140, 19);
            this.tbx_search_no.TabIndex = 6;
            //
            // Label9
            //
            this.Label9.Location = new Point(10, 240);
            this.Label9.Name = "Label9";
            this.Label9.Size = new Size(90, 20);
            this.Label9.TabIndex = 7;
            this.Label9.Text = "前回カルテNo";
            //
            // lbl_karte_no_last
            //
            this.lbl_karte_no_last.Location = new Point(100, 240);
            this.lbl_karte_no_last.Name = "lbl_karte_no_last";
            this.lbl_karte_no_last.Size = new Size(140, 20);
            this.lbl_karte_no_last.TabIndex = 8;
            //
            // pnl_menu_etc
            //
            this.pnl_menu_etc.Controls.Add(this.btn_spec);
            this.pnl_menu_etc.Controls.Add(this.btn_sales);
            this.pnl_menu_etc.Controls.Add(this.btn_dm);
            this.pnl_menu_etc.Controls.Add(this.btn_ins_rezept);
            this.pnl_menu_etc.Controls.Add(this.btn_call_history);
            this.pnl_menu_etc.Location = new Point(630, 110);
            this.pnl_menu_etc.Name = "pnl_menu_etc";
            this.pnl_menu_etc.Size = new Size(300, 330);
            this.pnl_menu_etc.TabIndex = 5;
            //
            // btn_spec
            //
            this.btn_spec.Location = new Point(10, 10);
            this.btn_spec.Name = "btn_spec";
            this.btn_spec.Size = new Size(280, 56);
            this.btn_spec.TabIndex = 0;
            this.btn_spec.Text = "会計";
            this.btn_spec.UseVisualStyleBackColor = true;
            //
            // btn_sales
            //
            this.btn_sales.Location = new Point(10, 72);
            this.btn_sales.Name = "btn_sales";
            this.btn_sales.Size = new Size(280, 56);
            this.btn_sales.TabIndex = 1;
            this.btn_sales.Text = "売上・分析";
            this.btn_sales.UseVisualStyleBackColor = true;
            //
            // btn_dm
            //
            this.btn_dm.Location = new Point(10, 134);
            this.btn_dm.Name = "btn_dm";
            this.btn_dm.Size = new Size(280, 56);
            this.btn_dm.TabIndex = 2;
            this.btn_dm.Text = "DM";
            this.btn_dm.UseVisualStyleBackColor = true;
            //
            // btn_ins_rezept
            //
            this.btn_ins_rezept.Location = new Point(10, 196);
            this.btn_ins_rezept.Name = "btn_ins_rezept";
            this.btn_ins_rezept.Size = new Size(280, 56);
            this.btn_ins_rezept.TabIndex = 3;
            this.btn_ins_rezept.Text = "保険請求";
            this.btn_ins_rezept.UseVisualStyleBackColor = true;
            //
            // btn_call_history
            //
            this.btn_call_history.Location = new Point(10, 258);
            this.btn_call_history.Name = "btn_call_history";
            this.btn_call_history.Size = new Size(280, 56);
            this.btn_call_history.TabIndex = 4;
            this.btn_call_history.Text = "着信履歴";
            this.btn_call_history.UseVisualStyleBackColor = true;
            //
            // pnl_yoyaku_today
            //
            this.pnl_yoyaku_today.Controls.Add(this.Label13);
            this.pnl_yoyaku_today.Controls.Add(this.lbl_yoyaku_num);
            this.pnl_yoyaku_today.Controls.Add(this.lbl_schedule);
            this.pnl_yoyaku_today.Location = new Point(940, 110);
            this.pnl_yoyaku_today.Name = "pnl_yoyaku_today";
            this.pnl_yoyaku_today.Size = new Size(300, 120);
            this.pnl_yoyaku_today.TabIndex = 6;
            //
            // Label13
            //
            this.Label13.Location = new Point(10, 10);
            this.Label13.Name = "Label13";
            this.Label13.Size = new Size(280, 20);
            this.Label13.TabIndex = 0;
            this.Label13.Text = "本日の予約";
            //
            // lbl_yoyaku_num
            //
            this.lbl_yoyaku_num.Location = new Point(10, 36);
            this.lbl_yoyaku_num.Name = "lbl_yoyaku_num";
            this.lbl_yoyaku_num.Size = new Size(280, 24);
            this.lbl_yoyaku_num.TabIndex = 1;
            //
            // lbl_schedule
            //
            this.lbl_schedule.Location = new Point(10, 66);
            this.lbl_schedule.Name = "lbl_schedule";
            this.lbl_schedule.Size = new Size(280, 44);
            this.lbl_schedule.TabIndex = 2;
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.lbl_sysinfo_product);
            this.Panel1.Controls.Add(this.lbl_product_select);
            this.Panel1.Controls.Add(this.lbl_srv_or_cli);
            this.Panel1.Controls.Add(this.Label11);
            this.Panel1.Controls.Add(this.lbl_ver_client);
            this.Panel1.Controls.Add(this.Label14);
            this.Panel1.Controls.Add(this.lbl_terminate_date);
            this.Panel1.Controls.Add(this.lbl_trial_practice);
            this.Panel1.Controls.Add(this.lbl_product_from_code);
            this.Panel1.Controls.Add(this.btn_syslic);
            this.Panel1.Location = new Point(940, 240);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new Size(300, 200);
            this.Panel1.TabIndex = 7;
            //
            // lbl_sysinfo_product
            //
            this.lbl_sysinfo_product.Location = new Point(10, 10);
            this.lbl_sysinfo_product.Name = "lbl_sysinfo_product";
            this.lbl_sysinfo_product.Size = new Size(280, 20);
            this.lbl_sysinfo_product.TabIndex = 0;
            //
            // lbl_product_select
            //
            this.lbl_product_select.Location = new Point(10, 32);
            this.lbl_product_select.Name = "lbl_product_select";
            this.lbl_product_select.Size = new Size(280, 20);
            this.lbl_product_select.TabIndex = 1;
            //
            // lbl_srv_or_cli
            //
            this.lbl_srv_or_cli.Location = new Point(10, 54);
            this.lbl_srv_or_cli.Name = "lbl_srv_or_cli";
            this.lbl_srv_or_cli.Size = new Size(280, 20);
            this.lbl_srv_or_cli.TabIndex = 2;
            //
            // Label11
            //
            this.Label11.Location = new Point(10, 76);
            this.Label11.Name = "Label11";
            this.Label11.Size = new Size(100, 20);
            this.Label11.TabIndex = 3;
            this.Label11.Text = "バージョン";
            //
            // lbl_ver_client
            //
            this.lbl_ver_client.Location = new Point(110, 76);
            this.lbl_ver_client.Name = "lbl_ver_client";
            this.lbl_ver_client.Size = new Size(180, 20);
            this.lbl_ver_client.TabIndex = 4;
            //
            // Label14
            //
            this.Label14.Location = new Point(10, 98);
            this.Label14.Name = "Label14";
            this.Label14.Size = new Size(100, 20);
            this.Label14.TabIndex = 5;
            this.Label14.Text = "有効期限";
            //
            // lbl_terminate_date
            //
            this.lbl_terminate_date.Location = new Point(110, 98);
            this.lbl_terminate_date.Name = "lbl_terminate_date";
            this.lbl_terminate_date.Size = new Size(180, 20);
            this.lbl_terminate_date.TabIndex = 6;
            //
            // lbl_trial_practice
            //
            this.lbl_trial_practice.Location = new Point(10, 120);
            this.lbl_trial_practice.Name = "lbl_trial_practice";
            this.lbl_trial_practice.Size = new Size(280, 20);
            this.lbl_trial_practice.TabIndex = 7;
            //
            // lbl_product_from_code
            //
            this.lbl_product_from_code.Location = new Point(10, 142);
            this.lbl_product_from_code.Name = "lbl_product_from_code";
            this.lbl_product_from_code.Size = new Size(280, 20);
            this.lbl_product_from_code.TabIndex = 8;
            //
            // btn_syslic
            //
            this.btn_syslic.Location = new Point(10, 166);
            this.btn_syslic.Name = "btn_syslic";
            this.btn_syslic.Size = new Size(280, 28);
            this.btn_syslic.TabIndex = 9;
            this.btn_syslic.Text = "システムライセンス";
            this.btn_syslic.UseVisualStyleBackColor = true;
            //
            // pnl_support
            //
            this.pnl_support.Controls.Add(this.btn_initial);
            this.pnl_support.Controls.Add(this.btn_srv_pc_setting);
            this.pnl_support.Controls.Add(this.btn_network);
            this.pnl_support.Controls.Add(this.btn_utility);
            this.pnl_support.Controls.Add(this.btn_manual);
            this.pnl_support.Controls.Add(this.btn_remote);
            this.pnl_support.Controls.Add(this.btn_B6order);
            this.pnl_support.Controls.Add(this.lbl_url_support);
            this.pnl_support.Controls.Add(this.lbl_mail);
            this.pnl_support.Location = new Point(10, 450);
            this.pnl_support.Name = "pnl_support";
            this.pnl_support.Size = new Size(920, 110);
            this.pnl_support.TabIndex = 8;
            //
            // btn_initial
            //
            this.btn_initial.Location = new Point(10, 10);
            this.btn_initial.Name = "btn_initial";
            this.btn_initial.Size = new Size(140, 56);
            this.btn_initial.TabIndex = 0;
            this.btn_initial.Text = "初期設定";
            this.btn_initial.UseVisualStyleBackColor = true;
            //
            // btn_srv_pc_setting
            //
            this.btn_srv_pc_setting.Location = new Point(160, 10);
            this.btn_srv_pc_setting.Name = "btn_srv_pc_setting";
            this.btn_srv_pc_setting.Size = new Size(140, 56);
            this.btn_srv_pc_setting.TabIndex = 1;
            this.btn_srv_pc_setting.Text = "サーバーPC設定";
            this.btn_srv_pc_setting.UseVisualStyleBackColor = true;
            //
            // btn_network
            //
            this.btn_network.Location = new Point(310, 10);
            this.btn_network.Name = "btn_network";
            this.btn_network.Size = new Size(140, 56);
            this.btn_network.TabIndex = 2;
            this.btn_network.Text = "ネットワーク";
            this.btn_network.UseVisualStyleBackColor = true;
            //
            // btn_utility
            //
            this.btn_utility.Location = new Point(460, 10);
            this.btn_utility.Name = "btn_utility";
            this.btn_utility.Size = new Size(140, 56);
            this.btn_utility.TabIndex = 3;
            this.btn_utility.Text = "ユーティリティ";
            this.btn_utility.UseVisualStyleBackColor = true;
            //
            // btn_manual
            //
            this.btn_manual.Location = new Point(610, 10);
            this.btn_manual.Name = "btn_manual";
            this.btn_manual.Size = new Size(140, 56);
            this.btn_manual.TabIndex = 4;
            this.btn_manual.Text = "マニュアル";
            this.btn_manual.UseVisualStyleBackColor = true;
            //
            // btn_remote
            //
            this.btn_remote.Location = new Point(760, 10);
            this.btn_remote.Name = "btn_remote";
            this.btn_remote.Size = new Size(150, 56);
            this.btn_remote.TabIndex = 5;
            this.btn_remote.Text = "リモートサポート";
            this.btn_remote.UseVisualStyleBackColor = true;
            //
            // btn_B6order
            //
            this.btn_B6order.Location = new Point(10, 72);
            this.btn_B6order.Name = "btn_B6order";
            this.btn_B6order.Size = new Size(140, 30);
            this.btn_B6order.TabIndex = 6;
            this.btn_B6order.Text = "B6用紙注文";
            this.btn_B6order.UseVisualStyleBackColor = true;
            //
            // lbl_url_support
            //
            this.lbl_url_support.Location = new Point(160, 78);
            this.lbl_url_support.Name = "lbl_url_support";
            this.lbl_url_support.Size = new Size(300, 20);
            this.lbl_url_support.TabIndex = 7;
            this.lbl_url_support.Text = "サポートサイト";
            this.lbl_url_support.Cursor = Cursors.Hand;
            //
            // lbl_mail
            //
            this.lbl_mail.Location = new Point(470, 78);
            this.lbl_mail.Name = "lbl_mail";
            this.lbl_mail.Size = new Size(300, 20);
            this.lbl_mail.TabIndex = 8;
            this.lbl_mail.Cursor = Cursors.Hand;
            //
            // gbx_change_appsize
            //
            this.gbx_change_appsize.Controls.Add(this.btn_change_appsize);
            this.gbx_change_appsize.Controls.Add(this.Label8);
            this.gbx_change_appsize.Location = new Point(940, 450);
            this.gbx_change_appsize.Name = "gbx_change_appsize";
            this.gbx_change_appsize.Size = new Size(150, 110);
            this.gbx_change_appsize.TabIndex = 9;
            this.gbx_change_appsize.Text = "画面サイズ";
            //
            // btn_change_appsize
            //
            this.btn_change_appsize.Location = new Point(10, 20);
            this.btn_change_appsize.Name = "btn_change_appsize";
            this.btn_change_appsize.Size = new Size(130, 40);
            this.btn_change_appsize.TabIndex = 0;
            this.btn_change_appsize.Text = "変更";
            this.btn_change_appsize.UseVisualStyleBackColor = true;
            //
            // Label8
            //
            this.Label8.Location = new Point(10, 66);
            this.Label8.Name = "Label8";
            this.Label8.Size = new Size(130, 20);
            this.Label8.TabIndex = 1;
            //
            // btn_close
            //
            this.btn_close.Location = new Point(1100, 450);
            this.btn_close.Name = "btn_close";
            this.btn_close.Size = new Size(140, 110);
            this.btn_close.TabIndex = 10;
            this.btn_close.Text = "終了";
            this.btn_close.UseVisualStyleBackColor = true;
            //
            // Label10
            //
            this.Label10.Location = new Point(10, 570);
            this.Label10.Name = "Label10";
            this.Label10.Size = new Size(1230, 2);
            this.Label10.TabIndex = 11;
            //
            // GroupBox1
            //
            this.GroupBox1.Controls.Add(this.PictureBox3);
            this.GroupBox1.Controls.Add(this.Label12);
            this.GroupBox1.Location = new Point(10, 580);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new Size(400, 90);
            this.GroupBox1.TabIndex = 12;
            this.GroupBox1.Visible = false;
            //
            // PictureBox3
            //
            this.PictureBox3.Location = new Point(10, 20);
            this.PictureBox3.Name = "PictureBox3";
            this.PictureBox3.Size = new Size(60, 60);
            this.PictureBox3.TabIndex = 0;
            this.PictureBox3.SizeMode = PictureBoxSizeMode.Zoom;
            //
            // Label12
            //
            this.Label12.Location = new Point(80, 20);
            this.Label12.Name = "Label12";
            this.Label12.Size = new Size(300, 20);
            this.Label12.TabIndex = 1;
            //
            // btn_dummy
            //
            this.btn_dummy.Location = new Point(0, 0);
            this.btn_dummy.Name = "btn_dummy";
            this.btn_dummy.Size = new Size(1, 1);
            this.btn_dummy.TabIndex = 13;
            this.btn_dummy.TabStop = false;
            //
            // gbx_DEBUG_pcinfo
            //
            this.gbx_DEBUG_pcinfo.Controls.Add(this.Label2);
            this.gbx_DEBUG_pcinfo.Controls.Add(this.lbl_Debug_ip_addr);
            this.gbx_DEBUG_pcinfo.Controls.Add(this.Label3);
            this.gbx_DEBUG_pcinfo.Controls.Add(this.lbl_Debug_pcnickname);
            this.gbx_DEBUG_pcinfo.Controls.Add(this.tbx_Debug_pcnickname);
            this.gbx_DEBUG_pcinfo.Controls.Add(this.btn_Debug_set_nickname);
            this.gbx_DEBUG_pcinfo.Controls.Add(this.btn_DEBUG_usb_rename);
            this.gbx_DEBUG_pcinfo.Controls.Add(this.TextBox1);
            this.gbx_DEBUG_pcinfo.Location = new Point(420, 580);
            this.gbx_DEBUG_pcinfo.Name = "gbx_DEBUG_pcinfo";
            this.gbx_DEBUG_pcinfo.Size = new Size(300, 90);
            this.gbx_DEBUG_pcinfo.TabIndex = 14;
            this.gbx_DEBUG_pcinfo.Text = "DEBUG";
            this.gbx_DEBUG_pcinfo.Visible = false;
            //
            // Label2
            //
            this.Label2.Location = new Point(6, 18);
            this.Label2.Name = "Label2";
            this.Label2.Size = new Size(80, 18);
            this.Label2.TabIndex = 0;
            this.Label2.Text = "IP";
            //
            // lbl_Debug_ip_addr
            //
            this.lbl_Debug_ip_addr.Location = new Point(90, 18);
            this.lbl_Debug_ip_addr.Name = "lbl_Debug_ip_addr";
            this.lbl_Debug_ip_addr.Size = new Size(200, 18);
            this.lbl_Debug_ip_addr.TabIndex = 1;
            //
            // Label3
            //
            this.Label3.Location = new Point(6, 40);
            this.Label3.Name = "Label3";
            this.Label3.Size = new Size(80, 18);
            this.Label3.TabIndex = 2;
            this.Label3.Text = "ニックネーム";
            //
            // lbl_Debug_pcnickname
            //
            this.lbl_Debug_pcnickname.Location = new Point(90, 40);
            this.lbl_Debug_pcnickname.Name = "lbl_Debug_pcnickname";
            this.lbl_Debug_pcnickname.Size = new Size(200, 18);
            this.lbl_Debug_pcnickname.TabIndex = 3;
            //
            // tbx_Debug_pcnickname
            //
            this.tbx_Debug_pcnickname.Location = new Point(6, 62);
            this.tbx_Debug_pcnickname.Name = "tbx_Debug_pcnickname";
            this.tbx_Debug_pcnickname.Size = new Size(120, 19);
            this.tbx_Debug_pcnickname.TabIndex = 4;
            //
            // btn_Debug_set_nickname
            //
            this.btn_Debug_set_nickname.Location = new Point(130, 60);
            this.btn_Debug_set_nickname.Name = "btn_Debug_set_nickname";
            this.btn_Debug_set_nickname.Size = new Size(70, 24);
            this.btn_Debug_set_nickname.TabIndex = 5;
            this.btn_Debug_set_nickname.Text = "設定";
            this.btn_Debug_set_nickname.UseVisualStyleBackColor = true;
            //
            // btn_DEBUG_usb_rename
            //
            this.btn_DEBUG_usb_rename.Location = new Point(206, 60);
            this.btn_DEBUG_usb_rename.Name = "btn_DEBUG_usb_rename";
            this.btn_DEBUG_usb_rename.Size = new Size(70, 24);
            this.btn_DEBUG_usb_rename.TabIndex = 6;
            this.btn_DEBUG_usb_rename.Text = "USB";
            this.btn_DEBUG_usb_rename.UseVisualStyleBackColor = true;
            //
            // TextBox1
            //
            this.TextBox1.Location = new Point(6, 84);
            this.TextBox1.Name = "TextBox1";
            this.TextBox1.Size = new Size(270, 19);
            this.TextBox1.TabIndex = 7;
            this.TextBox1.Visible = false;
            //
            // gbx_Debug_undo
            //
            this.gbx_Debug_undo.Controls.Add(this.rbtn_Debug_undo_cust);
            this.gbx_Debug_undo.Controls.Add(this.rbtn_Debug_undo_pet);
            this.gbx_Debug_undo.Controls.Add(this.tbx_Debug_undo_id);
            this.gbx_Debug_undo.Controls.Add(this.btn_Debug_undo);
            this.gbx_Debug_undo.Controls.Add(this.Label5);
            this.gbx_Debug_undo.Controls.Add(this.Label6);
            this.gbx_Debug_undo.Controls.Add(this.Label7);
            this.gbx_Debug_undo.Location = new Point(730, 580);
            this.gbx_Debug_undo.Name = "gbx_Debug_undo";
            this.gbx_Debug_undo.Size = new Size(250, 90);
            this.gbx_Debug_undo.TabIndex = 15;
            this.gbx_Debug_undo.Text = "DEBUG";
            this.gbx_Debug_undo.Visible = false;
            //
            // rbtn_Debug_undo_cust
            //
            this.rbtn_Debug_undo_cust.Location = new Point(6, 18);
            this.rbtn_Debug_undo_cust.Name = "rbtn_Debug_undo_cust";
            this.rbtn_Debug_undo_cust.Size = new Size(100, 18);
            this.rbtn_Debug_undo_cust.TabIndex = 0;
            this.rbtn_Debug_undo_cust.Text = "顧客";
            //
            // rbtn_Debug_undo_pet
            //
            this.rbtn_Debug_undo_pet.Location = new Point(110, 18);
            this.rbtn_Debug_undo_pet.Name = "rbtn_Debug_undo_pet";
            this.rbtn_Debug_undo_pet.Size = new Size(100, 18);
            this.rbtn_Debug_undo_pet.TabIndex = 1;
            this.rbtn_Debug_undo_pet.Text = "ペット";
            //
            // tbx_Debug_undo_id
            //
            this.tbx_Debug_undo_id.Location = new Point(6, 42);
            this.tbx_Debug_undo_id.Name = "tbx_Debug_undo_id";
            this.tbx_Debug_undo_id.Size = new Size(120, 19);
            this.tbx_Debug_undo_id.TabIndex = 2;
            //
            // btn_Debug_undo
            //
            this.btn_Debug_undo.Location = new Point(130, 40);
            this.btn_Debug_undo.Name = "btn_Debug_undo";
            this.btn_Debug_undo.Size = new Size(80, 24);
            this.btn_Debug_undo.TabIndex = 3;
            this.btn_Debug_undo.Text = "元に戻す";
            this.btn_Debug_undo.UseVisualStyleBackColor = true;
            //
            // Label5
            //
            this.Label5.Location = new Point(6, 66);
            this.Label5.Name = "Label5";
            this.Label5.Size = new Size(60, 18);
            this.Label5.TabIndex = 4;
            //
            // Label6
            //
            this.Label6.Location = new Point(70, 66);
            this.Label6.Name = "Label6";
            this.Label6.Size = new Size(60, 18);
            this.Label6.TabIndex = 5;
            //
            // Label7
            //
            this.Label7.Location = new Point(134, 66);
            this.Label7.Name = "Label7";
            this.Label7.Size = new Size(60, 18);
            this.Label7.TabIndex = 6;
            //
            // gbx_DEBUG_petcone
            //
            this.gbx_DEBUG_petcone.Controls.Add(this.Label1);
            this.gbx_DEBUG_petcone.Controls.Add(this.tbx_DEBUG_petcone_ymd);
            this.gbx_DEBUG_petcone.Controls.Add(this.tbx_DEBUG_petcone_hhmm);
            this.gbx_DEBUG_petcone.Controls.Add(this.btn_DEBUG_petcone);
            this.gbx_DEBUG_petcone.Location = new Point(990, 580);
            this.gbx_DEBUG_petcone.Name = "gbx_DEBUG_petcone";
            this.gbx_DEBUG_petcone.Size = new Size(250, 90);
            this.gbx_DEBUG_petcone.TabIndex = 16;
            this.gbx_DEBUG_petcone.Text = "DEBUG";
            this.gbx_DEBUG_petcone.Visible = false;
            //
            // Label1
            //
            this.Label1.Location = new Point(6, 18);
            this.Label1.Name = "Label1";
            this.Label1.Size = new Size(100, 18);
            this.Label1.TabIndex = 0;
            this.Label1.Text = "";
            //
            // tbx_DEBUG_petcone_ymd
            //
            this.tbx_DEBUG_petcone_ymd.Location = new Point(6, 40);
            this.tbx_DEBUG_petcone_ymd.Name = "tbx_DEBUG_petcone_ymd";
            this.tbx_DEBUG_petcone_ymd.Size = new Size(100, 19);
            this.tbx_DEBUG_petcone_ymd.TabIndex = 1;
            //
            // tbx_DEBUG_petcone_hhmm
            //
            this.tbx_DEBUG_petcone_hhmm.Location = new Point(110, 40);
            this.tbx_DEBUG_petcone_hhmm.Name = "tbx_DEBUG_petcone_hhmm";
            this.tbx_DEBUG_petcone_hhmm.Size = new Size(60, 19);
            this.tbx_DEBUG_petcone_hhmm.TabIndex = 2;
            //
            // btn_DEBUG_petcone
            //
            this.btn_DEBUG_petcone.Location = new Point(176, 38);
            this.btn_DEBUG_petcone.Name = "btn_DEBUG_petcone";
            this.btn_DEBUG_petcone.Size = new Size(66, 24);
            this.btn_DEBUG_petcone.TabIndex = 3;
            this.btn_DEBUG_petcone.Text = "送信";
            this.btn_DEBUG_petcone.UseVisualStyleBackColor = true;
            //
            // timer_alert
            //
            this.timer_alert.Interval = 1000;
            //
            // FormHome
            //
            this.AutoScaleDimensions = new SizeF(6F, 12F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.ClientSize = new Size(1250, 680);
            this.Controls.Add(this.gbx_DEBUG_petcone);
            this.Controls.Add(this.gbx_Debug_undo);
            this.Controls.Add(this.gbx_DEBUG_pcinfo);
            this.Controls.Add(this.btn_dummy);
            this.Controls.Add(this.GroupBox1);
            this.Controls.Add(this.Label10);
            this.Controls.Add(this.btn_close);
            this.Controls.Add(this.gbx_change_appsize);
            this.Controls.Add(this.pnl_support);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.pnl_yoyaku_today);
            this.Controls.Add(this.pnl_menu_etc);
            this.Controls.Add(this.pnl_menu_cust);
            this.Controls.Add(this.pnl_menu_visitor);
            this.Controls.Add(this.pbx_tcard);
            this.Controls.Add(this.lbl_news);
            this.Controls.Add(this.pnl_logo);
            this.ControlBox = false;
            this.FormBorderStyle = FormBorderStyle.None;
            this.KeyPreview = true;
            this.Name = "FormHome";
            this.ShowIcon = false;
            this.ShowInTaskbar = false;
            this.gbx_DEBUG_petcone.ResumeLayout(false);
            this.gbx_Debug_undo.ResumeLayout(false);
            this.gbx_DEBUG_pcinfo.ResumeLayout(false);
            this.GroupBox1.ResumeLayout(false);
            this.Label10.ResumeLayout(false);
            this.gbx_change_appsize.ResumeLayout(false);
            this.pnl_support.ResumeLayout(false);
            this.Panel1.ResumeLayout(false);
            this.pnl_yoyaku_today.ResumeLayout(false);
            this.pnl_menu_etc.ResumeLayout(false);
            this.pnl_cust_new.ResumeLayout(false);
            this.pnl_menu_cust.ResumeLayout(false);
            this.pnl_menu_visitor.ResumeLayout(false);
            this.pnl_logo.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        private void FormHome_Load(object sender, EventArgs e)
        {
            Version version = this.GetType().Assembly.GetName().Version;
            this.lbl_ver_client.Text = string.Format("{0}.{1}.{2}.{3}", version.Major, version.Minor, version.Build, version.Revision);
            // License fields are filled before the chart number, and both read their values from
            // MDIParentStart.
            this.RefreshLicenseInfo();
            this.RefreshDisplay();
        }

        private void FormHome_Shown(object sender, EventArgs e)
        {
            // Puts the caret in the chart number box so a number can be typed and confirmed with
            // Enter right away.
            this.tbx_search_no.Focus();
        }

        private void FormHome_Activated(object sender, EventArgs e)
        {
            // Picks up any change to m_karte_no, which SearchKarteNo writes before this form
            // hides.
            this.RefreshDisplay();
        }

        // ライセンス情報(有効期限・製品コード)を表示し直す
        private void RefreshLicenseInfo()
        {
            this.lbl_terminate_date.Text = My.MyProject.Forms.MDIParentStart.TerminateDate;
            this.lbl_product_from_code.Text = this.GetProductCode();
            // The trial label shows only when TrialProductKind is nonzero, and then carries the
            // remaining rate as a percent, so a rate of 35 reads "35%".
            this.lbl_trial_practice.Visible = My.MyProject.Forms.MDIParentStart.TrialProductKind != 0;
            if(this.lbl_trial_practice.Visible)
            {
                this.lbl_trial_practice.Text = Conversions.ToString(this.GetRemainRate()) + "%";
            }
        }

        // 画面表示を最新にする
        private void RefreshDisplay()
        {
            this.lbl_karte_no_last.Text = My.MyProject.Forms.MDIParentStart.m_karte_no;
        }

        private void RefreshSettings()
        {
            this.RefreshLicenseInfo();
            this.RefreshDisplay();
        }

        // 新規登録ボタンの吹き出し
        private void ShowCustNewTip()
        {
            // A new ToolTip is created on each call and kept in ds_tip. The balloon points at the
            // button centre, so a 280x70 button anchors it at (140, 35).
            this.ds_tip = new ToolTip();
            this.ds_tip.IsBalloon = true;
            this.ds_tip.Show(this.btn_cust_new.Text, this.btn_cust_new, this.btn_cust_new.Width / 2, this.btn_cust_new.Height / 2);
        }

        private void btn_cust_new_MouseLeave_Tip(object sender, EventArgs e)
        {
            this.EraseBaloon();
        }

        private void btn_visitor_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_RECEPTION;
            this.RaiseFormHiding(RuntimeHelpers.GetObjectValue(sender), e);
        }

        private void btn_hosp_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            // Uses the same reception mode as the visitor button.
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_RECEPTION;
            this.RaiseFormHiding(RuntimeHelpers.GetObjectValue(sender), e);
        }

        private void btn_search_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SEARCH;
            // The keyword search runs only after the hide event and uses the trimmed text. An
            // empty or all-space keyword just opens the search screen.
            this.RaiseFormHiding(RuntimeHelpers.GetObjectValue(sender), e);
            // キーワードがあれば、検索画面でそのまま検索する
            if(this.tbx_search_keyword.Text.Trim().Length > 0)
            {
                My.MyProject.Forms.MDIParentStart.childFormSearch.SearchKeyword(this.tbx_search_keyword.Text.Trim());
            }
        }

        // カルテNoで顧客情報を開く
        private void SearchKarteNo(object sender, EventArgs e)
        {
            // A blank or all-space number returns before mode or m_karte_no change, so the home
            // form stays shown.
            if(Operators.CompareString(this.tbx_search_no.Text.Trim(), "", false) == 0)
            {
                return;
            }
            My.MyProject.Forms.MDIParentStart.m_karte_no = this.tbx_search_no.Text.Trim();
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_CUSTINFO;
            this.RaiseFormHiding(RuntimeHelpers.GetObjectValue(sender), e);
        }

        private void tbx_search_keyword_KeyPress(object sender, KeyPressEventArgs e)
        {
            if(e.KeyChar == (char)Keys.Return)
            {
                // Marking the key handled keeps Enter from being processed as a typed character,
                // then the same path as a search click runs.
                e.Handled = true;
                this.btn_search_Click(sender, e);
            }
        }

        private void tbx_search_keyword_Enter(object sender, EventArgs e)
        {
            ModCommon.ChangeControlBackColor_Enter(sender, e);
            this.tbx_search_keyword.SelectAll();
        }

        private void tbx_search_keyword_Leave(object sender, EventArgs e)
        {
            ModCommon.ChangeControlBackColor_Leave(sender, e);
        }

        private void tbx_search_keyword_TextChanged(object sender, EventArgs e)
        {
        }

        private void tbx_search_no_KeyPress(object sender, KeyPressEventArgs e)
        {
            if(e.KeyChar == (char)Keys.Return)
            {
                e.Handled = true;
                this.SearchKarteNo(sender, e);
            }
        }

        private void tbx_search_no_Enter(object sender, EventArgs e)
        {
            ModCommon.ChangeControlBackColor_Enter(sender, e);
            this.tbx_search_no.SelectAll();
        }

        private void tbx_search_no_Leave(object sender, EventArgs e)
        {
            ModCommon.ChangeControlBackColor_Leave(sender, e);
        }

        // 全角で打たれたカルテNoは半角にする
        private void tbx_search_no_TextChanged(object sender, EventArgs e)
        {
            // Narrow conversion turns full-width characters into half-width ones, so "１２３" becomes
            // "123". Text is reassigned only when it differs, because the assignment fires
            // TextChanged again and the second pass then finds nothing to change. The caret is
            // saved and restored because setting Text moves it.
            string narrow = Strings.StrConv(this.tbx_search_no.Text, VbStrConv.Narrow, 0);
            if(Operators.CompareString(narrow, this.tbx_search_no.Text, false) != 0)
            {
                int caret = this.tbx_search_no.SelectionStart;
                this.tbx_search_no.Text = narrow;
                this.tbx_search_no.SelectionStart = caret;
            }
        }

        // 初期設定(マスタ・設定プログラム)を起動する
        private void btn_initial_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            string path = Path.Combine(Application.StartupPath, "ValdaVik.exe");
            // The program beside the executable is started only if the file exists; otherwise the
            // click does nothing.
            if(File.Exists(path))
            {
                Process.Start(path);
            }
        }

        private void lbl_mail_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            // Opens the default mail handler addressed to the label's text.
            Process.Start("mailto:" + this.lbl_mail.Text);
        }

        // カードリーダーでカードを読む
        private void pbx_tcard_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            DialogTCardRead read = new DialogTCardRead();
            // The dialog is modal with this form as owner, so the home screen waits until it
            // closes.
            read.ShowDialog(this);
        }

        private void btn_close_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            // Closes the parent start form instead of only this one.
            My.MyProject.Forms.MDIParentStart.Close();
        }
    }
}
