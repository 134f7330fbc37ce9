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
