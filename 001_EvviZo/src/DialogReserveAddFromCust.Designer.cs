using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogReserveAddFromCust : Form
	{
		private System.ComponentModel.IContainer components;
		[AccessedThroughProperty("calendar")]
		private Calender.Peaks_Calendar7 __calendar;
		[AccessedThroughProperty("c1fg_reserve")]
		private C1.Win.C1FlexGrid.C1FlexGrid __c1fg_reserve;
		[AccessedThroughProperty("lbl_warn_time")]
		private Label __lbl_warn_time;
		[AccessedThroughProperty("c1cbbx_lbl_color")]
		private C1.Win.C1Input.C1ComboBox __c1cbbx_lbl_color;
		[AccessedThroughProperty("C1TextBox_time")]
		private C1.Win.C1Input.C1TextBox __C1TextBox_time;
		[AccessedThroughProperty("Label7")]
		private Label __Label7;
		[AccessedThroughProperty("Label11")]
		private Label __Label11;
		[AccessedThroughProperty("lbl_date")]
		private Label __lbl_date;
		[AccessedThroughProperty("Label1")]
		private Label __Label1;
		[AccessedThroughProperty("Label3")]
		private Label __Label3;
		[AccessedThroughProperty("Label2")]
		private Label __Label2;
		[AccessedThroughProperty("Label5")]
		private Label __Label5;
		[AccessedThroughProperty("cbbx_reason_subject")]
		private ComboBox __cbbx_reason_subject;
		[AccessedThroughProperty("tbx_reason_detail")]
		private TextBox __tbx_reason_detail;
		[AccessedThroughProperty("Label4")]
		private Label __Label4;
		[AccessedThroughProperty("lbl_custname_fam")]
		private Label __lbl_custname_fam;
		[AccessedThroughProperty("lbl_petname")]
		private Label __lbl_petname;
		[AccessedThroughProperty("Panel1")]
		private Panel __Panel1;
		[AccessedThroughProperty("btn_close")]
		private Button __btn_close;
		[AccessedThroughProperty("btn_regist")]
		private Button __btn_regist;
		[AccessedThroughProperty("ImageList1")]
		private ImageList __ImageList1;
		[AccessedThroughProperty("pnl_calendar")]
		private Panel __pnl_calendar;
		[AccessedThroughProperty("lbl_custname_fst")]
		private Label __lbl_custname_fst;
		[AccessedThroughProperty("Label6")]
		private Label __Label6;
		[AccessedThroughProperty("Label8")]
		private Label __Label8;
		[AccessedThroughProperty("Panel3")]
		private Panel __Panel3;
		[AccessedThroughProperty("C1DockingTab1")]
		private C1.Win.C1Command.C1DockingTab __C1DockingTab1;
		[AccessedThroughProperty("C1DockingTabPage1")]
		private C1.Win.C1Command.C1DockingTabPage __C1DockingTabPage1;
		[AccessedThroughProperty("C1DockingTabPage2")]
		private C1.Win.C1Command.C1DockingTabPage __C1DockingTabPage2;
		[AccessedThroughProperty("c1fg_reserve_by_pet")]
		private C1.Win.C1FlexGrid.C1FlexGrid __c1fg_reserve_by_pet;
		[AccessedThroughProperty("Panel4")]
		private Panel __Panel4;
		[AccessedThroughProperty("lbl_p2_title")]
		private Label __lbl_p2_title;
		[AccessedThroughProperty("Label14")]
		private Label __Label14;
		[AccessedThroughProperty("cbx_p2_disp_old_data")]
		private CheckBox __cbx_p2_disp_old_data;
		[AccessedThroughProperty("cbbx_time_minute")]
		private ComboBox __cbbx_time_minute;
		[AccessedThroughProperty("cbbx_time_hour")]
		private ComboBox __cbbx_time_hour;
		[AccessedThroughProperty("Label9")]
		private Label __Label9;

		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && (components != null))
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}
		internal virtual Calender.Peaks_Calendar7 calendar
		{
			get
			{
				return __calendar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				global::Calender.Peaks_Calendar7.DateChangedEventHandler obj2 = new global::Calender.Peaks_Calendar7.DateChangedEventHandler(calendar_DateChanged);
				if (__calendar != null)
				{
					__calendar.DateChanged -= obj2;
				}
				__calendar = value;
				if (__calendar != null)
				{
					__calendar.DateChanged += obj2;
				}
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_reserve
		{
			get
			{
				return __c1fg_reserve;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				global::System.Windows.Forms.MouseEventHandler obj3 = new global::System.Windows.Forms.MouseEventHandler(c1fg_reserve_MouseMove);
				C1.Win.C1FlexGrid.RowColEventHandler obj4 = new C1.Win.C1FlexGrid.RowColEventHandler(c1fg_reserve_MouseEnterCell);
				if (__c1fg_reserve != null)
				{
					__c1fg_reserve.MouseMove -= obj3;
					__c1fg_reserve.MouseEnterCell -= obj4;
				}
				__c1fg_reserve = value;
				if (__c1fg_reserve != null)
				{
					__c1fg_reserve.MouseMove += obj3;
					__c1fg_reserve.MouseEnterCell += obj4;
				}
			}
		}

		internal virtual Label lbl_warn_time
		{
			get
			{
				return __lbl_warn_time;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__lbl_warn_time = value;
			}
		}

		internal virtual C1.Win.C1Input.C1ComboBox c1cbbx_lbl_color
		{
			get
			{
				return __c1cbbx_lbl_color;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__c1cbbx_lbl_color = value;
			}
		}

		internal virtual C1.Win.C1Input.C1TextBox C1TextBox_time
		{
			get
			{
				return __C1TextBox_time;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__C1TextBox_time = value;
			}
		}

		internal virtual Label Label7
		{
			get
			{
				return __Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Label7 = value;
			}
		}

		internal virtual Label Label11
		{
			get
			{
				return __Label11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Label11 = value;
			}
		}

		internal virtual Label lbl_date
		{
			get
			{
				return __lbl_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler obj2 = new global::System.EventHandler(lbl_date_TextChanged);
				if (__lbl_date != null)
				{
					__lbl_date.TextChanged -= obj2;
				}
				__lbl_date = value;
				if (__lbl_date != null)
				{
					__lbl_date.TextChanged += obj2;
				}
			}
		}

		internal virtual Label Label1
		{
			get
			{
				return __Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Label1 = value;
			}
		}

		internal virtual Label Label3
		{
			get
			{
				return __Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Label3 = value;
			}
		}

		internal virtual Label Label2
		{
			get
			{
				return __Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Label2 = value;
			}
		}

		internal virtual Label Label5
		{
			get
			{
				return __Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Label5 = value;
			}
		}

		internal virtual ComboBox cbbx_reason_subject
		{
			get
			{
				return __cbbx_reason_subject;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__cbbx_reason_subject = value;
			}
		}

		internal virtual TextBox tbx_reason_detail
		{
			get
			{
				return __tbx_reason_detail;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__tbx_reason_detail = value;
			}
		}

		internal virtual Label Label4
		{
			get
			{
				return __Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Label4 = value;
			}
		}

		internal virtual Label lbl_custname_fam
		{
			get
			{
				return __lbl_custname_fam;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__lbl_custname_fam = value;
			}
		}

		internal virtual Label lbl_petname
		{
			get
			{
				return __lbl_petname;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__lbl_petname = value;
			}
		}

		internal virtual Panel Panel1
		{
			get
			{
				return __Panel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Panel1 = value;
			}
		}

		internal virtual Button btn_close
		{
			get
			{
				return __btn_close;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler obj2 = new global::System.EventHandler(btn_close_Click);
				if (__btn_close != null)
				{
					__btn_close.Click -= obj2;
				}
				__btn_close = value;
				if (__btn_close != null)
				{
					__btn_close.Click += obj2;
				}
			}
		}

		internal virtual Button btn_regist
		{
			get
			{
				return __btn_regist;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler obj2 = new global::System.EventHandler(btn_regist_Click);
				if (__btn_regist != null)
				{
					__btn_regist.Click -= obj2;
				}
				__btn_regist = value;
				if (__btn_regist != null)
				{
					__btn_regist.Click += obj2;
				}
			}
		}

		internal virtual ImageList ImageList1
		{
			get
			{
				return __ImageList1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__ImageList1 = value;
			}
		}

		internal virtual Panel pnl_calendar
		{
			get
			{
				return __pnl_calendar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__pnl_calendar = value;
			}
		}

		internal virtual Label lbl_custname_fst
		{
			get
			{
				return __lbl_custname_fst;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__lbl_custname_fst = value;
			}
		}

		internal virtual Label Label6
		{
			get
			{
				return __Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Label6 = value;
			}
		}

		internal virtual Label Label8
		{
			get
			{
				return __Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Label8 = value;
			}
		}

		internal virtual Panel Panel3
		{
			get
			{
				return __Panel3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Panel3 = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTab C1DockingTab1
		{
			get
			{
				return __C1DockingTab1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1Command.SelectedIndexChangingEventHandler obj3 = new C1.Win.C1Command.SelectedIndexChangingEventHandler(C1DockingTab1_SelectedIndexChanging);
				global::System.EventHandler obj4 = new global::System.EventHandler(C1DockingTab1_SelectedIndexChanged);
				if (__C1DockingTab1 != null)
				{
					__C1DockingTab1.SelectedIndexChanging -= obj3;
					__C1DockingTab1.SelectedIndexChanged -= obj4;
				}
				__C1DockingTab1 = value;
				if (__C1DockingTab1 != null)
				{
					__C1DockingTab1.SelectedIndexChanging += obj3;
					__C1DockingTab1.SelectedIndexChanged += obj4;
				}
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1
		{
			get
			{
				return __C1DockingTabPage1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__C1DockingTabPage1 = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2
		{
			get
			{
				return __C1DockingTabPage2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__C1DockingTabPage2 = value;
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_reserve_by_pet
		{
			get
			{
				return __c1fg_reserve_by_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				global::System.Windows.Forms.MouseEventHandler obj3 = new global::System.Windows.Forms.MouseEventHandler(c1fg_reserve_by_pet_MouseMove);
				C1.Win.C1FlexGrid.RowColEventHandler obj4 = new C1.Win.C1FlexGrid.RowColEventHandler(c1fg_reserve_by_pet_MouseEnterCell);
				if (__c1fg_reserve_by_pet != null)
				{
					__c1fg_reserve_by_pet.MouseEnterCell -= obj4;
					__c1fg_reserve_by_pet.MouseMove -= obj3;
				}
				__c1fg_reserve_by_pet = value;
				if (__c1fg_reserve_by_pet != null)
				{
					__c1fg_reserve_by_pet.MouseEnterCell += obj4;
					__c1fg_reserve_by_pet.MouseMove += obj3;
				}
			}
		}

		internal virtual Panel Panel4
		{
			get
			{
				return __Panel4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Panel4 = value;
			}
		}

		internal virtual Label lbl_p2_title
		{
			get
			{
				return __lbl_p2_title;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__lbl_p2_title = value;
			}
		}

		internal virtual Label Label14
		{
			get
			{
				return __Label14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Label14 = value;
			}
		}

		internal virtual CheckBox cbx_p2_disp_old_data
		{
			get
			{
				return __cbx_p2_disp_old_data;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler obj2 = new global::System.EventHandler(cbx_p2_disp_old_data_CheckedChanged);
				if (__cbx_p2_disp_old_data != null)
				{
					__cbx_p2_disp_old_data.CheckedChanged -= obj2;
				}
				__cbx_p2_disp_old_data = value;
				if (__cbx_p2_disp_old_data != null)
				{
					__cbx_p2_disp_old_data.CheckedChanged += obj2;
				}
			}
		}

		internal virtual ComboBox cbbx_time_minute
		{
			get
			{
				return __cbbx_time_minute;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				global::System.Windows.Forms.KeyPressEventHandler obj7 = new global::System.Windows.Forms.KeyPressEventHandler(cbbx_time_minute_KeyPress);
				global::System.EventHandler obj8 = new global::System.EventHandler(cbbx_time_minute_SelectedIndexChanged);
				global::System.EventHandler obj9 = new global::System.EventHandler(cbbx_time_minute_SelectionChangeCommitted);
				global::System.EventHandler obj10 = new global::System.EventHandler(cbbx_time_minute_TextChanged);
				global::System.EventHandler obj11 = new global::System.EventHandler(cbbx_time_minute_Leave);
				global::System.EventHandler obj12 = new global::System.EventHandler(cbbx_time_minute_Enter);
				if (__cbbx_time_minute != null)
				{
					__cbbx_time_minute.KeyPress -= obj7;
					__cbbx_time_minute.SelectedIndexChanged -= obj8;
					__cbbx_time_minute.SelectionChangeCommitted -= obj9;
					__cbbx_time_minute.TextChanged -= obj10;
					__cbbx_time_minute.Leave -= obj11;
					__cbbx_time_minute.Enter -= obj12;
				}
				__cbbx_time_minute = value;
				if (__cbbx_time_minute != null)
				{
					__cbbx_time_minute.KeyPress += obj7;
					__cbbx_time_minute.SelectedIndexChanged += obj8;
					__cbbx_time_minute.SelectionChangeCommitted += obj9;
					__cbbx_time_minute.TextChanged += obj10;
					__cbbx_time_minute.Leave += obj11;
					__cbbx_time_minute.Enter += obj12;
				}
			}
		}

		internal virtual ComboBox cbbx_time_hour
		{
			get
			{
				return __cbbx_time_hour;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				global::System.Windows.Forms.KeyPressEventHandler obj7 = new global::System.Windows.Forms.KeyPressEventHandler(cbbx_time_hour_KeyPress);
				global::System.EventHandler obj8 = new global::System.EventHandler(cbbx_time_hour_SelectedIndexChanged);
				global::System.EventHandler obj9 = new global::System.EventHandler(cbbx_time_hour_SelectionChangeCommitted);
				global::System.EventHandler obj10 = new global::System.EventHandler(cbbx_time_hour_TextChanged);
				global::System.EventHandler obj11 = new global::System.EventHandler(cbbx_time_hour_Leave);
				global::System.EventHandler obj12 = new global::System.EventHandler(cbbx_time_hour_Enter);
				if (__cbbx_time_hour != null)
				{
					__cbbx_time_hour.KeyPress -= obj7;
					__cbbx_time_hour.SelectedIndexChanged -= obj8;
					__cbbx_time_hour.SelectionChangeCommitted -= obj9;
					__cbbx_time_hour.TextChanged -= obj10;
					__cbbx_time_hour.Leave -= obj11;
					__cbbx_time_hour.Enter -= obj12;
				}
				__cbbx_time_hour = value;
				if (__cbbx_time_hour != null)
				{
					__cbbx_time_hour.KeyPress += obj7;
					__cbbx_time_hour.SelectedIndexChanged += obj8;
					__cbbx_time_hour.SelectionChangeCommitted += obj9;
					__cbbx_time_hour.TextChanged += obj10;
					__cbbx_time_hour.Leave += obj11;
					__cbbx_time_hour.Enter += obj12;
				}
			}
		}

		internal virtual Label Label9
		{
			get
			{
				return __Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Label9 = value;
			}
		}
	}
}
