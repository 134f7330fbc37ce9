using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using C1.C1Excel;
using C1.C1Report;
using C1.Win.BarCode;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
using C1.Win.C1Input;
using C1.Win.C1SuperTooltip;
using System;
using System.ComponentModel;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Management;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FormReserve : System.Windows.Forms.Form
    {

        // フォームは、コンポーネントの一覧に後処理を実行するために dispose をオーバーライドします。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                    components.Dispose();
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Windows フォーム デザイナーで必要です。
        private System.ComponentModel.IContainer components;
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            var resources = new System.ComponentModel.ComponentResourceManager(typeof(FormReserve));
            this.btn_reserve_lefttab = new System.Windows.Forms.Button();
            this.btn_reserve_lefttab.MouseMove += new System.Windows.Forms.MouseEventHandler(this.CT4IC_01_Left_btn_Selectable_MouseMove);
            this.btn_reserve_lefttab.MouseLeave += new System.EventHandler(this.CT4IC_01_Left_btn_Selectable_MouseLeave);
            this.btn_reception_lefttab = new System.Windows.Forms.Button();
            this.btn_reception_lefttab.MouseMove += new System.Windows.Forms.MouseEventHandler(this.CT4IC_01_Left_btn_Selectable_MouseMove);
            this.btn_reception_lefttab.MouseLeave += new System.EventHandler(this.CT4IC_01_Left_btn_Selectable_MouseLeave);
            this.btn_reception_lefttab.Click += new System.EventHandler(this.CT4IC_04_btn_reception_lefttab_Click);
            this.btn_custinfo_lefttab = new System.Windows.Forms.Button();
            this.btn_custinfo_lefttab.Click += new System.EventHandler(this.CT4_137_btn_custinfo_lefttab_Click);
            this.btn_custinfo_lefttab.MouseMove += new System.Windows.Forms.MouseEventHandler(this.CT4IC_01_Left_btn_Selectable_MouseMove);
            this.btn_custinfo_lefttab.MouseLeave += new System.EventHandler(this.CT4IC_01_Left_btn_Selectable_MouseLeave);
            this.btn_search_lefttab = new System.Windows.Forms.Button();
            this.btn_search_lefttab.MouseMove += new System.Windows.Forms.MouseEventHandler(this.CT4IC_01_Left_btn_Selectable_MouseMove);
            this.btn_search_lefttab.MouseLeave += new System.EventHandler(this.CT4IC_01_Left_btn_Selectable_MouseLeave);
            this.btn_search_lefttab.Click += new System.EventHandler(this.CT4IC_06_btn_search_lefttab_Click);
            this.calendarlarge = new UserCtrlCalendarLarge();
            this.calendarlarge.DateDoubleClick += new UserCtrlCalendarLarge.DateDoubleClickEventHandler(this.CT4_134_calendarlarge_DateDoubleClick);
            this.calendarlarge.DateChanged += new UserCtrlCalendarLarge.DateChangedEventHandler(this.CT4_133_calendarlarge_DateChanged);
            this.calendarlarge.ToDoClick += new UserCtrlCalendarLarge.ToDoClickEventHandler(this.CT4_135_calendarlarge_ToDoclick);
            this.calendarlarge.ReserveLabelClick += new UserCtrlCalendarLarge.ReserveLabelClickEventHandler(this.CT4IC_139_calendarlarge_ReserveLabelClick);
            this.lbl_todo = new System.Windows.Forms.Label();
            this.calendarsmall = new Calender.Peaks_Calendar7();
            this.calendarsmall.DateChanged += new Calender.Peaks_Calendar7.DateChangedEventHandler(this.CT4IC_05_calendarsmall_DateChanged);
            this.c1fg_reserve = new C1FlexGrid();
            this.tbx_todo = new System.Windows.Forms.TextBox();
            this.pnl_reservelist = new System.Windows.Forms.Panel();
            this.btn_todo_del = new System.Windows.Forms.Button();
            this.btn_todo_del.Click += new System.EventHandler(this.CT4IC_08_btn_todo_del_Click);
            this.btn_todo_register_edit = new System.Windows.Forms.Button();
            this.btn_todo_register_edit.Click += new System.EventHandler(this.CT4IC_08_btn_todo_register_edit_Click);
            this.btn_reserve_register = new System.Windows.Forms.Button();
            this.btn_reserve_register.Click += new System.EventHandler(this.CT4IC_07_btn_reserve_register_Click);
            this.C1SuperTooltip1 = new C1SuperTooltip();
            this.C1SuperTooltip1.Popup += new C1.Win.C1SuperTooltip.PopupEventHandler(this.C1SuperTooltip1_Popup);
            this.Button1 = new System.Windows.Forms.Button();
            this.Button1.Click += new System.EventHandler(this.CT4IC_132_Button1_Click);
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.Label1 = new System.Windows.Forms.Label();
            this.TextBox1 = new System.Windows.Forms.TextBox();
            this.btn_home = new System.Windows.Forms.Button();
            this.btn_home.MouseMove += new System.Windows.Forms.MouseEventHandler(this.CT4IC_28_btn_home_MouseMove);
            this.btn_home.MouseLeave += new System.EventHandler(this.CT4IC_03_Right_btn_Selectable_MouseLeave);
            this.btn_home.Click += new System.EventHandler(this.btn_home_Click);
            this.btn_back = new System.Windows.Forms.Button();
            this.btn_back.Click += new System.EventHandler(this.btn_back_Click);
            this.btn_back.MouseMove += new System.Windows.Forms.MouseEventHandler(this.CT4IC_09_btn_back_MouseMove);
            this.btn_back.MouseLeave += new System.EventHandler(this.CT4IC_09_btn_back_MouseLeave);
            this.Panel1 = new System.Windows.Forms.Panel();
            this.C1DockingTab1 = new C1DockingTab();
            this.C1DockingTab1.SelectedIndexChanged += new System.EventHandler(this.CT4IC_131_C1DockingTab1_SelectedIndexChanged);
            this.C1DockingTab1.SelectedIndexChanging += new C1.Win.C1Command.SelectedIndexChangingEventHandler(this.CT4IC_131_C1DockingTab1_SelectedIndexChanging);
            this.C1DockingTabPage02 = new C1DockingTabPage();
            this.C1DockingTabPage03 = new C1DockingTabPage();
            this.lbl_title = new System.Windows.Forms.Label();
            this.pnl_calendar = new System.Windows.Forms.Panel();
            this.btn_prevmonth = new System.Windows.Forms.Button();
            this.btn_prevmonth.Click += new System.EventHandler(this.CT4IC_102_btn_prevmonth_Click);
            this.btn_nextmonth = new System.Windows.Forms.Button();
            this.btn_nextmonth.Click += new System.EventHandler(this.CT4IC_102_btn_nextmonth_Click);
            this.pnl_reserve_date = new System.Windows.Forms.Panel();
            this.lbl_year_month = new System.Windows.Forms.Label();
            this.btn_today = new System.Windows.Forms.Button();
            this.btn_today.Click += new System.EventHandler(this.CT4IC_103_btn_today_Click);
            this.btn_dummy = new System.Windows.Forms.Button();
            this.C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight();
            this.btn_reserve_print = new System.Windows.Forms.Button();
            this.btn_reserve_print.Click += new System.EventHandler(this.CT4IC_140_btn_reserve_print_Click);
            this.C1DockingTabPage01 = new C1DockingTabPage();
            this.c1fg_petcone_reserve = new C1FlexGrid();
            this.pnl_petcone = new System.Windows.Forms.Panel();
            this.lbl_petcone_date = new System.Windows.Forms.Label();
            this.lbl_petocone_info = new System.Windows.Forms.Label();
            this.btn_petcone_reserve_refresh = new System.Windows.Forms.Button();
            this.btn_reminder = new System.Windows.Forms.Button();
            this.btn_reminder.Click += new System.EventHandler(this.CT4IC_137_btn_ptspost_Click);
            this.C1FlexGrid1 = new C1FlexGrid();
            this.C1FlexGrid1.MouseMove += new System.Windows.Forms.MouseEventHandler(this.C1FlexGrid1_MouseMove);
            this.C1FlexGrid1.SelChange += new System.EventHandler(this.C1FlexGrid1_SelChange);
            this.C1FlexGrid1.MouseEnterCell += new C1.Win.C1FlexGrid.RowColEventHandler(this.C1FlexGrid1_MouseEnterCell);
            this.C1FlexGrid1.OwnerDrawCell += new C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(this.CT4GF_Reserve_OwnerDrawCell);
            this.C1FlexGrid1.Paint += new System.Windows.Forms.PaintEventHandler(this.c1fg_reserve_Paint);
            this.Panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.C1DockingTab1).BeginInit();
            this.C1DockingTab1.SuspendLayout();
            this.C1DockingTabPage01.SuspendLayout();
            this.C1DockingTabPage02.SuspendLayout();
            this.C1DockingTabPage03.SuspendLayout();
            this.pnl_petcone.SuspendLayout();
            this.pnl_calendar.SuspendLayout();
            this.pnl_reserve_date.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.pnl_reservelist.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.c1fg_petcone_reserve).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.c1fg_reserve).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.C1FlexGrid1).BeginInit();
            this.SuspendLayout();
            // 
            // btn_custinfo_lefttab
            // 
            this.btn_custinfo_lefttab.Location = new System.Drawing.Point(68, 21);
            this.btn_custinfo_lefttab.Name = "btn_custinfo_lefttab";
            this.btn_custinfo_lefttab.Size = new System.Drawing.Size(184, 32);
            this.btn_custinfo_lefttab.TabIndex = 0;
            this.btn_custinfo_lefttab.Text = "顧客管理";
            this.btn_custinfo_lefttab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // btn_search_lefttab
            // 
            this.btn_search_lefttab.Location = new System.Drawing.Point(68, 53);
            this.btn_search_lefttab.Name = "btn_search_lefttab";
            this.btn_search_lefttab.Size = new System.Drawing.Size(184, 32);
            this.btn_search_lefttab.TabIndex = 1;
            this.btn_search_lefttab.Text = "顧客検索";
            this.btn_search_lefttab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // btn_reserve_lefttab
            // 
            this.btn_reserve_lefttab.Location = new System.Drawing.Point(68, 85);
            this.btn_reserve_lefttab.Name = "btn_reserve_lefttab";
            this.btn_reserve_lefttab.Size = new System.Drawing.Size(184, 31);
            this.btn_reserve_lefttab.TabIndex = 2;
            this.btn_reserve_lefttab.Text = "予約管理";
            this.btn_reserve_lefttab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // btn_reception_lefttab
            // 
            this.btn_reception_lefttab.Location = new System.Drawing.Point(68, 116);
            this.btn_reception_lefttab.Name = "btn_reception_lefttab";
            this.btn_reception_lefttab.Size = new System.Drawing.Size(184, 32);
            this.btn_reception_lefttab.TabIndex = 3;
            this.btn_reception_lefttab.Text = "受付管理";
            this.btn_reception_lefttab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // btn_home
            // 
            this.btn_home.Location = new System.Drawing.Point(68, 149);
            this.btn_home.Name = "btn_home";
            this.btn_home.Size = new System.Drawing.Size(184, 32);
            this.btn_home.TabIndex = 4;
            this.btn_home.Text = "ホーム";
            this.btn_home.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // btn_back
            // 
            this.btn_back.Location = new System.Drawing.Point(68, 181);
            this.btn_back.Name = "btn_back";
            this.btn_back.Size = new System.Drawing.Size(184, 32);
            this.btn_back.TabIndex = 5;
            this.btn_back.Text = "戻る";
            this.btn_back.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // calendarsmall
            // 
            this.calendarsmall.Location = new System.Drawing.Point(32, 225);
            this.calendarsmall.Name = "calendarsmall";
            this.calendarsmall.Size = new System.Drawing.Size(220, 170);
            this.calendarsmall.TabIndex = 6;
            // 
            // btn_dummy
            // 
            this.btn_dummy.FlatAppearance.BorderSize = 0;
            this.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btn_dummy.Location = new System.Drawing.Point(68, 405);
            this.btn_dummy.Name = "btn_dummy";
            this.btn_dummy.Size = new System.Drawing.Size(64, 9);
            this.btn_dummy.TabIndex = 7;
            // 
            // Panel1
            // 
            this.Panel1.Controls.Add(this.btn_custinfo_lefttab);
            this.Panel1.Controls.Add(this.btn_search_lefttab);
            this.Panel1.Controls.Add(this.btn_reserve_lefttab);
            this.Panel1.Controls.Add(this.btn_reception_lefttab);
            this.Panel1.Controls.Add(this.btn_home);
            this.Panel1.Controls.Add(this.btn_back);
            this.Panel1.Controls.Add(this.calendarsmall);
            this.Panel1.Controls.Add(this.btn_dummy);
            this.Panel1.Dock = System.Windows.Forms.DockStyle.Left;
            this.Panel1.Location = new System.Drawing.Point(0, 0);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(272, 800);
            this.Panel1.TabIndex = 0;
            // 
            // lbl_title
            // 
            this.lbl_title.Dock = System.Windows.Forms.DockStyle.Top;
            this.lbl_title.Location = new System.Drawing.Point(272, 0);
            this.lbl_title.Name = "lbl_title";
            this.lbl_title.Size = new System.Drawing.Size(1528, 40);
            this.lbl_title.TabIndex = 1;
            this.lbl_title.Text = "◆予約管理◆";
            this.lbl_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lbl_petcone_date
            // 
            this.lbl_petcone_date.Location = new System.Drawing.Point(8, 12);
            this.lbl_petcone_date.Name = "lbl_petcone_date";
            this.lbl_petcone_date.Size = new System.Drawing.Size(200, 24);
            this.lbl_petcone_date.TabIndex = 0;
            // 
            // lbl_petocone_info
            // 
            this.lbl_petocone_info.Location = new System.Drawing.Point(216, 12);
            this.lbl_petocone_info.Name = "lbl_petocone_info";
            this.lbl_petocone_info.Size = new System.Drawing.Size(600, 24);
            this.lbl_petocone_info.TabIndex = 1;
            // 
            // btn_petcone_reserve_refresh
            // 
            this.btn_petcone_reserve_refresh.Location = new System.Drawing.Point(824, 4);
            this.btn_petcone_reserve_refresh.Name = "btn_petcone_reserve_refresh";
            this.btn_petcone_reserve_refresh.Size = new System.Drawing.Size(160, 40);
            this.btn_petcone_reserve_refresh.TabIndex = 2;
            this.btn_petcone_reserve_refresh.Text = "最新の情報に";
            // 
            // btn_reminder
            // 
            this.btn_reminder.Location = new System.Drawing.Point(992, 4);
            this.btn_reminder.Name = "btn_reminder";
            this.btn_reminder.Size = new System.Drawing.Size(160, 40);
            this.btn_reminder.TabIndex = 3;
            this.btn_reminder.Text = "リマインダー";
            // 
            // pnl_petcone
            // 
            this.pnl_petcone.Controls.Add(this.lbl_petcone_date);
            this.pnl_petcone.Controls.Add(this.lbl_petocone_info);
            this.pnl_petcone.Controls.Add(this.btn_petcone_reserve_refresh);
            this.pnl_petcone.Controls.Add(this.btn_reminder);
            this.pnl_petcone.Dock = System.Windows.Forms.DockStyle.Top;
            this.pnl_petcone.Location = new System.Drawing.Point(0, 0);
            this.pnl_petcone.Name = "pnl_petcone";
            this.pnl_petcone.Size = new System.Drawing.Size(1528, 48);
            this.pnl_petcone.TabIndex = 0;
            // 
            // c1fg_petcone_reserve
            // 
            this.c1fg_petcone_reserve.Dock = System.Windows.Forms.DockStyle.Fill;
            this.c1fg_petcone_reserve.Location = new System.Drawing.Point(0, 48);
            this.c1fg_petcone_reserve.Name = "c1fg_petcone_reserve";
            this.c1fg_petcone_reserve.Size = new System.Drawing.Size(1528, 690);
            this.c1fg_petcone_reserve.TabIndex = 1;
            // 
            // C1DockingTabPage01
            // 
            this.C1DockingTabPage01.Controls.Add(this.c1fg_petcone_reserve);
            this.C1DockingTabPage01.Controls.Add(this.pnl_petcone);
            this.C1DockingTabPage01.Location = new System.Drawing.Point(0, 22);
            this.C1DockingTabPage01.Name = "C1DockingTabPage01";
            this.C1DockingTabPage01.Size = new System.Drawing.Size(1528, 738);
            this.C1DockingTabPage01.TabIndex = 0;
            this.C1DockingTabPage01.Text = "PETCONE";
            // 
            // btn_prevmonth
            // 
            this.btn_prevmonth.Location = new System.Drawing.Point(0, 4);
            this.btn_prevmonth.Name = "btn_prevmonth";
            this.btn_prevmonth.Size = new System.Drawing.Size(40, 32);
            this.btn_prevmonth.TabIndex = 0;
            this.btn_prevmonth.Text = "<";
            // 
            // lbl_year_month
            // 
            this.lbl_year_month.Location = new System.Drawing.Point(48, 4);
            this.lbl_year_month.Name = "lbl_year_month";
            this.lbl_year_month.Size = new System.Drawing.Size(120, 32);
            this.lbl_year_month.TabIndex = 1;
            this.lbl_year_month.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // btn_nextmonth
            // 
            this.btn_nextmonth.Location = new System.Drawing.Point(176, 4);
            this.btn_nextmonth.Name = "btn_nextmonth";
            this.btn_nextmonth.Size = new System.Drawing.Size(40, 32);
            this.btn_nextmonth.TabIndex = 2;
            this.btn_nextmonth.Text = ">";
            // 
            // btn_today
            // 
            this.btn_today.Location = new System.Drawing.Point(232, 4);
            this.btn_today.Name = "btn_today";
            this.btn_today.Size = new System.Drawing.Size(80, 32);
            this.btn_today.TabIndex = 3;
            this.btn_today.Text = "今日";
            // 
            // pnl_reserve_date
            // 
            this.pnl_reserve_date.Controls.Add(this.btn_prevmonth);
            this.pnl_reserve_date.Controls.Add(this.lbl_year_month);
            this.pnl_reserve_date.Controls.Add(this.btn_nextmonth);
            this.pnl_reserve_date.Controls.Add(this.btn_today);
            this.pnl_reserve_date.Location = new System.Drawing.Point(0, 0);
            this.pnl_reserve_date.Name = "pnl_reserve_date";
            this.pnl_reserve_date.Size = new System.Drawing.Size(1184, 40);
            this.pnl_reserve_date.TabIndex = 0;
            // 
            // calendarlarge
            // 
            this.calendarlarge.Location = new System.Drawing.Point(0, 40);
            this.calendarlarge.Name = "calendarlarge";
            this.calendarlarge.Size = new System.Drawing.Size(1184, 625);
            this.calendarlarge.TabIndex = 1;
            // 
            // btn_reserve_register
            // 
            this.btn_reserve_register.Location = new System.Drawing.Point(1196, 4);
            this.btn_reserve_register.Name = "btn_reserve_register";
            this.btn_reserve_register.Size = new System.Drawing.Size(156, 32);
            this.btn_reserve_register.TabIndex = 2;
            this.btn_reserve_register.Text = "予約登録";
            // 
            // btn_reserve_print
            // 
            this.btn_reserve_print.Location = new System.Drawing.Point(1360, 4);
            this.btn_reserve_print.Name = "btn_reserve_print";
            this.btn_reserve_print.Size = new System.Drawing.Size(156, 32);
            this.btn_reserve_print.TabIndex = 3;
            this.btn_reserve_print.Text = "印刷";
            // 
            // lbl_todo
            // 
            this.lbl_todo.Location = new System.Drawing.Point(1196, 48);
            this.lbl_todo.Name = "lbl_todo";
            this.lbl_todo.Size = new System.Drawing.Size(320, 24);
            this.lbl_todo.TabIndex = 4;
            // 
            // tbx_todo
            // 
            this.tbx_todo.Location = new System.Drawing.Point(1196, 76);
            this.tbx_todo.Multiline = true;
            this.tbx_todo.Name = "tbx_todo";
            this.tbx_todo.Size = new System.Drawing.Size(320, 200);
            this.tbx_todo.TabIndex = 5;
            // 
            // btn_todo_register_edit
            // 
            this.btn_todo_register_edit.Location = new System.Drawing.Point(1196, 284);
            this.btn_todo_register_edit.Name = "btn_todo_register_edit";
            this.btn_todo_register_edit.Size = new System.Drawing.Size(156, 32);
            this.btn_todo_register_edit.TabIndex = 6;
            this.btn_todo_register_edit.Text = "TODO登録・修正";
            // 
            // btn_todo_del
            // 
            this.btn_todo_del.Location = new System.Drawing.Point(1360, 284);
            this.btn_todo_del.Name = "btn_todo_del";
            this.btn_todo_del.Size = new System.Drawing.Size(156, 32);
            this.btn_todo_del.TabIndex = 7;
            this.btn_todo_del.Text = "TODO削除";
            // 
            // Label1
            // 
            this.Label1.Location = new System.Drawing.Point(8, 24);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(96, 24);
            this.Label1.TabIndex = 0;
            // 
            // TextBox1
            // 
            this.TextBox1.Location = new System.Drawing.Point(112, 24);
            this.TextBox1.Name = "TextBox1";
            this.TextBox1.Size = new System.Drawing.Size(196, 24);
            this.TextBox1.TabIndex = 1;
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.Label1);
            this.GroupBox1.Controls.Add(this.TextBox1);
            this.GroupBox1.Location = new System.Drawing.Point(1196, 328);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(320, 64);
            this.GroupBox1.TabIndex = 8;
            this.GroupBox1.TabStop = false;
            // 
            // pnl_calendar
            // 
            this.pnl_calendar.Controls.Add(this.pnl_reserve_date);
            this.pnl_calendar.Controls.Add(this.calendarlarge);
            this.pnl_calendar.Controls.Add(this.btn_reserve_register);
            this.pnl_calendar.Controls.Add(this.btn_reserve_print);
            this.pnl_calendar.Controls.Add(this.lbl_todo);
            this.pnl_calendar.Controls.Add(this.tbx_todo);
            this.pnl_calendar.Controls.Add(this.btn_todo_register_edit);
            this.pnl_calendar.Controls.Add(this.btn_todo_del);
            this.pnl_calendar.Controls.Add(this.GroupBox1);
            this.pnl_calendar.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnl_calendar.Location = new System.Drawing.Point(0, 0);
            this.pnl_calendar.Name = "pnl_calendar";
            this.pnl_calendar.Size = new System.Drawing.Size(1528, 738);
            this.pnl_calendar.TabIndex = 0;
            // 
            // C1DockingTabPage02
            // 
            this.C1DockingTabPage02.Controls.Add(this.pnl_calendar);
            this.C1DockingTabPage02.Location = new System.Drawing.Point(0, 22);
            this.C1DockingTabPage02.Name = "C1DockingTabPage02";
            this.C1DockingTabPage02.Size = new System.Drawing.Size(1528, 738);
            this.C1DockingTabPage02.TabIndex = 1;
            this.C1DockingTabPage02.Text = "カレンダー";
            // 
            // Button1
            // 
            this.Button1.Location = new System.Drawing.Point(8, 4);
            this.Button1.Name = "Button1";
            this.Button1.Size = new System.Drawing.Size(160, 40);
            this.Button1.TabIndex = 0;
            this.Button1.Text = "最新の情報に";
            // 
            // pnl_reservelist
            // 
            this.pnl_reservelist.Controls.Add(this.Button1);
            this.pnl_reservelist.Dock = System.Windows.Forms.DockStyle.Top;
            this.pnl_reservelist.Location = new System.Drawing.Point(0, 0);
            this.pnl_reservelist.Name = "pnl_reservelist";
            this.pnl_reservelist.Size = new System.Drawing.Size(1528, 48);
            this.pnl_reservelist.TabIndex = 0;
            // 
            // c1fg_reserve
            // 
            this.c1fg_reserve.Dock = System.Windows.Forms.DockStyle.Fill;
            this.c1fg_reserve.Location = new System.Drawing.Point(0, 48);
            this.c1fg_reserve.Name = "c1fg_reserve";
            this.c1fg_reserve.Size = new System.Drawing.Size(1528, 450);
            this.c1fg_reserve.TabIndex = 1;
            // 
            // C1FlexGrid1
            // 
            this.C1FlexGrid1.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.C1FlexGrid1.Location = new System.Drawing.Point(0, 498);
            this.C1FlexGrid1.Name = "C1FlexGrid1";
            this.C1FlexGrid1.Size = new System.Drawing.Size(1528, 240);
            this.C1FlexGrid1.TabIndex = 2;
            // 
            // C1DockingTabPage03
            // 
            this.C1DockingTabPage03.Controls.Add(this.c1fg_reserve);
            this.C1DockingTabPage03.Controls.Add(this.C1FlexGrid1);
            this.C1DockingTabPage03.Controls.Add(this.pnl_reservelist);
            this.C1DockingTabPage03.Location = new System.Drawing.Point(0, 22);
            this.C1DockingTabPage03.Name = "C1DockingTabPage03";
            this.C1DockingTabPage03.Size = new System.Drawing.Size(1528, 738);
            this.C1DockingTabPage03.TabIndex = 2;
            this.C1DockingTabPage03.Text = "予約一覧";
            // 
            // C1DockingTab1
            // 
            this.C1DockingTab1.Controls.Add(this.C1DockingTabPage01);
            this.C1DockingTab1.Controls.Add(this.C1DockingTabPage02);
            this.C1DockingTab1.Controls.Add(this.C1DockingTabPage03);
            this.C1DockingTab1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.C1DockingTab1.Location = new System.Drawing.Point(272, 40);
            this.C1DockingTab1.Name = "C1DockingTab1";
            this.C1DockingTab1.Size = new System.Drawing.Size(1528, 760);
            this.C1DockingTab1.TabIndex = 2;
            // 
            // FormReserve
            // 
            this.ClientSize = new System.Drawing.Size(1800, 800);
            this.Controls.Add(this.C1DockingTab1);
            this.Controls.Add(this.lbl_title);
            this.Controls.Add(this.Panel1);
            this.Name = "FormReserve";
            this.Text = "予約管理";
            this.Panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.C1DockingTab1).EndInit();
            this.C1DockingTab1.ResumeLayout(false);
            this.C1DockingTabPage01.ResumeLayout(false);
            this.C1DockingTabPage02.ResumeLayout(false);
            this.C1DockingTabPage03.ResumeLayout(false);
            this.pnl_petcone.ResumeLayout(false);
            this.pnl_calendar.ResumeLayout(false);
            this.pnl_calendar.PerformLayout();
            this.pnl_reserve_date.ResumeLayout(false);
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            this.pnl_reservelist.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.c1fg_petcone_reserve).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.c1fg_reserve).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.C1FlexGrid1).EndInit();
            this.ResumeLayout(false);
        }

        internal System.Windows.Forms.Button btn_reserve_lefttab;
        internal System.Windows.Forms.Button btn_reception_lefttab;
        internal System.Windows.Forms.Button btn_custinfo_lefttab;
        internal System.Windows.Forms.Button btn_search_lefttab;
        internal UserCtrlCalendarLarge calendarlarge;
        internal System.Windows.Forms.Label lbl_todo;
        internal Calender.Peaks_Calendar7 calendarsmall;
        internal C1.Win.C1FlexGrid.C1FlexGrid c1fg_reserve;
        internal System.Windows.Forms.TextBox tbx_todo;
        internal System.Windows.Forms.Panel pnl_reservelist;
        internal System.Windows.Forms.Button btn_todo_del;
        internal System.Windows.Forms.Button btn_todo_register_edit;
        internal System.Windows.Forms.Button btn_reserve_register;
        internal C1SuperTooltip C1SuperTooltip1;
        internal System.Windows.Forms.Button Button1;
        internal System.Windows.Forms.GroupBox GroupBox1;
        internal System.Windows.Forms.Label Label1;
        internal System.Windows.Forms.TextBox TextBox1;
        internal System.Windows.Forms.Button btn_home;
        internal System.Windows.Forms.Button btn_back;
        internal System.Windows.Forms.Panel Panel1;
        internal C1DockingTab C1DockingTab1;
        internal C1DockingTabPage C1DockingTabPage02;
        internal C1DockingTabPage C1DockingTabPage03;
        internal System.Windows.Forms.Label lbl_title;
        internal System.Windows.Forms.Panel pnl_calendar;
        internal System.Windows.Forms.Button btn_prevmonth;
        internal System.Windows.Forms.Button btn_nextmonth;
        internal System.Windows.Forms.Panel pnl_reserve_date;
        internal System.Windows.Forms.Label lbl_year_month;
        internal System.Windows.Forms.Button btn_today;
        internal System.Windows.Forms.Button btn_dummy;
        internal C1.Win.C1Sizer.C1SizerLight C1SizerLight1;
        internal System.Windows.Forms.Button btn_reserve_print;
        internal C1DockingTabPage C1DockingTabPage01;
        internal C1.Win.C1FlexGrid.C1FlexGrid c1fg_petcone_reserve;
        internal System.Windows.Forms.Panel pnl_petcone;
        internal System.Windows.Forms.Label lbl_petcone_date;
        internal System.Windows.Forms.Label lbl_petocone_info;
        internal System.Windows.Forms.Button btn_petcone_reserve_refresh;
        internal System.Windows.Forms.Button btn_reminder;
        internal C1.Win.C1FlexGrid.C1FlexGrid C1FlexGrid1;
    }
}
