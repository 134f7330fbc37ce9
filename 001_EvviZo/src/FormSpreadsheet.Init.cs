/*
 * Builds the sales spreadsheet form's controls and joins the few handlers kept beside them. The
 * constructor attaches the Load handler, then creates and lays out the controls in
 * InitializeComponent, then calls JoinHandlers and clearFlags. JoinHandlers subscribes to events
 * on those controls, so that order must stay. Each control sits behind an internal virtual
 * property: btn_home and btn_back move their Click handler when reassigned, and the rest just
 * store the value. Leaving the screen sets MDIParentStart.mode and raises FormHiding through
 * HideForm, which leaves the hiding itself to the subscriber. Dispose releases the component
 * container before the base form.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	// Sales spreadsheet screen (mode 8): the designer part for the controls declared in FormSpreadsheet.cs, and the
	// members MDIParentStart uses (constructor, FormHiding). The constructor and FormHiding are those of
	// a piece the build leaves out, Dispose that of FormSpreadsheet.Designer.cs, also left out (EvviZo.csproj).
	public partial class FormSpreadsheet
	{
		/// <summary>
		/// Add and remove only forward to the FormHidingEvent delegate field. HideForm reads that
		/// field, so a subscriber joined here is the one that runs when btn_home, btn_back or the
		/// closing check's spec-list choice leave the screen.
		/// </summary>
		public event FormSpreadsheet.FormHidingEventHandler FormHiding
		{
			// Synchronized locks the form instance for the call, so two threads adding or removing
			// at once cannot lose one of the two delegate combinations.
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			add
			{
				FormHidingEvent += value;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			remove
			{
				FormHidingEvent -= value;
			}
		}

		/// <summary>
		/// The order matters. InitializeComponent must come before JoinHandlers, because
		/// JoinHandlers subscribes to events on the control properties and would throw
		/// NullReferenceException while they are still null. JoinHandlers runs once per form; a
		/// second call would attach every handler twice, and each click would then run its action
		/// twice.
		/// </summary>
		public FormSpreadsheet()
		{
			// Load fires when the form is first shown, well after the constructor, so the graph is
			// cleared only once the chart created below exists.
			base.Load += new System.EventHandler(this.FormSpreadsheet_Load);
			// InitializeComponent assigns btn_home and btn_back through their properties, so their
			// Click handlers are attached here, not in JoinHandlers.
			InitializeComponent();
			JoinHandlers();
			// clearFlags is called last, with every control and handler already in place.
			clearFlags();
		}

		/// <summary>
		/// components holds the non-control parts built with it, such as C1SizerLight1. The
		/// controls in the form's Controls collection are released by base.Dispose.
		/// </summary>
		[System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				// components is null when InitializeComponent never ran. The check keeps Dispose
				// from throwing in that case, and when disposing is false nothing managed is
				// touched.
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				// The finally block lets the base form release its handle and child controls even
				// when components.Dispose throws.
				base.Dispose(disposing);
			}
		}

		/// <summary>
		/// The graph state is cleared on every Load, before the form is first shown.
		/// </summary>
		private void FormSpreadsheet_Load(object sender, System.EventArgs e)
		{
			clsGraph();
		}

		// The graph holds no series until a range of it is drawn.
		private void clsGraph()
		{
			// Only the first chart group's series are removed; the whole chart is not rebuilt.
			// Invalidate asks for a repaint, so the cleared graph shows at once and not on the
			// next unrelated redraw.
			C1Chart1.ChartGroups[0].ChartData.SeriesList.Clear();
			C1Chart1.Invalidate();
		}

		/// <summary>
		/// BeforeModeChange runs first, then mode is set, then FormHiding is raised. Any FormHiding
		/// subscriber that reads mode therefore already sees MODE_HOME. btn_back_Click and
		/// btn_output_file_Click follow the same three steps with their own mode.
		/// </summary>
		private void btn_home_Click(object sender, EventArgs e)
		{
			global::w.EtcFunction.BeforeModeChange();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
			HideForm(sender, e);
		}

		/// <summary>
		/// Same steps as btn_home_Click, with MODE_SALES as the next mode.
		/// </summary>
		private void btn_back_Click(object sender, EventArgs e)
		{
			global::w.EtcFunction.BeforeModeChange();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SALES;
			HideForm(sender, e);
		}

		/// <summary>
		/// HideForm only raises FormHiding and never hides the form itself. With no subscriber, the
		/// mode still changes but the screen stays.
		/// </summary>
		private void HideForm(object sender, EventArgs e)
		{
			// The delegate is copied to a local first. If the last subscriber is removed on
			// another thread between the null check and the call, the local copy is still non-null
			// and the call cannot throw.
			FormSpreadsheet.FormHidingEventHandler handler = FormHidingEvent;
			if (handler != null)
			{
				handler(sender, e);
			}
		}

		/// <summary>
		/// Unlike most control properties, this setter moves btn_home_Click from the old button to
		/// the new one. Assigning null unhooks it. The MouseLeave and MouseMove handlers added by
		/// JoinHandlers do not move with it and stay on the old instance.
		/// </summary>
		internal virtual System.Windows.Forms.Button btn_home
		{
			get
			{
				return _btn_home;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				// Delegates compare equal by target and method. The -= with this new delegate
				// instance still removes the one added by an earlier set, so reassigning never
				// stacks two handlers on one button.
				System.EventHandler handler = btn_home_Click;
				if (_btn_home != null)
				{
					_btn_home.Click -= handler;
				}
				_btn_home = value;
				if (_btn_home != null)
				{
					_btn_home.Click += handler;
				}
			}
		}

		/// <summary>
		/// A plain property: replacing the grid does not move handlers. In
		/// btn_execlude_sales_Click, grid row number minus Rows.Fixed indexes the rows of rbd, so
		/// that with one fixed row, grid row 1 is rbd.Rows[0]. Its Name is what LoadDaySales passes
		/// to loadSalesTable.
		/// </summary>
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sales_byday { get { return _c1fg_sales_byday; } set { _c1fg_sales_byday = value; } }
		internal virtual System.Windows.Forms.Button btn_sales_byday_detail { get { return _btn_sales_byday_detail; } set { _btn_sales_byday_detail = value; } }
		internal virtual System.Windows.Forms.Button btn_sales_byday { get { return _btn_sales_byday; } set { _btn_sales_byday = value; } }
		internal virtual System.Windows.Forms.Panel pnl_sales_byday_detail { get { return _pnl_sales_byday_detail; } set { _pnl_sales_byday_detail = value; } }
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sales_byday_detail { get { return _c1fg_sales_byday_detail; } set { _c1fg_sales_byday_detail = value; } }
		internal virtual System.Windows.Forms.Button btn_sales_byday_bycust { get { return _btn_sales_byday_bycust; } set { _btn_sales_byday_bycust = value; } }
		internal virtual System.Windows.Forms.Panel pnl_cust_no_byday { get { return _pnl_cust_no_byday; } set { _pnl_cust_no_byday = value; } }
		internal virtual System.Windows.Forms.TextBox tbx_cust_no_byday { get { return _tbx_cust_no_byday; } set { _tbx_cust_no_byday = value; } }
		internal virtual System.Windows.Forms.Panel pnl_sales_byday { get { return _pnl_sales_byday; } set { _pnl_sales_byday = value; } }
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sales_footer_byday { get { return _c1fg_sales_footer_byday; } set { _c1fg_sales_footer_byday = value; } }
		internal virtual System.Windows.Forms.Button btn_execlude_sales { get { return _btn_execlude_sales; } set { _btn_execlude_sales = value; } }
		/// <summary>
		/// The three day, month and year pages get their SelectedIndex from the order they are
		/// added to catab_daymonthyear in InitializeComponent, not from their numbers.
		/// </summary>
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage3 { get { return _C1DockingTabPage3; } set { _C1DockingTabPage3 = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2 { get { return _C1DockingTabPage2; } set { _C1DockingTabPage2 = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1 { get { return _C1DockingTabPage1; } set { _C1DockingTabPage1 = value; } }
		/// <summary>
		/// changeTab, GetRange and btn_print_Click branch on SelectedIndex: 0 day, 1 month, 2 year,
		/// 3 unpaid/deposit. That follows from Controls.Add order: pages 1, 2, 3, then 9. Adding or
		/// reordering a page shifts every one of those branches.
		/// </summary>
		internal virtual C1.Win.C1Command.C1DockingTab catab_daymonthyear { get { return _catab_daymonthyear; } set { _catab_daymonthyear = value; } }
		internal virtual System.Windows.Forms.Panel Panel1 { get { return _Panel1; } set { _Panel1 = value; } }
		internal virtual System.Windows.Forms.Button btn_print { get { return _btn_print; } set { _btn_print = value; } }
		internal virtual System.Windows.Forms.Button btn_csv_export { get { return _btn_csv_export; } set { _btn_csv_export = value; } }
		internal virtual System.Windows.Forms.Button btn_byday { get { return _btn_byday; } set { _btn_byday = value; } }
		internal virtual System.Windows.Forms.Button btn_bymonth { get { return _btn_bymonth; } set { _btn_bymonth = value; } }
		internal virtual System.Windows.Forms.Button btn_byyear { get { return _btn_byyear; } set { _btn_byyear = value; } }
		internal virtual C1.Win.C1Command.C1CommandHolder C1CommandHolder1 { get { return _C1CommandHolder1; } set { _C1CommandHolder1 = value; } }
		internal virtual C1.Win.C1Command.C1ContextMenu C1ContextMenu1 { get { return _C1ContextMenu1; } set { _C1ContextMenu1 = value; } }
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sales_bymonth_bykind { get { return _c1fg_sales_bymonth_bykind; } set { _c1fg_sales_bymonth_bykind = value; } }
		internal virtual System.Windows.Forms.Button btn_sales_bymonth_bykind { get { return _btn_sales_bymonth_bykind; } set { _btn_sales_bymonth_bykind = value; } }
		internal virtual System.Windows.Forms.Button btn_sales_bymonth_total { get { return _btn_sales_bymonth_total; } set { _btn_sales_bymonth_total = value; } }
		internal virtual System.Windows.Forms.Panel pnl_sales_bymonth { get { return _pnl_sales_bymonth; } set { _pnl_sales_bymonth = value; } }
		/// <summary>
		/// Pages are added as bymonth1, bymonth2, bymonth3, so btn_print_Click reads SelectedIndex
		/// 1 as by kind, 2 as by category, and anything else, including -1, as the total.
		/// </summary>
		internal virtual C1.Win.C1Command.C1DockingTab c1tab_bymonth { get { return _c1tab_bymonth; } set { _c1tab_bymonth = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage c1tabpage_bymonth1 { get { return _c1tabpage_bymonth1; } set { _c1tabpage_bymonth1 = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage c1tabpage_bymonth2 { get { return _c1tabpage_bymonth2; } set { _c1tabpage_bymonth2 = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage c1tabpage_bymonth3 { get { return _c1tabpage_bymonth3; } set { _c1tabpage_bymonth3 = value; } }
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sales_bymonth_total { get { return _c1fg_sales_bymonth_total; } set { _c1fg_sales_bymonth_total = value; } }
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_bymonth_total_header { get { return _c1fg_bymonth_total_header; } set { _c1fg_bymonth_total_header = value; } }
		internal virtual System.Windows.Forms.Panel pnl_sales_bymonth_total { get { return _pnl_sales_bymonth_total; } set { _pnl_sales_bymonth_total = value; } }
		internal virtual System.Windows.Forms.Panel pnl_date_bymonth { get { return _pnl_date_bymonth; } set { _pnl_date_bymonth = value; } }
		internal virtual System.Windows.Forms.Label Label1 { get { return _Label1; } set { _Label1 = value; } }
		/// <summary>
		/// Holds a yyyy/MM month, parsed by appending "/01". With a February month, LoadMonthSales
		/// and GetRange end the range at AddMonths(1).AddDays(-1), the 28th, or the 29th in a leap
		/// year. Text that does not parse is replaced with this month by SetDefaultMonth before any
		/// parse in SetMonth and GetRange.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox tbx_date_bymonth { get { return _tbx_date_bymonth; } set { _tbx_date_bymonth = value; } }
		internal virtual System.Windows.Forms.Panel pnl_date_byday { get { return _pnl_date_byday; } set { _pnl_date_byday = value; } }
		internal virtual System.Windows.Forms.Button btn_date_byday { get { return _btn_date_byday; } set { _btn_date_byday = value; } }
		internal virtual System.Windows.Forms.Label Label21 { get { return _Label21; } set { _Label21 = value; } }
		/// <summary>
		/// Holds a yyyy/MM/dd day. SetDay writes it and moves it by whole days. On invalid text,
		/// the previous- and next-day buttons fall back to today instead of failing. GetRange uses
		/// this text as both the begin and the end of the range.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox tbx_date_byday { get { return _tbx_date_byday; } set { _tbx_date_byday = value; } }
		/// <summary>
		/// SelectedIndexChanged reads the sheet again. In day mode, btn_print_Click hands all its
		/// Items to the print setting dialog.
		/// </summary>
		internal virtual System.Windows.Forms.ComboBox cbbx_attending { get { return _cbbx_attending; } set { _cbbx_attending = value; } }
		internal virtual System.Windows.Forms.Label Label5 { get { return _Label5; } set { _Label5 = value; } }
		internal virtual System.Windows.Forms.Panel Panel2 { get { return _Panel2; } set { _Panel2 = value; } }
		internal virtual System.Windows.Forms.NumericUpDown updown_bymonth { get { return _updown_bymonth; } set { _updown_bymonth = value; } }
		internal virtual System.Windows.Forms.Panel pnl_sales_bymonth_bykind { get { return _pnl_sales_bymonth_bykind; } set { _pnl_sales_bymonth_bykind = value; } }
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sales_bymonth_bykind_header { get { return _c1fg_sales_bymonth_bykind_header; } set { _c1fg_sales_bymonth_bykind_header = value; } }
		internal virtual System.Windows.Forms.Panel Panel3 { get { return _Panel3; } set { _Panel3 = value; } }
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sales_bymonth_bycategories_header { get { return _c1fg_sales_bymonth_bycategories_header; } set { _c1fg_sales_bymonth_bycategories_header = value; } }
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sales_bymonth_bycategories { get { return _c1fg_sales_bymonth_bycategories; } set { _c1fg_sales_bymonth_bycategories = value; } }
		internal virtual System.Windows.Forms.Button btn_sales_bymonth_nextpage { get { return _btn_sales_bymonth_nextpage; } set { _btn_sales_bymonth_nextpage = value; } }
		internal virtual System.Windows.Forms.Button btn_sales_bymonth_prevpage { get { return _btn_sales_bymonth_prevpage; } set { _btn_sales_bymonth_prevpage = value; } }
		internal virtual System.Windows.Forms.Label line_kind_2 { get { return _line_kind_2; } set { _line_kind_2 = value; } }
		internal virtual System.Windows.Forms.Label line_kind_1 { get { return _line_kind_1; } set { _line_kind_1 = value; } }
		internal virtual System.Windows.Forms.Label line_categories_1 { get { return _line_categories_1; } set { _line_categories_1 = value; } }
		internal virtual System.Windows.Forms.Label line_categories_2 { get { return _line_categories_2; } set { _line_categories_2 = value; } }
		internal virtual DropDownButton dbtn_sales_bymonth_bycategory { get { return _dbtn_sales_bymonth_bycategory; } set { _dbtn_sales_bymonth_bycategory = value; } }
		internal virtual System.Windows.Forms.Button btn_sales_byyear_etc { get { return _btn_sales_byyear_etc; } set { _btn_sales_byyear_etc = value; } }
		internal virtual System.Windows.Forms.Button btn_sales_byyear_total { get { return _btn_sales_byyear_total; } set { _btn_sales_byyear_total = value; } }
		internal virtual System.Windows.Forms.Panel Panel4 { get { return _Panel4; } set { _Panel4 = value; } }
		internal virtual System.Windows.Forms.Panel Panel5 { get { return _Panel5; } set { _Panel5 = value; } }
		/// <summary>
		/// Holds the first of twelve yyyy/MM months. With month 04, LoadYearSales shows 03 of the
		/// next year as the end month, from AddMonths(11). The date range ends on the last day of
		/// that month, from AddMonths(12).AddDays(-1). Invalid text becomes the month eleven months
		/// back, so the twelve months end with the current one.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox tbx_date_byyear_beginmonth { get { return _tbx_date_byyear_beginmonth; } set { _tbx_date_byyear_beginmonth = value; } }
		internal virtual System.Windows.Forms.NumericUpDown updown_byyear_beginmonth { get { return _updown_byyear_beginmonth; } set { _updown_byyear_beginmonth = value; } }
		internal virtual System.Windows.Forms.Label Label2 { get { return _Label2; } set { _Label2 = value; } }
		internal virtual System.Windows.Forms.Label lbl_date_byyear_endmonth { get { return _lbl_date_byyear_endmonth; } set { _lbl_date_byyear_endmonth = value; } }
		internal virtual System.Windows.Forms.Label Label3 { get { return _Label3; } set { _Label3 = value; } }
		internal virtual System.Windows.Forms.Panel pnl_sales_byyear_total { get { return _pnl_sales_byyear_total; } set { _pnl_sales_byyear_total = value; } }
		/// <summary>
		/// ShowYearPanel sets this tab and pnl_sales_byyear_total to the same visibility, always
		/// the opposite of the etc pair.
		/// </summary>
		internal virtual C1.Win.C1Command.C1DockingTab c1tab_byyear_total { get { return _c1tab_byyear_total; } set { _c1tab_byyear_total = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage4 { get { return _C1DockingTabPage4; } set { _C1DockingTabPage4 = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage5 { get { return _C1DockingTabPage5; } set { _C1DockingTabPage5 = value; } }
		internal virtual System.Windows.Forms.Panel pnl_sales_byyear_etc { get { return _pnl_sales_byyear_etc; } set { _pnl_sales_byyear_etc = value; } }
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sales_byyear_total { get { return _c1fg_sales_byyear_total; } set { _c1fg_sales_byyear_total = value; } }
		/// <summary>
		/// Sits on C1DockingTabPage5 of c1tab_byyear_total. clsGraph empties its first chart group
		/// when the form loads.
		/// </summary>
		internal virtual C1.Win.C1Chart.C1Chart C1Chart1 { get { return _C1Chart1; } set { _C1Chart1 = value; } }
		/// <summary>
		/// SelectedIndex is -1 while no item is chosen. That value still goes to setupByDispType
		/// from both its own handler and every graph option.
		/// </summary>
		internal virtual System.Windows.Forms.ComboBox cbbx_graph_range { get { return _cbbx_graph_range; } set { _cbbx_graph_range = value; } }
		internal virtual System.Windows.Forms.Label Label4 { get { return _Label4; } set { _Label4 = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_graphdata_wosales { get { return _rbtn_graphdata_wosales; } set { _rbtn_graphdata_wosales = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_graphdata_sales { get { return _rbtn_graphdata_sales; } set { _rbtn_graphdata_sales = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_graphdata_sales_and_wosales { get { return _rbtn_graphdata_sales_and_wosales; } set { _rbtn_graphdata_sales_and_wosales = value; } }
		internal virtual System.Windows.Forms.GroupBox GroupBox2 { get { return _GroupBox2; } set { _GroupBox2 = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_graphtype_xyplot { get { return _rbtn_graphtype_xyplot; } set { _rbtn_graphtype_xyplot = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_graphtype_bar { get { return _rbtn_graphtype_bar; } set { _rbtn_graphtype_bar = value; } }
		internal virtual System.Windows.Forms.Panel pnl_graph_range { get { return _pnl_graph_range; } set { _pnl_graph_range = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_graphdata_ins { get { return _rbtn_graphdata_ins; } set { _rbtn_graphdata_ins = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_graphdata_pay_and_ins { get { return _rbtn_graphdata_pay_and_ins; } set { _rbtn_graphdata_pay_and_ins = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_graphdata_pay { get { return _rbtn_graphdata_pay; } set { _rbtn_graphdata_pay = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_graphdatatype_pay_or_ins { get { return _rbtn_graphdatatype_pay_or_ins; } set { _rbtn_graphdatatype_pay_or_ins = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_graphdatatype_sales_or_wosales { get { return _rbtn_graphdatatype_sales_or_wosales; } set { _rbtn_graphdatatype_sales_or_wosales = value; } }
		internal virtual PanelEx pnl_graphdatatype_sales_or_wosales { get { return _pnl_graphdatatype_sales_or_wosales; } set { _pnl_graphdatatype_sales_or_wosales = value; } }
		internal virtual PanelEx pnl_graphdatatype_pay_or_ins { get { return _pnl_graphdatatype_pay_or_ins; } set { _pnl_graphdatatype_pay_or_ins = value; } }
		internal virtual System.Windows.Forms.GroupBox GroupBox1 { get { return _GroupBox1; } set { _GroupBox1 = value; } }
		/// <summary>
		/// btn_print_Click picks the year print from this tab's visibility first. When visible,
		/// SelectedIndex 1 prints by kind, 2 by consultation, and anything else by customer,
		/// matching pages 6, 7, 8 in Controls.Add order.
		/// </summary>
		internal virtual C1.Win.C1Command.C1DockingTab c1tab_byyear_etc { get { return _c1tab_byyear_etc; } set { _c1tab_byyear_etc = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage6 { get { return _C1DockingTabPage6; } set { _C1DockingTabPage6 = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage7 { get { return _C1DockingTabPage7; } set { _C1DockingTabPage7 = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage8 { get { return _C1DockingTabPage8; } set { _C1DockingTabPage8 = value; } }
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sales_byyear_bycust { get { return _c1fg_sales_byyear_bycust; } set { _c1fg_sales_byyear_bycust = value; } }
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sales_byyear_bykind { get { return _c1fg_sales_byyear_bykind; } set { _c1fg_sales_byyear_bykind = value; } }
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sales_byyear_byconsult { get { return _c1fg_sales_byyear_byconsult; } set { _c1fg_sales_byyear_byconsult = value; } }
		internal virtual System.Windows.Forms.Label lbl_date_byyear_etc_rangemonth { get { return _lbl_date_byyear_etc_rangemonth; } set { _lbl_date_byyear_etc_rangemonth = value; } }
		internal virtual System.Windows.Forms.Panel pnl_date_byyear_etc_rangemonth_val { get { return _pnl_date_byyear_etc_rangemonth_val; } set { _pnl_date_byyear_etc_rangemonth_val = value; } }
		internal virtual System.Windows.Forms.NumericUpDown updown_byyear_etc_rangemonth { get { return _updown_byyear_etc_rangemonth; } set { _updown_byyear_etc_rangemonth = value; } }
		internal virtual System.Windows.Forms.Label Label6 { get { return _Label6; } set { _Label6 = value; } }
		internal virtual System.Windows.Forms.Label Label7 { get { return _Label7; } set { _Label7 = value; } }
		internal virtual System.Windows.Forms.GroupBox GroupBox4 { get { return _GroupBox4; } set { _GroupBox4 = value; } }
		internal virtual System.Windows.Forms.Label Label8 { get { return _Label8; } set { _Label8 = value; } }
		internal virtual System.Windows.Forms.GroupBox gbx_sales_byyear_bycust_disporder { get { return _gbx_sales_byyear_bycust_disporder; } set { _gbx_sales_byyear_bycust_disporder = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_byyear_bycust_disporder_count { get { return _rbtn_byyear_bycust_disporder_count; } set { _rbtn_byyear_bycust_disporder_count = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_byyear_bycust_disporder_amount { get { return _rbtn_byyear_bycust_disporder_amount; } set { _rbtn_byyear_bycust_disporder_amount = value; } }
		internal virtual System.Windows.Forms.Panel pnl_sales_byyear_etc_rangemonth { get { return _pnl_sales_byyear_etc_rangemonth; } set { _pnl_sales_byyear_etc_rangemonth = value; } }
		internal virtual System.Windows.Forms.Label Label9 { get { return _Label9; } set { _Label9 = value; } }
		internal virtual System.Windows.Forms.Label Label10 { get { return _Label10; } set { _Label10 = value; } }
		internal virtual System.Windows.Forms.GroupBox GroupBox3 { get { return _GroupBox3; } set { _GroupBox3 = value; } }
		internal virtual System.Windows.Forms.Label Label11 { get { return _Label11; } set { _Label11 = value; } }
		internal virtual System.Windows.Forms.GroupBox GroupBox5 { get { return _GroupBox5; } set { _GroupBox5 = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_byyear_bykind_disporder_count { get { return _rbtn_byyear_bykind_disporder_count; } set { _rbtn_byyear_bykind_disporder_count = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_byyear_bykind_disporder_amount { get { return _rbtn_byyear_bykind_disporder_amount; } set { _rbtn_byyear_bykind_disporder_amount = value; } }
		internal virtual System.Windows.Forms.GroupBox GroupBox6 { get { return _GroupBox6; } set { _GroupBox6 = value; } }
		internal virtual System.Windows.Forms.Label Label13 { get { return _Label13; } set { _Label13 = value; } }
		internal virtual System.Windows.Forms.GroupBox GroupBox7 { get { return _GroupBox7; } set { _GroupBox7 = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_byyear_byconsult_disporder_consultno { get { return _rbtn_byyear_byconsult_disporder_consultno; } set { _rbtn_byyear_byconsult_disporder_consultno = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_byyear_byconsult_disporder_amount { get { return _rbtn_byyear_byconsult_disporder_amount; } set { _rbtn_byyear_byconsult_disporder_amount = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage9 { get { return _C1DockingTabPage9; } set { _C1DockingTabPage9 = value; } }
		internal virtual System.Windows.Forms.Button btn_unpaid { get { return _btn_unpaid; } set { _btn_unpaid = value; } }
		internal virtual System.Windows.Forms.Panel pnl_unpaid_daterange { get { return _pnl_unpaid_daterange; } set { _pnl_unpaid_daterange = value; } }
		internal virtual System.Windows.Forms.Label Label12 { get { return _Label12; } set { _Label12 = value; } }
		/// <summary>
		/// The end day of the unpaid range. ReadUnpaidDeposit passes it only while
		/// rbtn_unpaid_daterange is checked, and GetRange takes it when the unpaid page (index 0)
		/// is selected. The begin is always an empty string.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox tbx_unpaid_daterange { get { return _tbx_unpaid_daterange; } set { _tbx_unpaid_daterange = value; } }
		/// <summary>
		/// Both this button and rbtn_unpaid_all compute Enabled from this button's Checked, so
		/// either event gives the panel the same state.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton rbtn_unpaid_daterange { get { return _rbtn_unpaid_daterange; } set { _rbtn_unpaid_daterange = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_unpaid_all { get { return _rbtn_unpaid_all; } set { _rbtn_unpaid_all = value; } }
		internal virtual System.Windows.Forms.Button btn_unpaid_total { get { return _btn_unpaid_total; } set { _btn_unpaid_total = value; } }
		/// <summary>
		/// Its Name, set in InitializeComponent, is the string ReadUnpaidDeposit hands to
		/// loadSalesTable. Changing the Name changes what loadSalesTable receives.
		/// </summary>
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_unpaid { get { return _c1fg_unpaid; } set { _c1fg_unpaid = value; } }
		internal virtual System.Windows.Forms.GroupBox GroupBox8 { get { return _GroupBox8; } set { _GroupBox8 = value; } }
		internal virtual System.Windows.Forms.Button btn_unpaid_registDB { get { return _btn_unpaid_registDB; } set { _btn_unpaid_registDB = value; } }
		internal virtual System.Windows.Forms.Button btn_unpaid_daterange { get { return _btn_unpaid_daterange; } set { _btn_unpaid_daterange = value; } }
		internal virtual System.Windows.Forms.Label Label34 { get { return _Label34; } set { _Label34 = value; } }
		internal virtual System.Windows.Forms.Label Label14 { get { return _Label14; } set { _Label14 = value; } }
		internal virtual PanelEx PanelEx1 { get { return _PanelEx1; } set { _PanelEx1 = value; } }
		internal virtual System.Windows.Forms.Label lbl_progress_count { get { return _lbl_progress_count; } set { _lbl_progress_count = value; } }
		internal virtual System.Windows.Forms.ProgressBar progbar_load { get { return _progbar_load; } set { _progbar_load = value; } }
		internal virtual System.Windows.Forms.Panel pnl_nd_status { get { return _pnl_nd_status; } set { _pnl_nd_status = value; } }
		internal virtual System.Windows.Forms.Label Label15 { get { return _Label15; } set { _Label15 = value; } }
		internal virtual System.Windows.Forms.Panel pnl_cust_no { get { return _pnl_cust_no; } set { _pnl_cust_no = value; } }
		internal virtual System.Windows.Forms.CheckBox cbx_sales_byyear_bycust_reflect_discount { get { return _cbx_sales_byyear_bycust_reflect_discount; } set { _cbx_sales_byyear_bycust_reflect_discount = value; } }
		internal virtual System.Windows.Forms.CheckBox cbx_byyear_bykind_reflect_discount { get { return _cbx_byyear_bykind_reflect_discount; } set { _cbx_byyear_bykind_reflect_discount = value; } }
		internal virtual System.Windows.Forms.Button btn_disp_opt { get { return _btn_disp_opt; } set { _btn_disp_opt = value; } }
		internal virtual System.Windows.Forms.Label lbl_disp_opt { get { return _lbl_disp_opt; } set { _lbl_disp_opt = value; } }
		internal virtual System.Windows.Forms.Button btn_date_byday_nextday { get { return _btn_date_byday_nextday; } set { _btn_date_byday_nextday = value; } }
		internal virtual System.Windows.Forms.Button btn_date_byday_prevday { get { return _btn_date_byday_prevday; } set { _btn_date_byday_prevday = value; } }
		internal virtual System.Windows.Forms.Button btn_date_byday_today { get { return _btn_date_byday_today; } set { _btn_date_byday_today = value; } }
		/// <summary>
		/// Shown exactly while isDispExclude is true after the filter dialog closes with OK.
		/// </summary>
		internal virtual System.Windows.Forms.Label lbl_exclude_msg { get { return _lbl_exclude_msg; } set { _lbl_exclude_msg = value; } }

		/// <summary>
		/// Same handler-moving setter as btn_home, for btn_back_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button btn_back
		{
			get
			{
				return _btn_back;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = btn_back_Click;
				if (_btn_back != null)
				{
					_btn_back.Click -= handler;
				}
				_btn_back = value;
				if (_btn_back != null)
				{
					_btn_back.Click += handler;
				}
			}
		}

		/// <summary>
		/// CheckedChanged runs SheetOption_Changed, reading the sheet again with the new setting.
		/// </summary>
		internal virtual System.Windows.Forms.CheckBox cbx_sales_byday_disp_old_sales { get { return _cbx_sales_byday_disp_old_sales; } set { _cbx_sales_byday_disp_old_sales = value; } }
		internal virtual System.Windows.Forms.Button btn_dummy { get { return _btn_dummy; } set { _btn_dummy = value; } }
		internal virtual System.Windows.Forms.Label Label16 { get { return _Label16; } set { _Label16 = value; } }
		internal virtual System.Windows.Forms.Label Label17 { get { return _Label17; } set { _Label17 = value; } }
		internal virtual System.Windows.Forms.Label Label18 { get { return _Label18; } set { _Label18 = value; } }
		internal virtual System.Windows.Forms.Panel Panel6 { get { return _Panel6; } set { _Panel6 = value; } }
		internal virtual System.Windows.Forms.TextBox tbx_byyear_bycust_prt_range { get { return _tbx_byyear_bycust_prt_range; } set { _tbx_byyear_bycust_prt_range = value; } }
		internal virtual System.Windows.Forms.NumericUpDown updown_byyear_bycust_prt_range { get { return _updown_byyear_bycust_prt_range; } set { _updown_byyear_bycust_prt_range = value; } }
		/// <summary>
		/// The customer number dialog opens at this button's lower left corner in screen
		/// coordinates, from PointToScreen of (0, Height).
		/// </summary>
		internal virtual System.Windows.Forms.Button btn_sales_byday_chg_cust_no { get { return _btn_sales_byday_chg_cust_no; } set { _btn_sales_byday_chg_cust_no = value; } }
		internal virtual System.Windows.Forms.Panel Panel7 { get { return _Panel7; } set { _Panel7 = value; } }
		internal virtual System.Windows.Forms.TextBox tbx_byyear_bypetkind_prt_range { get { return _tbx_byyear_bypetkind_prt_range; } set { _tbx_byyear_bypetkind_prt_range = value; } }
		internal virtual System.Windows.Forms.NumericUpDown updown_byyear_bykind_prt_range { get { return _updown_byyear_bykind_prt_range; } set { _updown_byyear_bykind_prt_range = value; } }
		internal virtual System.Windows.Forms.Panel Panel8 { get { return _Panel8; } set { _Panel8 = value; } }
		internal virtual System.Windows.Forms.TextBox tbx_byyear_byconsult_prt_range { get { return _tbx_byyear_byconsult_prt_range; } set { _tbx_byyear_byconsult_prt_range = value; } }
		internal virtual System.Windows.Forms.NumericUpDown updown_byyear_byconsult_prt_range { get { return _updown_byyear_byconsult_prt_range; } set { _updown_byyear_byconsult_prt_range = value; } }
		/// <summary>
		/// Built with the components container, so Dispose releases it through components.Dispose.
		/// </summary>
		internal virtual C1.Win.C1Sizer.C1SizerLight C1SizerLight1 { get { return _C1SizerLight1; } set { _C1SizerLight1 = value; } }
		internal virtual C1.C1Excel.C1XLBook C1XLBook1 { get { return _C1XLBook1; } set { _C1XLBook1 = value; } }
		internal virtual System.Windows.Forms.GroupBox GroupBox9 { get { return _GroupBox9; } set { _GroupBox9 = value; } }
		internal virtual System.Windows.Forms.Label Label19 { get { return _Label19; } set { _Label19 = value; } }
		/// <summary>
		/// btn_output_file_Click uses .xls only while this is checked. In every other case,
		/// including neither button checked, it uses .csv.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton rbtn_fileoutput_xls { get { return _rbtn_fileoutput_xls; } set { _rbtn_fileoutput_xls = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_fileoutput_csv { get { return _rbtn_fileoutput_csv; } set { _rbtn_fileoutput_csv = value; } }
		internal virtual System.Windows.Forms.Button btn_output_file { get { return _btn_output_file; } set { _btn_output_file = value; } }
		internal virtual System.Windows.Forms.Panel pnl_spread1 { get { return _pnl_spread1; } set { _pnl_spread1 = value; } }
		internal virtual System.Windows.Forms.Label Label20 { get { return _Label20; } set { _Label20 = value; } }
		internal virtual System.Windows.Forms.Label Label22 { get { return _Label22; } set { _Label22 = value; } }
		internal virtual System.Windows.Forms.Panel pnl_DEBUG_multi_clinic { get { return _pnl_DEBUG_multi_clinic; } set { _pnl_DEBUG_multi_clinic = value; } }
		internal virtual System.Windows.Forms.Label Label30 { get { return _Label30; } set { _Label30 = value; } }
		internal virtual System.Windows.Forms.Label lbl_multi_clinic_no_anicom { get { return _lbl_multi_clinic_no_anicom; } set { _lbl_multi_clinic_no_anicom = value; } }
		internal virtual System.Windows.Forms.CheckBox cbx_DEBUG_multi_clinic { get { return _cbx_DEBUG_multi_clinic; } set { _cbx_DEBUG_multi_clinic = value; } }
		internal virtual System.Windows.Forms.Panel pnl_unpaid_deposit { get { return _pnl_unpaid_deposit; } set { _pnl_unpaid_deposit = value; } }
		/// <summary>
		/// Index 0 is the unpaid page (10) and 1 the deposit page (11). btn_print_Click adds this
		/// index to 3, giving mode 3 for unpaid and mode 4, its default case, for deposit.
		/// </summary>
		internal virtual C1.Win.C1Command.C1DockingTab c1tab_unpaid_deposit { get { return _c1tab_unpaid_deposit; } set { _c1tab_unpaid_deposit = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage10 { get { return _C1DockingTabPage10; } set { _C1DockingTabPage10 = value; } }
		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage11 { get { return _C1DockingTabPage11; } set { _C1DockingTabPage11 = value; } }
		internal virtual System.Windows.Forms.Panel pnl_spread1_deposit { get { return _pnl_spread1_deposit; } set { _pnl_spread1_deposit = value; } }
		internal virtual System.Windows.Forms.Label Label28 { get { return _Label28; } set { _Label28 = value; } }
		internal virtual System.Windows.Forms.Label Label29 { get { return _Label29; } set { _Label29 = value; } }
		/// <summary>
		/// Its Name is what ReadUnpaidDeposit passes to loadSalesTable for the deposit total.
		/// </summary>
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_deposit { get { return _c1fg_deposit; } set { _c1fg_deposit = value; } }
		internal virtual System.Windows.Forms.GroupBox GroupBox11 { get { return _GroupBox11; } set { _GroupBox11 = value; } }
		internal virtual System.Windows.Forms.Panel pnl_deposit_daterange { get { return _pnl_deposit_daterange; } set { _pnl_deposit_daterange = value; } }
		internal virtual System.Windows.Forms.Label Label31 { get { return _Label31; } set { _Label31 = value; } }
		/// <summary>
		/// The end day of the deposit range. GetRange uses it whenever c1tab_unpaid_deposit is not
		/// on index 0.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox tbx_deposit_daterange { get { return _tbx_deposit_daterange; } set { _tbx_deposit_daterange = value; } }
		internal virtual System.Windows.Forms.Button btn_deposit_daterange { get { return _btn_deposit_daterange; } set { _btn_deposit_daterange = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_deposit_daterange { get { return _rbtn_deposit_daterange; } set { _rbtn_deposit_daterange = value; } }
		internal virtual System.Windows.Forms.RadioButton rbtn_deposit_all { get { return _rbtn_deposit_all; } set { _rbtn_deposit_all = value; } }
		internal virtual System.Windows.Forms.Button btn_deposit_total { get { return _btn_deposit_total; } set { _btn_deposit_total = value; } }

		/// <summary>
		/// Steps in order: create every control, suspend layout on the containers, set properties,
		/// add children, then ResumeLayout(false) in the same order. Suspending stops a layout pass
		/// after each Add, and false leaves the layout to the next natural pass. Controls are
		/// assigned through their properties, so btn_home and btn_back get their Click handlers
		/// here. components is created first because C1SizerLight1 takes it in its constructor.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.btn_home = new System.Windows.Forms.Button();
			this.c1fg_sales_byday = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.btn_sales_byday_detail = new System.Windows.Forms.Button();
			this.btn_sales_byday = new System.Windows.Forms.Button();
			this.pnl_sales_byday_detail = new System.Windows.Forms.Panel();
			this.c1fg_sales_byday_detail = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.btn_sales_byday_bycust = new System.Windows.Forms.Button();
			this.pnl_cust_no_byday = new System.Windows.Forms.Panel();
			this.tbx_cust_no_byday = new System.Windows.Forms.TextBox();
			this.pnl_sales_byday = new System.Windows.Forms.Panel();
			this.c1fg_sales_footer_byday = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.btn_execlude_sales = new System.Windows.Forms.Button();
			this.C1DockingTabPage3 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			this.catab_daymonthyear = new C1.Win.C1Command.C1DockingTab();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_print = new System.Windows.Forms.Button();
			this.btn_csv_export = new System.Windows.Forms.Button();
			this.btn_byday = new System.Windows.Forms.Button();
			this.btn_bymonth = new System.Windows.Forms.Button();
			this.btn_byyear = new System.Windows.Forms.Button();
			this.C1CommandHolder1 = new C1.Win.C1Command.C1CommandHolder();
			this.C1ContextMenu1 = new C1.Win.C1Command.C1ContextMenu();
			this.c1fg_sales_bymonth_bykind = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.btn_sales_bymonth_bykind = new System.Windows.Forms.Button();
			this.btn_sales_bymonth_total = new System.Windows.Forms.Button();
			this.pnl_sales_bymonth = new System.Windows.Forms.Panel();
			this.c1tab_bymonth = new C1.Win.C1Command.C1DockingTab();
			this.c1tabpage_bymonth1 = new C1.Win.C1Command.C1DockingTabPage();
			this.c1tabpage_bymonth2 = new C1.Win.C1Command.C1DockingTabPage();
			this.c1tabpage_bymonth3 = new C1.Win.C1Command.C1DockingTabPage();
			this.c1fg_sales_bymonth_total = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_bymonth_total_header = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.pnl_sales_bymonth_total = new System.Windows.Forms.Panel();
			this.pnl_date_bymonth = new System.Windows.Forms.Panel();
			this.Label1 = new System.Windows.Forms.Label();
			this.tbx_date_bymonth = new System.Windows.Forms.TextBox();
			this.pnl_date_byday = new System.Windows.Forms.Panel();
			this.btn_date_byday = new System.Windows.Forms.Button();
			this.Label21 = new System.Windows.Forms.Label();
			this.tbx_date_byday = new System.Windows.Forms.TextBox();
			this.cbbx_attending = new System.Windows.Forms.ComboBox();
			this.Label5 = new System.Windows.Forms.Label();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.updown_bymonth = new System.Windows.Forms.NumericUpDown();
			this.pnl_sales_bymonth_bykind = new System.Windows.Forms.Panel();
			this.c1fg_sales_bymonth_bykind_header = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.Panel3 = new System.Windows.Forms.Panel();
			this.c1fg_sales_bymonth_bycategories_header = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_sales_bymonth_bycategories = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.btn_sales_bymonth_nextpage = new System.Windows.Forms.Button();
			this.btn_sales_bymonth_prevpage = new System.Windows.Forms.Button();
			this.line_kind_2 = new System.Windows.Forms.Label();
			this.line_kind_1 = new System.Windows.Forms.Label();
			this.line_categories_1 = new System.Windows.Forms.Label();
			this.line_categories_2 = new System.Windows.Forms.Label();
			this.dbtn_sales_bymonth_bycategory = new DropDownButton();
			this.btn_sales_byyear_etc = new System.Windows.Forms.Button();
			this.btn_sales_byyear_total = new System.Windows.Forms.Button();
			this.Panel4 = new System.Windows.Forms.Panel();
			this.Panel5 = new System.Windows.Forms.Panel();
			this.tbx_date_byyear_beginmonth = new System.Windows.Forms.TextBox();
			this.updown_byyear_beginmonth = new System.Windows.Forms.NumericUpDown();
			this.Label2 = new System.Windows.Forms.Label();
			this.lbl_date_byyear_endmonth = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.pnl_sales_byyear_total = new System.Windows.Forms.Panel();
			this.c1tab_byyear_total = new C1.Win.C1Command.C1DockingTab();
			this.C1DockingTabPage4 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1DockingTabPage5 = new C1.Win.C1Command.C1DockingTabPage();
			this.pnl_sales_byyear_etc = new System.Windows.Forms.Panel();
			this.c1fg_sales_byyear_total = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.C1Chart1 = new C1.Win.C1Chart.C1Chart();
			this.cbbx_graph_range = new System.Windows.Forms.ComboBox();
			this.Label4 = new System.Windows.Forms.Label();
			this.rbtn_graphdata_wosales = new System.Windows.Forms.RadioButton();
			this.rbtn_graphdata_sales = new System.Windows.Forms.RadioButton();
			this.rbtn_graphdata_sales_and_wosales = new System.Windows.Forms.RadioButton();
			this.GroupBox2 = new System.Windows.Forms.GroupBox();
			this.rbtn_graphtype_xyplot = new System.Windows.Forms.RadioButton();
			this.rbtn_graphtype_bar = new System.Windows.Forms.RadioButton();
			this.pnl_graph_range = new System.Windows.Forms.Panel();
			this.rbtn_graphdata_ins = new System.Windows.Forms.RadioButton();
			this.rbtn_graphdata_pay_and_ins = new System.Windows.Forms.RadioButton();
			this.rbtn_graphdata_pay = new System.Windows.Forms.RadioButton();
			this.rbtn_graphdatatype_pay_or_ins = new System.Windows.Forms.RadioButton();
			this.rbtn_graphdatatype_sales_or_wosales = new System.Windows.Forms.RadioButton();
			this.pnl_graphdatatype_sales_or_wosales = new PanelEx();
			this.pnl_graphdatatype_pay_or_ins = new PanelEx();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.c1tab_byyear_etc = new C1.Win.C1Command.C1DockingTab();
			this.C1DockingTabPage6 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1DockingTabPage7 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1DockingTabPage8 = new C1.Win.C1Command.C1DockingTabPage();
			this.c1fg_sales_byyear_bycust = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_sales_byyear_bykind = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_sales_byyear_byconsult = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.lbl_date_byyear_etc_rangemonth = new System.Windows.Forms.Label();
			this.pnl_date_byyear_etc_rangemonth_val = new System.Windows.Forms.Panel();
			this.updown_byyear_etc_rangemonth = new System.Windows.Forms.NumericUpDown();
			this.Label6 = new System.Windows.Forms.Label();
			this.Label7 = new System.Windows.Forms.Label();
			this.GroupBox4 = new System.Windows.Forms.GroupBox();
			this.Label8 = new System.Windows.Forms.Label();
			this.gbx_sales_byyear_bycust_disporder = new System.Windows.Forms.GroupBox();
			this.rbtn_byyear_bycust_disporder_count = new System.Windows.Forms.RadioButton();
			this.rbtn_byyear_bycust_disporder_amount = new System.Windows.Forms.RadioButton();
			this.pnl_sales_byyear_etc_rangemonth = new System.Windows.Forms.Panel();
			this.Label9 = new System.Windows.Forms.Label();
			this.Label10 = new System.Windows.Forms.Label();
			this.GroupBox3 = new System.Windows.Forms.GroupBox();
			this.Label11 = new System.Windows.Forms.Label();
			this.GroupBox5 = new System.Windows.Forms.GroupBox();
			this.rbtn_byyear_bykind_disporder_count = new System.Windows.Forms.RadioButton();
			this.rbtn_byyear_bykind_disporder_amount = new System.Windows.Forms.RadioButton();
			this.GroupBox6 = new System.Windows.Forms.GroupBox();
			this.Label13 = new System.Windows.Forms.Label();
			this.GroupBox7 = new System.Windows.Forms.GroupBox();
			this.rbtn_byyear_byconsult_disporder_consultno = new System.Windows.Forms.RadioButton();
			this.rbtn_byyear_byconsult_disporder_amount = new System.Windows.Forms.RadioButton();
			this.C1DockingTabPage9 = new C1.Win.C1Command.C1DockingTabPage();
			this.btn_unpaid = new System.Windows.Forms.Button();
			this.pnl_unpaid_daterange = new System.Windows.Forms.Panel();
			this.Label12 = new System.Windows.Forms.Label();
			this.tbx_unpaid_daterange = new System.Windows.Forms.TextBox();
			this.rbtn_unpaid_daterange = new System.Windows.Forms.RadioButton();
			this.rbtn_unpaid_all = new System.Windows.Forms.RadioButton();
			this.btn_unpaid_total = new System.Windows.Forms.Button();
			this.c1fg_unpaid = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.GroupBox8 = new System.Windows.Forms.GroupBox();
			this.btn_unpaid_registDB = new System.Windows.Forms.Button();
			this.btn_unpaid_daterange = new System.Windows.Forms.Button();
			this.Label34 = new System.Windows.Forms.Label();
			this.Label14 = new System.Windows.Forms.Label();
			this.PanelEx1 = new PanelEx();
			this.lbl_progress_count = new System.Windows.Forms.Label();
			this.progbar_load = new System.Windows.Forms.ProgressBar();
			this.pnl_nd_status = new System.Windows.Forms.Panel();
			this.Label15 = new System.Windows.Forms.Label();
			this.pnl_cust_no = new System.Windows.Forms.Panel();
			this.cbx_sales_byyear_bycust_reflect_discount = new System.Windows.Forms.CheckBox();
			this.cbx_byyear_bykind_reflect_discount = new System.Windows.Forms.CheckBox();
			this.btn_disp_opt = new System.Windows.Forms.Button();
			this.lbl_disp_opt = new System.Windows.Forms.Label();
			this.btn_date_byday_nextday = new System.Windows.Forms.Button();
			this.btn_date_byday_prevday = new System.Windows.Forms.Button();
			this.btn_date_byday_today = new System.Windows.Forms.Button();
			this.lbl_exclude_msg = new System.Windows.Forms.Label();
			this.btn_back = new System.Windows.Forms.Button();
			this.cbx_sales_byday_disp_old_sales = new System.Windows.Forms.CheckBox();
			this.btn_dummy = new System.Windows.Forms.Button();
			this.Label16 = new System.Windows.Forms.Label();
			this.Label17 = new System.Windows.Forms.Label();
			this.Label18 = new System.Windows.Forms.Label();
			this.Panel6 = new System.Windows.Forms.Panel();
			this.tbx_byyear_bycust_prt_range = new System.Windows.Forms.TextBox();
			this.updown_byyear_bycust_prt_range = new System.Windows.Forms.NumericUpDown();
			this.btn_sales_byday_chg_cust_no = new System.Windows.Forms.Button();
			this.Panel7 = new System.Windows.Forms.Panel();
			this.tbx_byyear_bypetkind_prt_range = new System.Windows.Forms.TextBox();
			this.updown_byyear_bykind_prt_range = new System.Windows.Forms.NumericUpDown();
			this.Panel8 = new System.Windows.Forms.Panel();
			this.tbx_byyear_byconsult_prt_range = new System.Windows.Forms.TextBox();
			this.updown_byyear_byconsult_prt_range = new System.Windows.Forms.NumericUpDown();
			this.C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight(this.components);
			this.C1XLBook1 = new C1.C1Excel.C1XLBook();
			this.GroupBox9 = new System.Windows.Forms.GroupBox();
			this.Label19 = new System.Windows.Forms.Label();
			this.rbtn_fileoutput_xls = new System.Windows.Forms.RadioButton();
			this.rbtn_fileoutput_csv = new System.Windows.Forms.RadioButton();
			this.btn_output_file = new System.Windows.Forms.Button();
			this.pnl_spread1 = new System.Windows.Forms.Panel();
			this.Label20 = new System.Windows.Forms.Label();
			this.Label22 = new System.Windows.Forms.Label();
			this.pnl_DEBUG_multi_clinic = new System.Windows.Forms.Panel();
			this.Label30 = new System.Windows.Forms.Label();
			this.lbl_multi_clinic_no_anicom = new System.Windows.Forms.Label();
			this.cbx_DEBUG_multi_clinic = new System.Windows.Forms.CheckBox();
			this.pnl_unpaid_deposit = new System.Windows.Forms.Panel();
			this.c1tab_unpaid_deposit = new C1.Win.C1Command.C1DockingTab();
			this.C1DockingTabPage10 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1DockingTabPage11 = new C1.Win.C1Command.C1DockingTabPage();
			this.pnl_spread1_deposit = new System.Windows.Forms.Panel();
			this.Label28 = new System.Windows.Forms.Label();
			this.Label29 = new System.Windows.Forms.Label();
			this.c1fg_deposit = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.GroupBox11 = new System.Windows.Forms.GroupBox();
			this.pnl_deposit_daterange = new System.Windows.Forms.Panel();
			this.Label31 = new System.Windows.Forms.Label();
			this.tbx_deposit_daterange = new System.Windows.Forms.TextBox();
			this.btn_deposit_daterange = new System.Windows.Forms.Button();
			this.rbtn_deposit_daterange = new System.Windows.Forms.RadioButton();
			this.rbtn_deposit_all = new System.Windows.Forms.RadioButton();
			this.btn_deposit_total = new System.Windows.Forms.Button();
			this.C1DockingTabPage1.SuspendLayout();
			this.pnl_sales_byday_detail.SuspendLayout();
			this.catab_daymonthyear.SuspendLayout();
			this.c1tabpage_bymonth2.SuspendLayout();
			this.C1DockingTabPage2.SuspendLayout();
			this.c1tab_bymonth.SuspendLayout();
			this.c1tabpage_bymonth1.SuspendLayout();
			this.c1tabpage_bymonth3.SuspendLayout();
			this.C1DockingTabPage3.SuspendLayout();
			this.c1tab_byyear_total.SuspendLayout();
			this.C1DockingTabPage4.SuspendLayout();
			this.C1DockingTabPage5.SuspendLayout();
			this.c1tab_byyear_etc.SuspendLayout();
			this.C1DockingTabPage6.SuspendLayout();
			this.C1DockingTabPage7.SuspendLayout();
			this.C1DockingTabPage8.SuspendLayout();
			this.C1DockingTabPage10.SuspendLayout();
			this.C1DockingTabPage9.SuspendLayout();
			this.c1tab_unpaid_deposit.SuspendLayout();
			this.C1DockingTabPage11.SuspendLayout();
			this.SuspendLayout();
			//
			// btn_home
			//
			this.btn_home.Location = new System.Drawing.Point(12, 12);
			this.btn_home.Name = "btn_home";
			this.btn_home.Size = new System.Drawing.Size(100, 30);
			this.btn_home.Text = "ホーム";
			//
			// btn_execlude_sales
			//
			this.btn_execlude_sales.Location = new System.Drawing.Point(120, 12);
			this.btn_execlude_sales.Name = "btn_execlude_sales";
			this.btn_execlude_sales.Size = new System.Drawing.Size(100, 30);
			this.btn_execlude_sales.Text = "売上除外";
			//
			// catab_daymonthyear
			//
			this.catab_daymonthyear.Controls.Add(this.C1DockingTabPage1);
			this.catab_daymonthyear.Controls.Add(this.C1DockingTabPage2);
			this.catab_daymonthyear.Controls.Add(this.C1DockingTabPage3);
			this.catab_daymonthyear.Controls.Add(this.C1DockingTabPage9);
			this.catab_daymonthyear.Location = new System.Drawing.Point(12, 50);
			this.catab_daymonthyear.Name = "catab_daymonthyear";
			this.catab_daymonthyear.Size = new System.Drawing.Size(1240, 700);
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 758);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(300, 200);
			//
			// btn_print
			//
			this.btn_print.Location = new System.Drawing.Point(320, 758);
			this.btn_print.Name = "btn_print";
			this.btn_print.Size = new System.Drawing.Size(100, 30);
			this.btn_print.Text = "印刷";
			//
			// btn_csv_export
			//
			this.btn_csv_export.Location = new System.Drawing.Point(428, 758);
			this.btn_csv_export.Name = "btn_csv_export";
			this.btn_csv_export.Size = new System.Drawing.Size(100, 30);
			this.btn_csv_export.Text = "CSV出力";
			//
			// btn_byday
			//
			this.btn_byday.Location = new System.Drawing.Point(536, 758);
			this.btn_byday.Name = "btn_byday";
			this.btn_byday.Size = new System.Drawing.Size(100, 30);
			this.btn_byday.Text = "日別";
			//
			// btn_bymonth
			//
			this.btn_bymonth.Location = new System.Drawing.Point(644, 758);
			this.btn_bymonth.Name = "btn_bymonth";
			this.btn_bymonth.Size = new System.Drawing.Size(100, 30);
			this.btn_bymonth.Text = "月別";
			//
			// btn_byyear
			//
			this.btn_byyear.Location = new System.Drawing.Point(752, 758);
			this.btn_byyear.Name = "btn_byyear";
			this.btn_byyear.Size = new System.Drawing.Size(100, 30);
			this.btn_byyear.Text = "年別";
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(860, 758);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			this.Label1.Text = "";
			//
			// Label21
			//
			this.Label21.Location = new System.Drawing.Point(968, 758);
			this.Label21.Name = "Label21";
			this.Label21.Size = new System.Drawing.Size(100, 20);
			this.Label21.Text = "";
			//
			// cbbx_attending
			//
			this.cbbx_attending.Location = new System.Drawing.Point(1076, 758);
			this.cbbx_attending.Name = "cbbx_attending";
			this.cbbx_attending.Size = new System.Drawing.Size(160, 23);
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(12, 966);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			this.Label5.Text = "";
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(120, 966);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(300, 200);
			//
			// Panel3
			//
			this.Panel3.Location = new System.Drawing.Point(428, 966);
			this.Panel3.Name = "Panel3";
			this.Panel3.Size = new System.Drawing.Size(300, 200);
			//
			// line_kind_2
			//
			this.line_kind_2.Location = new System.Drawing.Point(736, 966);
			this.line_kind_2.Name = "line_kind_2";
			this.line_kind_2.Size = new System.Drawing.Size(100, 20);
			this.line_kind_2.Text = "";
			//
			// line_kind_1
			//
			this.line_kind_1.Location = new System.Drawing.Point(844, 966);
			this.line_kind_1.Name = "line_kind_1";
			this.line_kind_1.Size = new System.Drawing.Size(100, 20);
			this.line_kind_1.Text = "";
			//
			// line_categories_1
			//
			this.line_categories_1.Location = new System.Drawing.Point(952, 966);
			this.line_categories_1.Name = "line_categories_1";
			this.line_categories_1.Size = new System.Drawing.Size(100, 20);
			this.line_categories_1.Text = "";
			//
			// line_categories_2
			//
			this.line_categories_2.Location = new System.Drawing.Point(1060, 966);
			this.line_categories_2.Name = "line_categories_2";
			this.line_categories_2.Size = new System.Drawing.Size(100, 20);
			this.line_categories_2.Text = "";
			//
			// Panel4
			//
			this.Panel4.Location = new System.Drawing.Point(12, 1174);
			this.Panel4.Name = "Panel4";
			this.Panel4.Size = new System.Drawing.Size(300, 200);
			//
			// Panel5
			//
			this.Panel5.Location = new System.Drawing.Point(320, 1174);
			this.Panel5.Name = "Panel5";
			this.Panel5.Size = new System.Drawing.Size(300, 200);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(628, 1174);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			this.Label2.Text = "～";
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(736, 1174);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			this.Label3.Text = "";
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(844, 1174);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			this.Label4.Text = "";
			//
			// GroupBox2
			//
			this.GroupBox2.Location = new System.Drawing.Point(952, 1174);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Size = new System.Drawing.Size(300, 150);
			this.GroupBox2.Text = "";
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(12, 1382);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(300, 150);
			this.GroupBox1.Text = "";
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(320, 1382);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			this.Label6.Text = "";
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(428, 1382);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			this.Label7.Text = "";
			//
			// GroupBox4
			//
			this.GroupBox4.Location = new System.Drawing.Point(536, 1382);
			this.GroupBox4.Name = "GroupBox4";
			this.GroupBox4.Size = new System.Drawing.Size(300, 150);
			this.GroupBox4.Text = "";
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(844, 1382);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			this.Label8.Text = "";
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(952, 1382);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			this.Label9.Text = "";
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(1060, 1382);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			this.Label10.Text = "";
			//
			// GroupBox3
			//
			this.GroupBox3.Location = new System.Drawing.Point(12, 1540);
			this.GroupBox3.Name = "GroupBox3";
			this.GroupBox3.Size = new System.Drawing.Size(300, 150);
			this.GroupBox3.Text = "";
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(320, 1540);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(100, 20);
			this.Label11.Text = "";
			//
			// GroupBox5
			//
			this.GroupBox5.Location = new System.Drawing.Point(428, 1540);
			this.GroupBox5.Name = "GroupBox5";
			this.GroupBox5.Size = new System.Drawing.Size(300, 150);
			this.GroupBox5.Text = "";
			//
			// GroupBox6
			//
			this.GroupBox6.Location = new System.Drawing.Point(736, 1540);
			this.GroupBox6.Name = "GroupBox6";
			this.GroupBox6.Size = new System.Drawing.Size(300, 150);
			this.GroupBox6.Text = "";
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(1044, 1540);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			this.Label13.Text = "";
			//
			// GroupBox7
			//
			this.GroupBox7.Location = new System.Drawing.Point(12, 1698);
			this.GroupBox7.Name = "GroupBox7";
			this.GroupBox7.Size = new System.Drawing.Size(300, 150);
			this.GroupBox7.Text = "";
			//
			// btn_unpaid
			//
			this.btn_unpaid.Location = new System.Drawing.Point(320, 1698);
			this.btn_unpaid.Name = "btn_unpaid";
			this.btn_unpaid.Size = new System.Drawing.Size(100, 30);
			this.btn_unpaid.Text = "未収金";
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(428, 1698);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(100, 20);
			this.Label12.Text = "まで";
			//
			// GroupBox8
			//
			this.GroupBox8.Location = new System.Drawing.Point(536, 1698);
			this.GroupBox8.Name = "GroupBox8";
			this.GroupBox8.Size = new System.Drawing.Size(300, 150);
			this.GroupBox8.Text = "";
			//
			// Label34
			//
			this.Label34.Location = new System.Drawing.Point(844, 1698);
			this.Label34.Name = "Label34";
			this.Label34.Size = new System.Drawing.Size(100, 20);
			this.Label34.Text = "";
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(952, 1698);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			this.Label14.Text = "";
			//
			// PanelEx1
			//
			this.PanelEx1.Location = new System.Drawing.Point(12, 1856);
			this.PanelEx1.Name = "PanelEx1";
			this.PanelEx1.Size = new System.Drawing.Size(300, 200);
			//
			// lbl_progress_count
			//
			this.lbl_progress_count.Location = new System.Drawing.Point(320, 1856);
			this.lbl_progress_count.Name = "lbl_progress_count";
			this.lbl_progress_count.Size = new System.Drawing.Size(100, 20);
			this.lbl_progress_count.Text = "";
			//
			// progbar_load
			//
			this.progbar_load.Location = new System.Drawing.Point(428, 1856);
			this.progbar_load.Name = "progbar_load";
			this.progbar_load.Size = new System.Drawing.Size(300, 20);
			//
			// pnl_nd_status
			//
			this.pnl_nd_status.Location = new System.Drawing.Point(736, 1856);
			this.pnl_nd_status.Name = "pnl_nd_status";
			this.pnl_nd_status.Size = new System.Drawing.Size(300, 200);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(1044, 1856);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			this.Label15.Text = "";
			//
			// pnl_cust_no
			//
			this.pnl_cust_no.Location = new System.Drawing.Point(12, 2064);
			this.pnl_cust_no.Name = "pnl_cust_no";
			this.pnl_cust_no.Size = new System.Drawing.Size(300, 200);
			//
			// btn_disp_opt
			//
			this.btn_disp_opt.Location = new System.Drawing.Point(320, 2064);
			this.btn_disp_opt.Name = "btn_disp_opt";
			this.btn_disp_opt.Size = new System.Drawing.Size(100, 30);
			this.btn_disp_opt.Text = "表示設定";
			//
			// lbl_disp_opt
			//
			this.lbl_disp_opt.Location = new System.Drawing.Point(428, 2064);
			this.lbl_disp_opt.Name = "lbl_disp_opt";
			this.lbl_disp_opt.Size = new System.Drawing.Size(100, 20);
			this.lbl_disp_opt.Text = "";
			//
			// lbl_exclude_msg
			//
			this.lbl_exclude_msg.Location = new System.Drawing.Point(536, 2064);
			this.lbl_exclude_msg.Name = "lbl_exclude_msg";
			this.lbl_exclude_msg.Size = new System.Drawing.Size(100, 20);
			this.lbl_exclude_msg.Text = "除外した売上を表示しています";
			//
			// btn_back
			//
			this.btn_back.Location = new System.Drawing.Point(644, 2064);
			this.btn_back.Name = "btn_back";
			this.btn_back.Size = new System.Drawing.Size(100, 30);
			this.btn_back.Text = "戻る";
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(752, 2064);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(100, 30);
			this.btn_dummy.Text = "";
			//
			// Label16
			//
			this.Label16.Location = new System.Drawing.Point(860, 2064);
			this.Label16.Name = "Label16";
			this.Label16.Size = new System.Drawing.Size(100, 20);
			this.Label16.Text = "";
			//
			// Label17
			//
			this.Label17.Location = new System.Drawing.Point(968, 2064);
			this.Label17.Name = "Label17";
			this.Label17.Size = new System.Drawing.Size(100, 20);
			this.Label17.Text = "";
			//
			// Label18
			//
			this.Label18.Location = new System.Drawing.Point(1076, 2064);
			this.Label18.Name = "Label18";
			this.Label18.Size = new System.Drawing.Size(100, 20);
			this.Label18.Text = "";
			//
			// Panel6
			//
			this.Panel6.Location = new System.Drawing.Point(12, 2272);
			this.Panel6.Name = "Panel6";
			this.Panel6.Size = new System.Drawing.Size(300, 200);
			//
			// Panel7
			//
			this.Panel7.Location = new System.Drawing.Point(320, 2272);
			this.Panel7.Name = "Panel7";
			this.Panel7.Size = new System.Drawing.Size(300, 200);
			//
			// Panel8
			//
			this.Panel8.Location = new System.Drawing.Point(628, 2272);
			this.Panel8.Name = "Panel8";
			this.Panel8.Size = new System.Drawing.Size(300, 200);
			//
			// GroupBox9
			//
			this.GroupBox9.Location = new System.Drawing.Point(936, 2272);
			this.GroupBox9.Name = "GroupBox9";
			this.GroupBox9.Size = new System.Drawing.Size(300, 150);
			this.GroupBox9.Text = "";
			//
			// Label19
			//
			this.Label19.Location = new System.Drawing.Point(12, 2480);
			this.Label19.Name = "Label19";
			this.Label19.Size = new System.Drawing.Size(100, 20);
			this.Label19.Text = "";
			//
			// rbtn_fileoutput_xls
			//
			this.rbtn_fileoutput_xls.Location = new System.Drawing.Point(120, 2480);
			this.rbtn_fileoutput_xls.Name = "rbtn_fileoutput_xls";
			this.rbtn_fileoutput_xls.Size = new System.Drawing.Size(140, 22);
			this.rbtn_fileoutput_xls.Text = "Excel";
			//
			// rbtn_fileoutput_csv
			//
			this.rbtn_fileoutput_csv.Location = new System.Drawing.Point(268, 2480);
			this.rbtn_fileoutput_csv.Name = "rbtn_fileoutput_csv";
			this.rbtn_fileoutput_csv.Size = new System.Drawing.Size(140, 22);
			this.rbtn_fileoutput_csv.Text = "CSV";
			//
			// btn_output_file
			//
			this.btn_output_file.Location = new System.Drawing.Point(416, 2480);
			this.btn_output_file.Name = "btn_output_file";
			this.btn_output_file.Size = new System.Drawing.Size(100, 30);
			this.btn_output_file.Text = "ファイル出力";
			//
			// pnl_spread1
			//
			this.pnl_spread1.Location = new System.Drawing.Point(524, 2480);
			this.pnl_spread1.Name = "pnl_spread1";
			this.pnl_spread1.Size = new System.Drawing.Size(300, 200);
			//
			// Label20
			//
			this.Label20.Location = new System.Drawing.Point(832, 2480);
			this.Label20.Name = "Label20";
			this.Label20.Size = new System.Drawing.Size(100, 20);
			this.Label20.Text = "";
			//
			// Label22
			//
			this.Label22.Location = new System.Drawing.Point(940, 2480);
			this.Label22.Name = "Label22";
			this.Label22.Size = new System.Drawing.Size(100, 20);
			this.Label22.Text = "";
			//
			// pnl_DEBUG_multi_clinic
			//
			this.pnl_DEBUG_multi_clinic.Location = new System.Drawing.Point(12, 2688);
			this.pnl_DEBUG_multi_clinic.Name = "pnl_DEBUG_multi_clinic";
			this.pnl_DEBUG_multi_clinic.Size = new System.Drawing.Size(300, 200);
			//
			// Label30
			//
			this.Label30.Location = new System.Drawing.Point(320, 2688);
			this.Label30.Name = "Label30";
			this.Label30.Size = new System.Drawing.Size(100, 20);
			this.Label30.Text = "";
			//
			// lbl_multi_clinic_no_anicom
			//
			this.lbl_multi_clinic_no_anicom.Location = new System.Drawing.Point(428, 2688);
			this.lbl_multi_clinic_no_anicom.Name = "lbl_multi_clinic_no_anicom";
			this.lbl_multi_clinic_no_anicom.Size = new System.Drawing.Size(100, 20);
			this.lbl_multi_clinic_no_anicom.Text = "";
			//
			// cbx_DEBUG_multi_clinic
			//
			this.cbx_DEBUG_multi_clinic.Location = new System.Drawing.Point(536, 2688);
			this.cbx_DEBUG_multi_clinic.Name = "cbx_DEBUG_multi_clinic";
			this.cbx_DEBUG_multi_clinic.Size = new System.Drawing.Size(140, 22);
			this.cbx_DEBUG_multi_clinic.Text = "";
			//
			// Label28
			//
			this.Label28.Location = new System.Drawing.Point(684, 2688);
			this.Label28.Name = "Label28";
			this.Label28.Size = new System.Drawing.Size(100, 20);
			this.Label28.Text = "";
			//
			// Label29
			//
			this.Label29.Location = new System.Drawing.Point(792, 2688);
			this.Label29.Name = "Label29";
			this.Label29.Size = new System.Drawing.Size(100, 20);
			this.Label29.Text = "";
			//
			// GroupBox11
			//
			this.GroupBox11.Location = new System.Drawing.Point(900, 2688);
			this.GroupBox11.Name = "GroupBox11";
			this.GroupBox11.Size = new System.Drawing.Size(300, 150);
			this.GroupBox11.Text = "";
			//
			// Label31
			//
			this.Label31.Location = new System.Drawing.Point(12, 2896);
			this.Label31.Name = "Label31";
			this.Label31.Size = new System.Drawing.Size(100, 20);
			this.Label31.Text = "まで";
			//
			// C1DockingTabPage3
			//
			this.C1DockingTabPage3.Controls.Add(this.btn_sales_byyear_etc);
			this.C1DockingTabPage3.Controls.Add(this.btn_sales_byyear_total);
			this.C1DockingTabPage3.Controls.Add(this.tbx_date_byyear_beginmonth);
			this.C1DockingTabPage3.Controls.Add(this.updown_byyear_beginmonth);
			this.C1DockingTabPage3.Controls.Add(this.lbl_date_byyear_endmonth);
			this.C1DockingTabPage3.Controls.Add(this.pnl_sales_byyear_total);
			this.C1DockingTabPage3.Controls.Add(this.c1tab_byyear_total);
			this.C1DockingTabPage3.Controls.Add(this.pnl_sales_byyear_etc);
			this.C1DockingTabPage3.Controls.Add(this.cbbx_graph_range);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_graphdata_wosales);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_graphdata_sales);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_graphdata_sales_and_wosales);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_graphtype_xyplot);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_graphtype_bar);
			this.C1DockingTabPage3.Controls.Add(this.pnl_graph_range);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_graphdata_ins);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_graphdata_pay_and_ins);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_graphdata_pay);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_graphdatatype_pay_or_ins);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_graphdatatype_sales_or_wosales);
			this.C1DockingTabPage3.Controls.Add(this.pnl_graphdatatype_sales_or_wosales);
			this.C1DockingTabPage3.Controls.Add(this.pnl_graphdatatype_pay_or_ins);
			this.C1DockingTabPage3.Controls.Add(this.c1tab_byyear_etc);
			this.C1DockingTabPage3.Controls.Add(this.lbl_date_byyear_etc_rangemonth);
			this.C1DockingTabPage3.Controls.Add(this.pnl_date_byyear_etc_rangemonth_val);
			this.C1DockingTabPage3.Controls.Add(this.updown_byyear_etc_rangemonth);
			this.C1DockingTabPage3.Controls.Add(this.gbx_sales_byyear_bycust_disporder);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_byyear_bycust_disporder_count);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_byyear_bycust_disporder_amount);
			this.C1DockingTabPage3.Controls.Add(this.pnl_sales_byyear_etc_rangemonth);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_byyear_bykind_disporder_count);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_byyear_bykind_disporder_amount);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_byyear_byconsult_disporder_consultno);
			this.C1DockingTabPage3.Controls.Add(this.rbtn_byyear_byconsult_disporder_amount);
			this.C1DockingTabPage3.Controls.Add(this.cbx_sales_byyear_bycust_reflect_discount);
			this.C1DockingTabPage3.Controls.Add(this.cbx_byyear_bykind_reflect_discount);
			this.C1DockingTabPage3.Controls.Add(this.tbx_byyear_bycust_prt_range);
			this.C1DockingTabPage3.Controls.Add(this.updown_byyear_bycust_prt_range);
			this.C1DockingTabPage3.Controls.Add(this.tbx_byyear_bypetkind_prt_range);
			this.C1DockingTabPage3.Controls.Add(this.updown_byyear_bykind_prt_range);
			this.C1DockingTabPage3.Controls.Add(this.tbx_byyear_byconsult_prt_range);
			this.C1DockingTabPage3.Controls.Add(this.updown_byyear_byconsult_prt_range);
			this.C1DockingTabPage3.Name = "C1DockingTabPage3";
			this.C1DockingTabPage3.Size = new System.Drawing.Size(1230, 670);
			this.C1DockingTabPage3.Text = "年別";
			//
			// C1DockingTabPage2
			//
			this.C1DockingTabPage2.Controls.Add(this.btn_sales_bymonth_bykind);
			this.C1DockingTabPage2.Controls.Add(this.btn_sales_bymonth_total);
			this.C1DockingTabPage2.Controls.Add(this.pnl_sales_bymonth);
			this.C1DockingTabPage2.Controls.Add(this.c1tab_bymonth);
			this.C1DockingTabPage2.Controls.Add(this.pnl_sales_bymonth_total);
			this.C1DockingTabPage2.Controls.Add(this.pnl_date_bymonth);
			this.C1DockingTabPage2.Controls.Add(this.tbx_date_bymonth);
			this.C1DockingTabPage2.Controls.Add(this.updown_bymonth);
			this.C1DockingTabPage2.Controls.Add(this.pnl_sales_bymonth_bykind);
			this.C1DockingTabPage2.Controls.Add(this.btn_sales_bymonth_nextpage);
			this.C1DockingTabPage2.Controls.Add(this.btn_sales_bymonth_prevpage);
			this.C1DockingTabPage2.Name = "C1DockingTabPage2";
			this.C1DockingTabPage2.Size = new System.Drawing.Size(1230, 670);
			this.C1DockingTabPage2.Text = "月別";
			//
			// C1DockingTabPage1
			//
			this.C1DockingTabPage1.Controls.Add(this.c1fg_sales_byday);
			this.C1DockingTabPage1.Controls.Add(this.btn_sales_byday_detail);
			this.C1DockingTabPage1.Controls.Add(this.btn_sales_byday);
			this.C1DockingTabPage1.Controls.Add(this.pnl_sales_byday_detail);
			this.C1DockingTabPage1.Controls.Add(this.btn_sales_byday_bycust);
			this.C1DockingTabPage1.Controls.Add(this.pnl_cust_no_byday);
			this.C1DockingTabPage1.Controls.Add(this.tbx_cust_no_byday);
			this.C1DockingTabPage1.Controls.Add(this.pnl_sales_byday);
			this.C1DockingTabPage1.Controls.Add(this.c1fg_sales_footer_byday);
			this.C1DockingTabPage1.Controls.Add(this.pnl_date_byday);
			this.C1DockingTabPage1.Controls.Add(this.btn_date_byday);
			this.C1DockingTabPage1.Controls.Add(this.tbx_date_byday);
			this.C1DockingTabPage1.Controls.Add(this.btn_date_byday_nextday);
			this.C1DockingTabPage1.Controls.Add(this.btn_date_byday_prevday);
			this.C1DockingTabPage1.Controls.Add(this.btn_date_byday_today);
			this.C1DockingTabPage1.Controls.Add(this.cbx_sales_byday_disp_old_sales);
			this.C1DockingTabPage1.Controls.Add(this.btn_sales_byday_chg_cust_no);
			this.C1DockingTabPage1.Name = "C1DockingTabPage1";
			this.C1DockingTabPage1.Size = new System.Drawing.Size(1230, 670);
			this.C1DockingTabPage1.Text = "日別";
			//
			// C1DockingTabPage9
			//
			this.C1DockingTabPage9.Controls.Add(this.c1tab_unpaid_deposit);
			this.C1DockingTabPage9.Name = "C1DockingTabPage9";
			this.C1DockingTabPage9.Size = new System.Drawing.Size(1230, 670);
			this.C1DockingTabPage9.Text = "未収金・預り金";
			//
			// btn_sales_byyear_etc
			//
			this.btn_sales_byyear_etc.Location = new System.Drawing.Point(12, 12);
			this.btn_sales_byyear_etc.Name = "btn_sales_byyear_etc";
			this.btn_sales_byyear_etc.Size = new System.Drawing.Size(100, 30);
			this.btn_sales_byyear_etc.Text = "その他集計";
			//
			// btn_sales_byyear_total
			//
			this.btn_sales_byyear_total.Location = new System.Drawing.Point(120, 12);
			this.btn_sales_byyear_total.Name = "btn_sales_byyear_total";
			this.btn_sales_byyear_total.Size = new System.Drawing.Size(100, 30);
			this.btn_sales_byyear_total.Text = "合計";
			//
			// tbx_date_byyear_beginmonth
			//
			this.tbx_date_byyear_beginmonth.Location = new System.Drawing.Point(228, 12);
			this.tbx_date_byyear_beginmonth.Name = "tbx_date_byyear_beginmonth";
			this.tbx_date_byyear_beginmonth.Size = new System.Drawing.Size(120, 23);
			//
			// updown_byyear_beginmonth
			//
			this.updown_byyear_beginmonth.Location = new System.Drawing.Point(356, 12);
			this.updown_byyear_beginmonth.Name = "updown_byyear_beginmonth";
			this.updown_byyear_beginmonth.Size = new System.Drawing.Size(60, 23);
			//
			// lbl_date_byyear_endmonth
			//
			this.lbl_date_byyear_endmonth.Location = new System.Drawing.Point(424, 12);
			this.lbl_date_byyear_endmonth.Name = "lbl_date_byyear_endmonth";
			this.lbl_date_byyear_endmonth.Size = new System.Drawing.Size(100, 20);
			this.lbl_date_byyear_endmonth.Text = "";
			//
			// pnl_sales_byyear_total
			//
			this.pnl_sales_byyear_total.Location = new System.Drawing.Point(532, 12);
			this.pnl_sales_byyear_total.Name = "pnl_sales_byyear_total";
			this.pnl_sales_byyear_total.Size = new System.Drawing.Size(300, 200);
			//
			// c1tab_byyear_total
			//
			this.c1tab_byyear_total.Controls.Add(this.C1DockingTabPage4);
			this.c1tab_byyear_total.Controls.Add(this.C1DockingTabPage5);
			this.c1tab_byyear_total.Location = new System.Drawing.Point(12, 220);
			this.c1tab_byyear_total.Name = "c1tab_byyear_total";
			this.c1tab_byyear_total.Size = new System.Drawing.Size(600, 500);
			//
			// pnl_sales_byyear_etc
			//
			this.pnl_sales_byyear_etc.Location = new System.Drawing.Point(620, 220);
			this.pnl_sales_byyear_etc.Name = "pnl_sales_byyear_etc";
			this.pnl_sales_byyear_etc.Size = new System.Drawing.Size(300, 200);
			//
			// cbbx_graph_range
			//
			this.cbbx_graph_range.Location = new System.Drawing.Point(928, 220);
			this.cbbx_graph_range.Name = "cbbx_graph_range";
			this.cbbx_graph_range.Size = new System.Drawing.Size(160, 23);
			//
			// rbtn_graphdata_wosales
			//
			this.rbtn_graphdata_wosales.Location = new System.Drawing.Point(12, 728);
			this.rbtn_graphdata_wosales.Name = "rbtn_graphdata_wosales";
			this.rbtn_graphdata_wosales.Size = new System.Drawing.Size(140, 22);
			this.rbtn_graphdata_wosales.Text = "売上外";
			//
			// rbtn_graphdata_sales
			//
			this.rbtn_graphdata_sales.Location = new System.Drawing.Point(160, 728);
			this.rbtn_graphdata_sales.Name = "rbtn_graphdata_sales";
			this.rbtn_graphdata_sales.Size = new System.Drawing.Size(140, 22);
			this.rbtn_graphdata_sales.Text = "売上";
			//
			// rbtn_graphdata_sales_and_wosales
			//
			this.rbtn_graphdata_sales_and_wosales.Location = new System.Drawing.Point(308, 728);
			this.rbtn_graphdata_sales_and_wosales.Name = "rbtn_graphdata_sales_and_wosales";
			this.rbtn_graphdata_sales_and_wosales.Size = new System.Drawing.Size(140, 22);
			this.rbtn_graphdata_sales_and_wosales.Text = "売上＋売上外";
			//
			// rbtn_graphtype_xyplot
			//
			this.rbtn_graphtype_xyplot.Location = new System.Drawing.Point(456, 728);
			this.rbtn_graphtype_xyplot.Name = "rbtn_graphtype_xyplot";
			this.rbtn_graphtype_xyplot.Size = new System.Drawing.Size(140, 22);
			this.rbtn_graphtype_xyplot.Text = "折れ線グラフ";
			//
			// rbtn_graphtype_bar
			//
			this.rbtn_graphtype_bar.Location = new System.Drawing.Point(604, 728);
			this.rbtn_graphtype_bar.Name = "rbtn_graphtype_bar";
			this.rbtn_graphtype_bar.Size = new System.Drawing.Size(140, 22);
			this.rbtn_graphtype_bar.Text = "棒グラフ";
			//
			// pnl_graph_range
			//
			this.pnl_graph_range.Location = new System.Drawing.Point(752, 728);
			this.pnl_graph_range.Name = "pnl_graph_range";
			this.pnl_graph_range.Size = new System.Drawing.Size(300, 200);
			//
			// rbtn_graphdata_ins
			//
			this.rbtn_graphdata_ins.Location = new System.Drawing.Point(1060, 728);
			this.rbtn_graphdata_ins.Name = "rbtn_graphdata_ins";
			this.rbtn_graphdata_ins.Size = new System.Drawing.Size(140, 22);
			this.rbtn_graphdata_ins.Text = "保険";
			//
			// rbtn_graphdata_pay_and_ins
			//
			this.rbtn_graphdata_pay_and_ins.Location = new System.Drawing.Point(12, 936);
			this.rbtn_graphdata_pay_and_ins.Name = "rbtn_graphdata_pay_and_ins";
			this.rbtn_graphdata_pay_and_ins.Size = new System.Drawing.Size(140, 22);
			this.rbtn_graphdata_pay_and_ins.Text = "支払＋保険";
			//
			// rbtn_graphdata_pay
			//
			this.rbtn_graphdata_pay.Location = new System.Drawing.Point(160, 936);
			this.rbtn_graphdata_pay.Name = "rbtn_graphdata_pay";
			this.rbtn_graphdata_pay.Size = new System.Drawing.Size(140, 22);
			this.rbtn_graphdata_pay.Text = "支払";
			//
			// rbtn_graphdatatype_pay_or_ins
			//
			this.rbtn_graphdatatype_pay_or_ins.Location = new System.Drawing.Point(308, 936);
			this.rbtn_graphdatatype_pay_or_ins.Name = "rbtn_graphdatatype_pay_or_ins";
			this.rbtn_graphdatatype_pay_or_ins.Size = new System.Drawing.Size(140, 22);
			this.rbtn_graphdatatype_pay_or_ins.Text = "支払・保険";
			//
			// rbtn_graphdatatype_sales_or_wosales
			//
			this.rbtn_graphdatatype_sales_or_wosales.Location = new System.Drawing.Point(456, 936);
			this.rbtn_graphdatatype_sales_or_wosales.Name = "rbtn_graphdatatype_sales_or_wosales";
			this.rbtn_graphdatatype_sales_or_wosales.Size = new System.Drawing.Size(140, 22);
			this.rbtn_graphdatatype_sales_or_wosales.Text = "売上・売上外";
			//
			// pnl_graphdatatype_sales_or_wosales
			//
			this.pnl_graphdatatype_sales_or_wosales.Location = new System.Drawing.Point(604, 936);
			this.pnl_graphdatatype_sales_or_wosales.Name = "pnl_graphdatatype_sales_or_wosales";
			this.pnl_graphdatatype_sales_or_wosales.Size = new System.Drawing.Size(300, 200);
			//
			// pnl_graphdatatype_pay_or_ins
			//
			this.pnl_graphdatatype_pay_or_ins.Location = new System.Drawing.Point(912, 936);
			this.pnl_graphdatatype_pay_or_ins.Name = "pnl_graphdatatype_pay_or_ins";
			this.pnl_graphdatatype_pay_or_ins.Size = new System.Drawing.Size(300, 200);
			//
			// c1tab_byyear_etc
			//
			this.c1tab_byyear_etc.Controls.Add(this.C1DockingTabPage6);
			this.c1tab_byyear_etc.Controls.Add(this.C1DockingTabPage7);
			this.c1tab_byyear_etc.Controls.Add(this.C1DockingTabPage8);
			this.c1tab_byyear_etc.Location = new System.Drawing.Point(12, 1144);
			this.c1tab_byyear_etc.Name = "c1tab_byyear_etc";
			this.c1tab_byyear_etc.Size = new System.Drawing.Size(600, 500);
			//
			// lbl_date_byyear_etc_rangemonth
			//
			this.lbl_date_byyear_etc_rangemonth.Location = new System.Drawing.Point(620, 1144);
			this.lbl_date_byyear_etc_rangemonth.Name = "lbl_date_byyear_etc_rangemonth";
			this.lbl_date_byyear_etc_rangemonth.Size = new System.Drawing.Size(100, 20);
			this.lbl_date_byyear_etc_rangemonth.Text = "期間";
			//
			// pnl_date_byyear_etc_rangemonth_val
			//
			this.pnl_date_byyear_etc_rangemonth_val.Location = new System.Drawing.Point(728, 1144);
			this.pnl_date_byyear_etc_rangemonth_val.Name = "pnl_date_byyear_etc_rangemonth_val";
			this.pnl_date_byyear_etc_rangemonth_val.Size = new System.Drawing.Size(300, 200);
			//
			// updown_byyear_etc_rangemonth
			//
			this.updown_byyear_etc_rangemonth.Location = new System.Drawing.Point(1036, 1144);
			this.updown_byyear_etc_rangemonth.Name = "updown_byyear_etc_rangemonth";
			this.updown_byyear_etc_rangemonth.Size = new System.Drawing.Size(60, 23);
			//
			// gbx_sales_byyear_bycust_disporder
			//
			this.gbx_sales_byyear_bycust_disporder.Location = new System.Drawing.Point(12, 1652);
			this.gbx_sales_byyear_bycust_disporder.Name = "gbx_sales_byyear_bycust_disporder";
			this.gbx_sales_byyear_bycust_disporder.Size = new System.Drawing.Size(300, 150);
			this.gbx_sales_byyear_bycust_disporder.Text = "表示順";
			//
			// rbtn_byyear_bycust_disporder_count
			//
			this.rbtn_byyear_bycust_disporder_count.Location = new System.Drawing.Point(320, 1652);
			this.rbtn_byyear_bycust_disporder_count.Name = "rbtn_byyear_bycust_disporder_count";
			this.rbtn_byyear_bycust_disporder_count.Size = new System.Drawing.Size(140, 22);
			this.rbtn_byyear_bycust_disporder_count.Text = "件数順";
			//
			// rbtn_byyear_bycust_disporder_amount
			//
			this.rbtn_byyear_bycust_disporder_amount.Location = new System.Drawing.Point(468, 1652);
			this.rbtn_byyear_bycust_disporder_amount.Name = "rbtn_byyear_bycust_disporder_amount";
			this.rbtn_byyear_bycust_disporder_amount.Size = new System.Drawing.Size(140, 22);
			this.rbtn_byyear_bycust_disporder_amount.Text = "金額順";
			//
			// pnl_sales_byyear_etc_rangemonth
			//
			this.pnl_sales_byyear_etc_rangemonth.Location = new System.Drawing.Point(616, 1652);
			this.pnl_sales_byyear_etc_rangemonth.Name = "pnl_sales_byyear_etc_rangemonth";
			this.pnl_sales_byyear_etc_rangemonth.Size = new System.Drawing.Size(300, 200);
			//
			// rbtn_byyear_bykind_disporder_count
			//
			this.rbtn_byyear_bykind_disporder_count.Location = new System.Drawing.Point(924, 1652);
			this.rbtn_byyear_bykind_disporder_count.Name = "rbtn_byyear_bykind_disporder_count";
			this.rbtn_byyear_bykind_disporder_count.Size = new System.Drawing.Size(140, 22);
			this.rbtn_byyear_bykind_disporder_count.Text = "件数順";
			//
			// rbtn_byyear_bykind_disporder_amount
			//
			this.rbtn_byyear_bykind_disporder_amount.Location = new System.Drawing.Point(1072, 1652);
			this.rbtn_byyear_bykind_disporder_amount.Name = "rbtn_byyear_bykind_disporder_amount";
			this.rbtn_byyear_bykind_disporder_amount.Size = new System.Drawing.Size(140, 22);
			this.rbtn_byyear_bykind_disporder_amount.Text = "金額順";
			//
			// rbtn_byyear_byconsult_disporder_consultno
			//
			this.rbtn_byyear_byconsult_disporder_consultno.Location = new System.Drawing.Point(12, 1860);
			this.rbtn_byyear_byconsult_disporder_consultno.Name = "rbtn_byyear_byconsult_disporder_consultno";
			this.rbtn_byyear_byconsult_disporder_consultno.Size = new System.Drawing.Size(140, 22);
			this.rbtn_byyear_byconsult_disporder_consultno.Text = "診療番号順";
			//
			// rbtn_byyear_byconsult_disporder_amount
			//
			this.rbtn_byyear_byconsult_disporder_amount.Location = new System.Drawing.Point(160, 1860);
			this.rbtn_byyear_byconsult_disporder_amount.Name = "rbtn_byyear_byconsult_disporder_amount";
			this.rbtn_byyear_byconsult_disporder_amount.Size = new System.Drawing.Size(140, 22);
			this.rbtn_byyear_byconsult_disporder_amount.Text = "金額順";
			//
			// cbx_sales_byyear_bycust_reflect_discount
			//
			this.cbx_sales_byyear_bycust_reflect_discount.Location = new System.Drawing.Point(308, 1860);
			this.cbx_sales_byyear_bycust_reflect_discount.Name = "cbx_sales_byyear_bycust_reflect_discount";
			this.cbx_sales_byyear_bycust_reflect_discount.Size = new System.Drawing.Size(140, 22);
			this.cbx_sales_byyear_bycust_reflect_discount.Text = "値引きを反映";
			//
			// cbx_byyear_bykind_reflect_discount
			//
			this.cbx_byyear_bykind_reflect_discount.Location = new System.Drawing.Point(456, 1860);
			this.cbx_byyear_bykind_reflect_discount.Name = "cbx_byyear_bykind_reflect_discount";
			this.cbx_byyear_bykind_reflect_discount.Size = new System.Drawing.Size(140, 22);
			this.cbx_byyear_bykind_reflect_discount.Text = "値引きを反映";
			//
			// tbx_byyear_bycust_prt_range
			//
			this.tbx_byyear_bycust_prt_range.Location = new System.Drawing.Point(604, 1860);
			this.tbx_byyear_bycust_prt_range.Name = "tbx_byyear_bycust_prt_range";
			this.tbx_byyear_bycust_prt_range.Size = new System.Drawing.Size(120, 23);
			//
			// updown_byyear_bycust_prt_range
			//
			this.updown_byyear_bycust_prt_range.Location = new System.Drawing.Point(732, 1860);
			this.updown_byyear_bycust_prt_range.Name = "updown_byyear_bycust_prt_range";
			this.updown_byyear_bycust_prt_range.Size = new System.Drawing.Size(60, 23);
			//
			// tbx_byyear_bypetkind_prt_range
			//
			this.tbx_byyear_bypetkind_prt_range.Location = new System.Drawing.Point(800, 1860);
			this.tbx_byyear_bypetkind_prt_range.Name = "tbx_byyear_bypetkind_prt_range";
			this.tbx_byyear_bypetkind_prt_range.Size = new System.Drawing.Size(120, 23);
			//
			// updown_byyear_bykind_prt_range
			//
			this.updown_byyear_bykind_prt_range.Location = new System.Drawing.Point(928, 1860);
			this.updown_byyear_bykind_prt_range.Name = "updown_byyear_bykind_prt_range";
			this.updown_byyear_bykind_prt_range.Size = new System.Drawing.Size(60, 23);
			//
			// tbx_byyear_byconsult_prt_range
			//
			this.tbx_byyear_byconsult_prt_range.Location = new System.Drawing.Point(996, 1860);
			this.tbx_byyear_byconsult_prt_range.Name = "tbx_byyear_byconsult_prt_range";
			this.tbx_byyear_byconsult_prt_range.Size = new System.Drawing.Size(120, 23);
			//
			// updown_byyear_byconsult_prt_range
			//
			this.updown_byyear_byconsult_prt_range.Location = new System.Drawing.Point(1124, 1860);
			this.updown_byyear_byconsult_prt_range.Name = "updown_byyear_byconsult_prt_range";
			this.updown_byyear_byconsult_prt_range.Size = new System.Drawing.Size(60, 23);
			//
			// C1DockingTabPage4
			//
			this.C1DockingTabPage4.Controls.Add(this.c1fg_sales_byyear_total);
			this.C1DockingTabPage4.Name = "C1DockingTabPage4";
			this.C1DockingTabPage4.Size = new System.Drawing.Size(590, 470);
			this.C1DockingTabPage4.Text = "合計";
			//
			// C1DockingTabPage5
			//
			this.C1DockingTabPage5.Controls.Add(this.C1Chart1);
			this.C1DockingTabPage5.Name = "C1DockingTabPage5";
			this.C1DockingTabPage5.Size = new System.Drawing.Size(590, 470);
			this.C1DockingTabPage5.Text = "グラフ";
			//
			// c1fg_sales_byyear_total
			//
			this.c1fg_sales_byyear_total.Location = new System.Drawing.Point(12, 12);
			this.c1fg_sales_byyear_total.Name = "c1fg_sales_byyear_total";
			this.c1fg_sales_byyear_total.Size = new System.Drawing.Size(560, 440);
			//
			// C1Chart1
			//
			this.C1Chart1.Location = new System.Drawing.Point(12, 12);
			this.C1Chart1.Name = "C1Chart1";
			this.C1Chart1.Size = new System.Drawing.Size(560, 440);
			//
			// C1DockingTabPage6
			//
			this.C1DockingTabPage6.Controls.Add(this.c1fg_sales_byyear_bycust);
			this.C1DockingTabPage6.Name = "C1DockingTabPage6";
			this.C1DockingTabPage6.Size = new System.Drawing.Size(590, 470);
			this.C1DockingTabPage6.Text = "飼主別";
			//
			// C1DockingTabPage7
			//
			this.C1DockingTabPage7.Controls.Add(this.c1fg_sales_byyear_bykind);
			this.C1DockingTabPage7.Name = "C1DockingTabPage7";
			this.C1DockingTabPage7.Size = new System.Drawing.Size(590, 470);
			this.C1DockingTabPage7.Text = "種類別";
			//
			// C1DockingTabPage8
			//
			this.C1DockingTabPage8.Controls.Add(this.c1fg_sales_byyear_byconsult);
			this.C1DockingTabPage8.Name = "C1DockingTabPage8";
			this.C1DockingTabPage8.Size = new System.Drawing.Size(590, 470);
			this.C1DockingTabPage8.Text = "診療別";
			//
			// c1fg_sales_byyear_bycust
			//
			this.c1fg_sales_byyear_bycust.Location = new System.Drawing.Point(12, 12);
			this.c1fg_sales_byyear_bycust.Name = "c1fg_sales_byyear_bycust";
			this.c1fg_sales_byyear_bycust.Size = new System.Drawing.Size(560, 440);
			//
			// c1fg_sales_byyear_bykind
			//
			this.c1fg_sales_byyear_bykind.Location = new System.Drawing.Point(12, 12);
			this.c1fg_sales_byyear_bykind.Name = "c1fg_sales_byyear_bykind";
			this.c1fg_sales_byyear_bykind.Size = new System.Drawing.Size(560, 440);
			//
			// c1fg_sales_byyear_byconsult
			//
			this.c1fg_sales_byyear_byconsult.Location = new System.Drawing.Point(12, 12);
			this.c1fg_sales_byyear_byconsult.Name = "c1fg_sales_byyear_byconsult";
			this.c1fg_sales_byyear_byconsult.Size = new System.Drawing.Size(560, 440);
			//
			// btn_sales_bymonth_bykind
			//
			this.btn_sales_bymonth_bykind.Location = new System.Drawing.Point(12, 12);
			this.btn_sales_bymonth_bykind.Name = "btn_sales_bymonth_bykind";
			this.btn_sales_bymonth_bykind.Size = new System.Drawing.Size(100, 30);
			this.btn_sales_bymonth_bykind.Text = "種類別";
			//
			// btn_sales_bymonth_total
			//
			this.btn_sales_bymonth_total.Location = new System.Drawing.Point(120, 12);
			this.btn_sales_bymonth_total.Name = "btn_sales_bymonth_total";
			this.btn_sales_bymonth_total.Size = new System.Drawing.Size(100, 30);
			this.btn_sales_bymonth_total.Text = "合計";
			//
			// pnl_sales_bymonth
			//
			this.pnl_sales_bymonth.Location = new System.Drawing.Point(228, 12);
			this.pnl_sales_bymonth.Name = "pnl_sales_bymonth";
			this.pnl_sales_bymonth.Size = new System.Drawing.Size(300, 200);
			//
			// c1tab_bymonth
			//
			this.c1tab_bymonth.Controls.Add(this.c1tabpage_bymonth1);
			this.c1tab_bymonth.Controls.Add(this.c1tabpage_bymonth2);
			this.c1tab_bymonth.Controls.Add(this.c1tabpage_bymonth3);
			this.c1tab_bymonth.Location = new System.Drawing.Point(12, 220);
			this.c1tab_bymonth.Name = "c1tab_bymonth";
			this.c1tab_bymonth.Size = new System.Drawing.Size(1200, 500);
			//
			// pnl_sales_bymonth_total
			//
			this.pnl_sales_bymonth_total.Location = new System.Drawing.Point(12, 728);
			this.pnl_sales_bymonth_total.Name = "pnl_sales_bymonth_total";
			this.pnl_sales_bymonth_total.Size = new System.Drawing.Size(300, 200);
			//
			// pnl_date_bymonth
			//
			this.pnl_date_bymonth.Location = new System.Drawing.Point(320, 728);
			this.pnl_date_bymonth.Name = "pnl_date_bymonth";
			this.pnl_date_bymonth.Size = new System.Drawing.Size(300, 200);
			//
			// tbx_date_bymonth
			//
			this.tbx_date_bymonth.Location = new System.Drawing.Point(628, 728);
			this.tbx_date_bymonth.Name = "tbx_date_bymonth";
			this.tbx_date_bymonth.Size = new System.Drawing.Size(120, 23);
			//
			// updown_bymonth
			//
			this.updown_bymonth.Location = new System.Drawing.Point(756, 728);
			this.updown_bymonth.Name = "updown_bymonth";
			this.updown_bymonth.Size = new System.Drawing.Size(60, 23);
			//
			// pnl_sales_bymonth_bykind
			//
			this.pnl_sales_bymonth_bykind.Location = new System.Drawing.Point(824, 728);
			this.pnl_sales_bymonth_bykind.Name = "pnl_sales_bymonth_bykind";
			this.pnl_sales_bymonth_bykind.Size = new System.Drawing.Size(300, 200);
			//
			// btn_sales_bymonth_nextpage
			//
			this.btn_sales_bymonth_nextpage.Location = new System.Drawing.Point(12, 936);
			this.btn_sales_bymonth_nextpage.Name = "btn_sales_bymonth_nextpage";
			this.btn_sales_bymonth_nextpage.Size = new System.Drawing.Size(100, 30);
			this.btn_sales_bymonth_nextpage.Text = "翌月";
			//
			// btn_sales_bymonth_prevpage
			//
			this.btn_sales_bymonth_prevpage.Location = new System.Drawing.Point(120, 936);
			this.btn_sales_bymonth_prevpage.Name = "btn_sales_bymonth_prevpage";
			this.btn_sales_bymonth_prevpage.Size = new System.Drawing.Size(100, 30);
			this.btn_sales_bymonth_prevpage.Text = "前月";
			//
			// c1tabpage_bymonth1
			//
			this.c1tabpage_bymonth1.Controls.Add(this.c1fg_sales_bymonth_total);
			this.c1tabpage_bymonth1.Controls.Add(this.c1fg_bymonth_total_header);
			this.c1tabpage_bymonth1.Name = "c1tabpage_bymonth1";
			this.c1tabpage_bymonth1.Size = new System.Drawing.Size(1190, 470);
			this.c1tabpage_bymonth1.Text = "合計";
			//
			// c1tabpage_bymonth2
			//
			this.c1tabpage_bymonth2.Controls.Add(this.c1fg_sales_bymonth_bykind);
			this.c1tabpage_bymonth2.Controls.Add(this.c1fg_sales_bymonth_bykind_header);
			this.c1tabpage_bymonth2.Name = "c1tabpage_bymonth2";
			this.c1tabpage_bymonth2.Size = new System.Drawing.Size(1190, 470);
			this.c1tabpage_bymonth2.Text = "種類別";
			//
			// c1tabpage_bymonth3
			//
			this.c1tabpage_bymonth3.Controls.Add(this.c1fg_sales_bymonth_bycategories_header);
			this.c1tabpage_bymonth3.Controls.Add(this.c1fg_sales_bymonth_bycategories);
			this.c1tabpage_bymonth3.Controls.Add(this.dbtn_sales_bymonth_bycategory);
			this.c1tabpage_bymonth3.Name = "c1tabpage_bymonth3";
			this.c1tabpage_bymonth3.Size = new System.Drawing.Size(1190, 470);
			this.c1tabpage_bymonth3.Text = "分類別";
			//
			// c1fg_sales_bymonth_total
			//
			this.c1fg_sales_bymonth_total.Location = new System.Drawing.Point(12, 12);
			this.c1fg_sales_bymonth_total.Name = "c1fg_sales_bymonth_total";
			this.c1fg_sales_bymonth_total.Size = new System.Drawing.Size(1150, 380);
			//
			// c1fg_bymonth_total_header
			//
			this.c1fg_bymonth_total_header.Location = new System.Drawing.Point(12, 400);
			this.c1fg_bymonth_total_header.Name = "c1fg_bymonth_total_header";
			this.c1fg_bymonth_total_header.Size = new System.Drawing.Size(1150, 40);
			//
			// c1fg_sales_bymonth_bykind
			//
			this.c1fg_sales_bymonth_bykind.Location = new System.Drawing.Point(12, 12);
			this.c1fg_sales_bymonth_bykind.Name = "c1fg_sales_bymonth_bykind";
			this.c1fg_sales_bymonth_bykind.Size = new System.Drawing.Size(1150, 380);
			//
			// c1fg_sales_bymonth_bykind_header
			//
			this.c1fg_sales_bymonth_bykind_header.Location = new System.Drawing.Point(12, 400);
			this.c1fg_sales_bymonth_bykind_header.Name = "c1fg_sales_bymonth_bykind_header";
			this.c1fg_sales_bymonth_bykind_header.Size = new System.Drawing.Size(1150, 40);
			//
			// c1fg_sales_bymonth_bycategories_header
			//
			this.c1fg_sales_bymonth_bycategories_header.Location = new System.Drawing.Point(12, 12);
			this.c1fg_sales_bymonth_bycategories_header.Name = "c1fg_sales_bymonth_bycategories_header";
			this.c1fg_sales_bymonth_bycategories_header.Size = new System.Drawing.Size(1150, 40);
			//
			// c1fg_sales_bymonth_bycategories
			//
			this.c1fg_sales_bymonth_bycategories.Location = new System.Drawing.Point(12, 60);
			this.c1fg_sales_bymonth_bycategories.Name = "c1fg_sales_bymonth_bycategories";
			this.c1fg_sales_bymonth_bycategories.Size = new System.Drawing.Size(1150, 380);
			//
			// dbtn_sales_bymonth_bycategory
			//
			this.dbtn_sales_bymonth_bycategory.Location = new System.Drawing.Point(12, 448);
			this.dbtn_sales_bymonth_bycategory.Name = "dbtn_sales_bymonth_bycategory";
			this.dbtn_sales_bymonth_bycategory.Size = new System.Drawing.Size(120, 25);
			//
			// c1fg_sales_byday
			//
			this.c1fg_sales_byday.Location = new System.Drawing.Point(12, 12);
			this.c1fg_sales_byday.Name = "c1fg_sales_byday";
			this.c1fg_sales_byday.Size = new System.Drawing.Size(1100, 350);
			//
			// btn_sales_byday_detail
			//
			this.btn_sales_byday_detail.Location = new System.Drawing.Point(12, 370);
			this.btn_sales_byday_detail.Name = "btn_sales_byday_detail";
			this.btn_sales_byday_detail.Size = new System.Drawing.Size(100, 30);
			this.btn_sales_byday_detail.Text = "明細";
			//
			// btn_sales_byday
			//
			this.btn_sales_byday.Location = new System.Drawing.Point(120, 370);
			this.btn_sales_byday.Name = "btn_sales_byday";
			this.btn_sales_byday.Size = new System.Drawing.Size(100, 30);
			this.btn_sales_byday.Text = "日計";
			//
			// pnl_sales_byday_detail
			//
			this.pnl_sales_byday_detail.Controls.Add(this.c1fg_sales_byday_detail);
			this.pnl_sales_byday_detail.Location = new System.Drawing.Point(228, 370);
			this.pnl_sales_byday_detail.Name = "pnl_sales_byday_detail";
			this.pnl_sales_byday_detail.Size = new System.Drawing.Size(600, 150);
			//
			// btn_sales_byday_bycust
			//
			this.btn_sales_byday_bycust.Location = new System.Drawing.Point(836, 370);
			this.btn_sales_byday_bycust.Name = "btn_sales_byday_bycust";
			this.btn_sales_byday_bycust.Size = new System.Drawing.Size(100, 30);
			this.btn_sales_byday_bycust.Text = "飼主別";
			//
			// pnl_cust_no_byday
			//
			this.pnl_cust_no_byday.Location = new System.Drawing.Point(12, 528);
			this.pnl_cust_no_byday.Name = "pnl_cust_no_byday";
			this.pnl_cust_no_byday.Size = new System.Drawing.Size(300, 200);
			//
			// tbx_cust_no_byday
			//
			this.tbx_cust_no_byday.Location = new System.Drawing.Point(320, 528);
			this.tbx_cust_no_byday.Name = "tbx_cust_no_byday";
			this.tbx_cust_no_byday.Size = new System.Drawing.Size(120, 23);
			//
			// pnl_sales_byday
			//
			this.pnl_sales_byday.Location = new System.Drawing.Point(448, 528);
			this.pnl_sales_byday.Name = "pnl_sales_byday";
			this.pnl_sales_byday.Size = new System.Drawing.Size(300, 200);
			//
			// c1fg_sales_footer_byday
			//
			this.c1fg_sales_footer_byday.Location = new System.Drawing.Point(12, 736);
			this.c1fg_sales_footer_byday.Name = "c1fg_sales_footer_byday";
			this.c1fg_sales_footer_byday.Size = new System.Drawing.Size(1100, 40);
			//
			// pnl_date_byday
			//
			this.pnl_date_byday.Location = new System.Drawing.Point(12, 784);
			this.pnl_date_byday.Name = "pnl_date_byday";
			this.pnl_date_byday.Size = new System.Drawing.Size(300, 200);
			//
			// btn_date_byday
			//
			this.btn_date_byday.Location = new System.Drawing.Point(320, 784);
			this.btn_date_byday.Name = "btn_date_byday";
			this.btn_date_byday.Size = new System.Drawing.Size(100, 30);
			this.btn_date_byday.Text = "カレンダー";
			//
			// tbx_date_byday
			//
			this.tbx_date_byday.Location = new System.Drawing.Point(428, 784);
			this.tbx_date_byday.Name = "tbx_date_byday";
			this.tbx_date_byday.Size = new System.Drawing.Size(120, 23);
			//
			// btn_date_byday_nextday
			//
			this.btn_date_byday_nextday.Location = new System.Drawing.Point(556, 784);
			this.btn_date_byday_nextday.Name = "btn_date_byday_nextday";
			this.btn_date_byday_nextday.Size = new System.Drawing.Size(100, 30);
			this.btn_date_byday_nextday.Text = "翌日";
			//
			// btn_date_byday_prevday
			//
			this.btn_date_byday_prevday.Location = new System.Drawing.Point(664, 784);
			this.btn_date_byday_prevday.Name = "btn_date_byday_prevday";
			this.btn_date_byday_prevday.Size = new System.Drawing.Size(100, 30);
			this.btn_date_byday_prevday.Text = "前日";
			//
			// btn_date_byday_today
			//
			this.btn_date_byday_today.Location = new System.Drawing.Point(772, 784);
			this.btn_date_byday_today.Name = "btn_date_byday_today";
			this.btn_date_byday_today.Size = new System.Drawing.Size(100, 30);
			this.btn_date_byday_today.Text = "今日";
			//
			// cbx_sales_byday_disp_old_sales
			//
			this.cbx_sales_byday_disp_old_sales.Location = new System.Drawing.Point(880, 784);
			this.cbx_sales_byday_disp_old_sales.Name = "cbx_sales_byday_disp_old_sales";
			this.cbx_sales_byday_disp_old_sales.Size = new System.Drawing.Size(140, 22);
			this.cbx_sales_byday_disp_old_sales.Text = "過去の売上を表示";
			//
			// btn_sales_byday_chg_cust_no
			//
			this.btn_sales_byday_chg_cust_no.Location = new System.Drawing.Point(1028, 784);
			this.btn_sales_byday_chg_cust_no.Name = "btn_sales_byday_chg_cust_no";
			this.btn_sales_byday_chg_cust_no.Size = new System.Drawing.Size(100, 30);
			this.btn_sales_byday_chg_cust_no.Text = "飼主番号";
			//
			// c1fg_sales_byday_detail
			//
			this.c1fg_sales_byday_detail.Location = new System.Drawing.Point(12, 12);
			this.c1fg_sales_byday_detail.Name = "c1fg_sales_byday_detail";
			this.c1fg_sales_byday_detail.Size = new System.Drawing.Size(600, 300);
			//
			// c1tab_unpaid_deposit
			//
			this.c1tab_unpaid_deposit.Controls.Add(this.C1DockingTabPage10);
			this.c1tab_unpaid_deposit.Controls.Add(this.C1DockingTabPage11);
			this.c1tab_unpaid_deposit.Location = new System.Drawing.Point(12, 12);
			this.c1tab_unpaid_deposit.Name = "c1tab_unpaid_deposit";
			this.c1tab_unpaid_deposit.Size = new System.Drawing.Size(1200, 620);
			//
			// C1DockingTabPage10
			//
			this.C1DockingTabPage10.Controls.Add(this.pnl_unpaid_daterange);
			this.C1DockingTabPage10.Controls.Add(this.tbx_unpaid_daterange);
			this.C1DockingTabPage10.Controls.Add(this.rbtn_unpaid_daterange);
			this.C1DockingTabPage10.Controls.Add(this.rbtn_unpaid_all);
			this.C1DockingTabPage10.Controls.Add(this.btn_unpaid_total);
			this.C1DockingTabPage10.Controls.Add(this.c1fg_unpaid);
			this.C1DockingTabPage10.Controls.Add(this.btn_unpaid_registDB);
			this.C1DockingTabPage10.Controls.Add(this.btn_unpaid_daterange);
			this.C1DockingTabPage10.Controls.Add(this.pnl_unpaid_deposit);
			this.C1DockingTabPage10.Name = "C1DockingTabPage10";
			this.C1DockingTabPage10.Size = new System.Drawing.Size(1190, 590);
			this.C1DockingTabPage10.Text = "未収金";
			//
			// C1DockingTabPage11
			//
			this.C1DockingTabPage11.Controls.Add(this.pnl_spread1_deposit);
			this.C1DockingTabPage11.Controls.Add(this.c1fg_deposit);
			this.C1DockingTabPage11.Controls.Add(this.pnl_deposit_daterange);
			this.C1DockingTabPage11.Controls.Add(this.tbx_deposit_daterange);
			this.C1DockingTabPage11.Controls.Add(this.btn_deposit_daterange);
			this.C1DockingTabPage11.Controls.Add(this.rbtn_deposit_daterange);
			this.C1DockingTabPage11.Controls.Add(this.rbtn_deposit_all);
			this.C1DockingTabPage11.Controls.Add(this.btn_deposit_total);
			this.C1DockingTabPage11.Name = "C1DockingTabPage11";
			this.C1DockingTabPage11.Size = new System.Drawing.Size(1190, 590);
			this.C1DockingTabPage11.Text = "預り金";
			//
			// pnl_unpaid_daterange
			//
			this.pnl_unpaid_daterange.Location = new System.Drawing.Point(12, 12);
			this.pnl_unpaid_daterange.Name = "pnl_unpaid_daterange";
			this.pnl_unpaid_daterange.Size = new System.Drawing.Size(300, 200);
			//
			// tbx_unpaid_daterange
			//
			this.tbx_unpaid_daterange.Location = new System.Drawing.Point(320, 12);
			this.tbx_unpaid_daterange.Name = "tbx_unpaid_daterange";
			this.tbx_unpaid_daterange.Size = new System.Drawing.Size(120, 23);
			//
			// rbtn_unpaid_daterange
			//
			this.rbtn_unpaid_daterange.Location = new System.Drawing.Point(448, 12);
			this.rbtn_unpaid_daterange.Name = "rbtn_unpaid_daterange";
			this.rbtn_unpaid_daterange.Size = new System.Drawing.Size(140, 22);
			this.rbtn_unpaid_daterange.Text = "期間指定";
			//
			// rbtn_unpaid_all
			//
			this.rbtn_unpaid_all.Location = new System.Drawing.Point(596, 12);
			this.rbtn_unpaid_all.Name = "rbtn_unpaid_all";
			this.rbtn_unpaid_all.Size = new System.Drawing.Size(140, 22);
			this.rbtn_unpaid_all.Text = "全て";
			//
			// btn_unpaid_total
			//
			this.btn_unpaid_total.Location = new System.Drawing.Point(744, 12);
			this.btn_unpaid_total.Name = "btn_unpaid_total";
			this.btn_unpaid_total.Size = new System.Drawing.Size(100, 30);
			this.btn_unpaid_total.Text = "集計";
			//
			// c1fg_unpaid
			//
			this.c1fg_unpaid.Location = new System.Drawing.Point(12, 220);
			this.c1fg_unpaid.Name = "c1fg_unpaid";
			this.c1fg_unpaid.Size = new System.Drawing.Size(1150, 500);
			//
			// btn_unpaid_registDB
			//
			this.btn_unpaid_registDB.Location = new System.Drawing.Point(12, 728);
			this.btn_unpaid_registDB.Name = "btn_unpaid_registDB";
			this.btn_unpaid_registDB.Size = new System.Drawing.Size(100, 30);
			this.btn_unpaid_registDB.Text = "登録";
			//
			// btn_unpaid_daterange
			//
			this.btn_unpaid_daterange.Location = new System.Drawing.Point(120, 728);
			this.btn_unpaid_daterange.Name = "btn_unpaid_daterange";
			this.btn_unpaid_daterange.Size = new System.Drawing.Size(100, 30);
			this.btn_unpaid_daterange.Text = "カレンダー";
			//
			// pnl_unpaid_deposit
			//
			this.pnl_unpaid_deposit.Location = new System.Drawing.Point(228, 728);
			this.pnl_unpaid_deposit.Name = "pnl_unpaid_deposit";
			this.pnl_unpaid_deposit.Size = new System.Drawing.Size(300, 200);
			//
			// pnl_spread1_deposit
			//
			this.pnl_spread1_deposit.Location = new System.Drawing.Point(12, 12);
			this.pnl_spread1_deposit.Name = "pnl_spread1_deposit";
			this.pnl_spread1_deposit.Size = new System.Drawing.Size(300, 200);
			//
			// c1fg_deposit
			//
			this.c1fg_deposit.Location = new System.Drawing.Point(12, 220);
			this.c1fg_deposit.Name = "c1fg_deposit";
			this.c1fg_deposit.Size = new System.Drawing.Size(1150, 500);
			//
			// pnl_deposit_daterange
			//
			this.pnl_deposit_daterange.Location = new System.Drawing.Point(12, 728);
			this.pnl_deposit_daterange.Name = "pnl_deposit_daterange";
			this.pnl_deposit_daterange.Size = new System.Drawing.Size(300, 200);
			//
			// tbx_deposit_daterange
			//
			this.tbx_deposit_daterange.Location = new System.Drawing.Point(320, 728);
			this.tbx_deposit_daterange.Name = "tbx_deposit_daterange";
			this.tbx_deposit_daterange.Size = new System.Drawing.Size(120, 23);
			//
			// btn_deposit_daterange
			//
			this.btn_deposit_daterange.Location = new System.Drawing.Point(448, 728);
			this.btn_deposit_daterange.Name = "btn_deposit_daterange";
			this.btn_deposit_daterange.Size = new System.Drawing.Size(100, 30);
			this.btn_deposit_daterange.Text = "カレンダー";
			//
			// rbtn_deposit_daterange
			//
			this.rbtn_deposit_daterange.Location = new System.Drawing.Point(556, 728);
			this.rbtn_deposit_daterange.Name = "rbtn_deposit_daterange";
			this.rbtn_deposit_daterange.Size = new System.Drawing.Size(140, 22);
			this.rbtn_deposit_daterange.Text = "期間指定";
			//
			// rbtn_deposit_all
			//
			this.rbtn_deposit_all.Location = new System.Drawing.Point(704, 728);
			this.rbtn_deposit_all.Name = "rbtn_deposit_all";
			this.rbtn_deposit_all.Size = new System.Drawing.Size(140, 22);
			this.rbtn_deposit_all.Text = "全て";
			//
			// btn_deposit_total
			//
			this.btn_deposit_total.Location = new System.Drawing.Point(852, 728);
			this.btn_deposit_total.Name = "btn_deposit_total";
			this.btn_deposit_total.Size = new System.Drawing.Size(100, 30);
			this.btn_deposit_total.Text = "集計";
			//
			// FormSpreadsheet
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(1264, 760);
			this.Controls.Add(this.btn_home);
			this.Controls.Add(this.btn_execlude_sales);
			this.Controls.Add(this.catab_daymonthyear);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.btn_print);
			this.Controls.Add(this.btn_csv_export);
			this.Controls.Add(this.btn_byday);
			this.Controls.Add(this.btn_bymonth);
			this.Controls.Add(this.btn_byyear);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label21);
			this.Controls.Add(this.cbbx_attending);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.Panel3);
			this.Controls.Add(this.line_kind_2);
			this.Controls.Add(this.line_kind_1);
			this.Controls.Add(this.line_categories_1);
			this.Controls.Add(this.line_categories_2);
			this.Controls.Add(this.Panel4);
			this.Controls.Add(this.Panel5);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.GroupBox2);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.GroupBox4);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.GroupBox3);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.GroupBox5);
			this.Controls.Add(this.GroupBox6);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.GroupBox7);
			this.Controls.Add(this.btn_unpaid);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.GroupBox8);
			this.Controls.Add(this.Label34);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.PanelEx1);
			this.Controls.Add(this.lbl_progress_count);
			this.Controls.Add(this.progbar_load);
			this.Controls.Add(this.pnl_nd_status);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.pnl_cust_no);
			this.Controls.Add(this.btn_disp_opt);
			this.Controls.Add(this.lbl_disp_opt);
			this.Controls.Add(this.lbl_exclude_msg);
			this.Controls.Add(this.btn_back);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.Label16);
			this.Controls.Add(this.Label17);
			this.Controls.Add(this.Label18);
			this.Controls.Add(this.Panel6);
			this.Controls.Add(this.Panel7);
			this.Controls.Add(this.Panel8);
			this.Controls.Add(this.GroupBox9);
			this.Controls.Add(this.Label19);
			this.Controls.Add(this.rbtn_fileoutput_xls);
			this.Controls.Add(this.rbtn_fileoutput_csv);
			this.Controls.Add(this.btn_output_file);
			this.Controls.Add(this.pnl_spread1);
			this.Controls.Add(this.Label20);
			this.Controls.Add(this.Label22);
			this.Controls.Add(this.pnl_DEBUG_multi_clinic);
			this.Controls.Add(this.Label30);
			this.Controls.Add(this.lbl_multi_clinic_no_anicom);
			this.Controls.Add(this.cbx_DEBUG_multi_clinic);
			this.Controls.Add(this.Label28);
			this.Controls.Add(this.Label29);
			this.Controls.Add(this.GroupBox11);
			this.Controls.Add(this.Label31);
			this.Name = "FormSpreadsheet";
			this.Text = "売上集計";
			this.C1DockingTabPage1.ResumeLayout(false);
			this.pnl_sales_byday_detail.ResumeLayout(false);
			this.catab_daymonthyear.ResumeLayout(false);
			this.c1tabpage_bymonth2.ResumeLayout(false);
			this.C1DockingTabPage2.ResumeLayout(false);
			this.c1tab_bymonth.ResumeLayout(false);
			this.c1tabpage_bymonth1.ResumeLayout(false);
			this.c1tabpage_bymonth3.ResumeLayout(false);
			this.C1DockingTabPage3.ResumeLayout(false);
			this.c1tab_byyear_total.ResumeLayout(false);
			this.C1DockingTabPage4.ResumeLayout(false);
			this.C1DockingTabPage5.ResumeLayout(false);
			this.c1tab_byyear_etc.ResumeLayout(false);
			this.C1DockingTabPage6.ResumeLayout(false);
			this.C1DockingTabPage7.ResumeLayout(false);
			this.C1DockingTabPage8.ResumeLayout(false);
			this.C1DockingTabPage10.ResumeLayout(false);
			this.C1DockingTabPage9.ResumeLayout(false);
			this.c1tab_unpaid_deposit.ResumeLayout(false);
			this.C1DockingTabPage11.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
