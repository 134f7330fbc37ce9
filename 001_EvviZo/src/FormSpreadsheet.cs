/*
 * Holds the state of a Windows Forms window: references to its controls (ComponentOne grids,
 * docking tabs, chart, sizer and Excel book, plus standard buttons, text boxes, up-down boxes,
 * check boxes and radio buttons), and the style names, colours, limits, cached DataTables, flags,
 * counters and mode enums its code reads and writes. No field has an initializer here, so until
 * they are assigned, reference fields are null, numbers are zero, bools are false and enums hold
 * their zero value. By name, the controls fall into sets for day, month, year, unpaid and deposit
 * views, and each set has its own grids, panels and range inputs. The one public member is the
 * static user32 import HideCaret, which can be called without a form instance.
 */
namespace EvviZo;
[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
public partial class FormSpreadsheet : System.Windows.Forms.Form
{
	/// <summary>
	/// Container for non-control components. A component constructed with this container passed in
	/// is added to it, and disposing the container disposes every component it holds. The field
	/// starts null, so any code that disposes through it has to test it first.
	/// </summary>
	private System.ComponentModel.IContainer components;

	/// <summary>
	/// The AccessedThroughProperty attribute on this and each other underscore-prefixed control
	/// field names the property through which the field is meant to be read and set. The field
	/// itself is only the backing store. Code that assigns the field directly skips whatever that
	/// property does on assignment.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_home")]
	private System.Windows.Forms.Button _btn_home;

	/// <summary>
	/// A ComponentOne FlexGrid. The by-day set has three such grids: this one, a detail grid and a
	/// footer grid. They are separate controls, so each keeps its own rows and columns and shows
	/// nothing from the others unless the data is put into it as well.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_sales_byday")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sales_byday;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_sales_byday_detail")]
	private System.Windows.Forms.Button _btn_sales_byday_detail;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_sales_byday")]
	private System.Windows.Forms.Button _btn_sales_byday;

	/// <summary>
	/// A Panel is a plain container. Setting Visible to false on a panel also hides every child
	/// control inside it, so the by-day detail grid can be shown or hidden as a group with its
	/// panel.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_sales_byday_detail")]
	private System.Windows.Forms.Panel _pnl_sales_byday_detail;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_sales_byday_detail")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sales_byday_detail;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_sales_byday_bycust")]
	private System.Windows.Forms.Button _btn_sales_byday_bycust;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_cust_no_byday")]
	private System.Windows.Forms.Panel _pnl_cust_no_byday;

	/// <summary>
	/// TextBox.Text is an empty string rather than null when nothing has been typed. Any numeric
	/// use of this field, such as a number lookup, has to parse it and deal with empty or non-digit
	/// input.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("tbx_cust_no_byday")]
	private System.Windows.Forms.TextBox _tbx_cust_no_byday;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_sales_byday")]
	private System.Windows.Forms.Panel _pnl_sales_byday;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_sales_footer_byday")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sales_footer_byday;

	/// <summary>
	/// Button for the by-day set whose field name contains the word execlude. Keep this spelling in
	/// every reference, because it has to match the property name given in the attribute.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_execlude_sales")]
	private System.Windows.Forms.Button _btn_execlude_sales;

	[System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage3")]
	private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage3;

	[System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage2")]
	private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage2;

	[System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage1")]
	private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage1;

	/// <summary>
	/// A C1DockingTab holds C1DockingTabPage pages and shows one page at a time, chosen through its
	/// selected index or selected page. The three numbered pages declared just above sit next to
	/// this tab field.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("catab_daymonthyear")]
	private C1.Win.C1Command.C1DockingTab _catab_daymonthyear;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Panel1")]
	private System.Windows.Forms.Panel _Panel1;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_print")]
	private System.Windows.Forms.Button _btn_print;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_csv_export")]
	private System.Windows.Forms.Button _btn_csv_export;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_byday")]
	private System.Windows.Forms.Button _btn_byday;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_bymonth")]
	private System.Windows.Forms.Button _btn_bymonth;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_byyear")]
	private System.Windows.Forms.Button _btn_byyear;

	/// <summary>
	/// The ComponentOne command holder is the component that C1 commands and context menus for a
	/// form are registered with. The context menu declared next belongs to the same command
	/// library.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("C1CommandHolder1")]
	private C1.Win.C1Command.C1CommandHolder _C1CommandHolder1;

	[System.Runtime.CompilerServices.AccessedThroughProperty("C1ContextMenu1")]
	private C1.Win.C1Command.C1ContextMenu _C1ContextMenu1;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_sales_bymonth_bykind")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sales_bymonth_bykind;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_sales_bymonth_bykind")]
	private System.Windows.Forms.Button _btn_sales_bymonth_bykind;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_sales_bymonth_total")]
	private System.Windows.Forms.Button _btn_sales_bymonth_total;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_sales_bymonth")]
	private System.Windows.Forms.Panel _pnl_sales_bymonth;

	/// <summary>
	/// Month docking tab. Three pages named bymonth1 to bymonth3 follow it. Page order sets each
	/// page's index, so code that selects pages by index depends on that order.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("c1tab_bymonth")]
	private C1.Win.C1Command.C1DockingTab _c1tab_bymonth;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1tabpage_bymonth1")]
	private C1.Win.C1Command.C1DockingTabPage _c1tabpage_bymonth1;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1tabpage_bymonth2")]
	private C1.Win.C1Command.C1DockingTabPage _c1tabpage_bymonth2;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1tabpage_bymonth3")]
	private C1.Win.C1Command.C1DockingTabPage _c1tabpage_bymonth3;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_sales_bymonth_total")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sales_bymonth_total;

	/// <summary>
	/// Header grid paired with the monthly total grid. Header and body are two separate grids, so
	/// column counts and widths that must line up have to be set on both.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_bymonth_total_header")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_bymonth_total_header;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_sales_bymonth_total")]
	private System.Windows.Forms.Panel _pnl_sales_bymonth_total;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_date_bymonth")]
	private System.Windows.Forms.Panel _pnl_date_bymonth;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
	private System.Windows.Forms.Label _Label1;

	[System.Runtime.CompilerServices.AccessedThroughProperty("tbx_date_bymonth")]
	private System.Windows.Forms.TextBox _tbx_date_bymonth;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_date_byday")]
	private System.Windows.Forms.Panel _pnl_date_byday;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_date_byday")]
	private System.Windows.Forms.Button _btn_date_byday;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label21")]
	private System.Windows.Forms.Label _Label21;

	[System.Runtime.CompilerServices.AccessedThroughProperty("tbx_date_byday")]
	private System.Windows.Forms.TextBox _tbx_date_byday;

	[System.Runtime.CompilerServices.AccessedThroughProperty("cbbx_attending")]
	private System.Windows.Forms.ComboBox _cbbx_attending;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label5")]
	private System.Windows.Forms.Label _Label5;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Panel2")]
	private System.Windows.Forms.Panel _Panel2;

	/// <summary>
	/// NumericUpDown.Value is a decimal kept between Minimum and Maximum. Setting it outside that
	/// range throws, and using it as an index or count needs a conversion to int.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("updown_bymonth")]
	private System.Windows.Forms.NumericUpDown _updown_bymonth;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_sales_bymonth_bykind")]
	private System.Windows.Forms.Panel _pnl_sales_bymonth_bykind;

	/// <summary>
	/// Header grid for the by-kind monthly view. The same header-plus-body pairing repeats for the
	/// by-categories grids declared just below.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_sales_bymonth_bykind_header")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sales_bymonth_bykind_header;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Panel3")]
	private System.Windows.Forms.Panel _Panel3;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_sales_bymonth_bycategories_header")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sales_bymonth_bycategories_header;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_sales_bymonth_bycategories")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sales_bymonth_bycategories;

	/// <summary>
	/// Next-page and previous-page buttons for the monthly view. They are declared as two separate
	/// buttons with their own properties.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_sales_bymonth_nextpage")]
	private System.Windows.Forms.Button _btn_sales_bymonth_nextpage;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_sales_bymonth_prevpage")]
	private System.Windows.Forms.Button _btn_sales_bymonth_prevpage;

	/// <summary>
	/// Four Label fields whose names begin with line_, two for kind and two for categories. They
	/// are declared as ordinary Labels.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("line_kind_2")]
	private System.Windows.Forms.Label _line_kind_2;

	[System.Runtime.CompilerServices.AccessedThroughProperty("line_kind_1")]
	private System.Windows.Forms.Label _line_kind_1;

	[System.Runtime.CompilerServices.AccessedThroughProperty("line_categories_1")]
	private System.Windows.Forms.Label _line_categories_1;

	[System.Runtime.CompilerServices.AccessedThroughProperty("line_categories_2")]
	private System.Windows.Forms.Label _line_categories_2;

	[System.Runtime.CompilerServices.AccessedThroughProperty("dbtn_sales_bymonth_bycategory")]
	private DropDownButton _dbtn_sales_bymonth_bycategory;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_sales_byyear_etc")]
	private System.Windows.Forms.Button _btn_sales_byyear_etc;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_sales_byyear_total")]
	private System.Windows.Forms.Button _btn_sales_byyear_total;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Panel4")]
	private System.Windows.Forms.Panel _Panel4;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Panel5")]
	private System.Windows.Forms.Panel _Panel5;

	/// <summary>
	/// Begin-month text box and up-down box for the year view. The up-down box reports a decimal,
	/// so any month arithmetic done with it has to convert the value to an integer first.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("tbx_date_byyear_beginmonth")]
	private System.Windows.Forms.TextBox _tbx_date_byyear_beginmonth;

	[System.Runtime.CompilerServices.AccessedThroughProperty("updown_byyear_beginmonth")]
	private System.Windows.Forms.NumericUpDown _updown_byyear_beginmonth;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
	private System.Windows.Forms.Label _Label2;

	/// <summary>
	/// Label that shows the end month of the year range. Unlike the begin month, it is a Label and
	/// not an input, so the user cannot type into it.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("lbl_date_byyear_endmonth")]
	private System.Windows.Forms.Label _lbl_date_byyear_endmonth;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label3")]
	private System.Windows.Forms.Label _Label3;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_sales_byyear_total")]
	private System.Windows.Forms.Panel _pnl_sales_byyear_total;

	/// <summary>
	/// Year-total docking tab. Two pages, 4 and 5, are declared right after it.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("c1tab_byyear_total")]
	private C1.Win.C1Command.C1DockingTab _c1tab_byyear_total;

	[System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage4")]
	private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage4;

	[System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage5")]
	private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage5;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_sales_byyear_etc")]
	private System.Windows.Forms.Panel _pnl_sales_byyear_etc;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_sales_byyear_total")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sales_byyear_total;

	/// <summary>
	/// ComponentOne chart control. The graph-type and graph-data radio buttons and the range combo
	/// box declared after it are its option controls by name.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("C1Chart1")]
	private C1.Win.C1Chart.C1Chart _C1Chart1;

	/// <summary>
	/// When nothing is chosen in a ComboBox, SelectedIndex is -1 and SelectedItem is null. Code
	/// that reads the graph range must handle that state.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("cbbx_graph_range")]
	private System.Windows.Forms.ComboBox _cbbx_graph_range;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
	private System.Windows.Forms.Label _Label4;

	/// <summary>
	/// With the default AutoCheck, radio buttons are mutually exclusive only among siblings in the
	/// same parent container. The graph-data options sales, wosales and sales_and_wosales, and the
	/// pay, ins and pay_and_ins options, each form an independent choice only if they sit in
	/// separate containers.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_graphdata_wosales")]
	private System.Windows.Forms.RadioButton _rbtn_graphdata_wosales;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_graphdata_sales")]
	private System.Windows.Forms.RadioButton _rbtn_graphdata_sales;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_graphdata_sales_and_wosales")]
	private System.Windows.Forms.RadioButton _rbtn_graphdata_sales_and_wosales;

	[System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox2")]
	private System.Windows.Forms.GroupBox _GroupBox2;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_graphtype_xyplot")]
	private System.Windows.Forms.RadioButton _rbtn_graphtype_xyplot;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_graphtype_bar")]
	private System.Windows.Forms.RadioButton _rbtn_graphtype_bar;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_graph_range")]
	private System.Windows.Forms.Panel _pnl_graph_range;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_graphdata_ins")]
	private System.Windows.Forms.RadioButton _rbtn_graphdata_ins;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_graphdata_pay_and_ins")]
	private System.Windows.Forms.RadioButton _rbtn_graphdata_pay_and_ins;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_graphdata_pay")]
	private System.Windows.Forms.RadioButton _rbtn_graphdata_pay;

	/// <summary>
	/// Top-level radio pair that picks between the pay_or_ins options and the sales_or_wosales
	/// options. Two PanelEx fields follow, named after each side of that choice.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_graphdatatype_pay_or_ins")]
	private System.Windows.Forms.RadioButton _rbtn_graphdatatype_pay_or_ins;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_graphdatatype_sales_or_wosales")]
	private System.Windows.Forms.RadioButton _rbtn_graphdatatype_sales_or_wosales;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_graphdatatype_sales_or_wosales")]
	private PanelEx _pnl_graphdatatype_sales_or_wosales;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_graphdatatype_pay_or_ins")]
	private PanelEx _pnl_graphdatatype_pay_or_ins;

	[System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox1")]
	private System.Windows.Forms.GroupBox _GroupBox1;

	/// <summary>
	/// Docking tab for the other year views. Three pages, 6 to 8, follow it, and three grids are
	/// declared after them: bycust, bykind and byconsult.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("c1tab_byyear_etc")]
	private C1.Win.C1Command.C1DockingTab _c1tab_byyear_etc;

	[System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage6")]
	private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage6;

	[System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage7")]
	private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage7;

	[System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage8")]
	private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage8;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_sales_byyear_bycust")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sales_byyear_bycust;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_sales_byyear_bykind")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sales_byyear_bykind;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_sales_byyear_byconsult")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sales_byyear_byconsult;

	[System.Runtime.CompilerServices.AccessedThroughProperty("lbl_date_byyear_etc_rangemonth")]
	private System.Windows.Forms.Label _lbl_date_byyear_etc_rangemonth;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_date_byyear_etc_rangemonth_val")]
	private System.Windows.Forms.Panel _pnl_date_byyear_etc_rangemonth_val;

	/// <summary>
	/// Up-down box for the month range of the other year views. Like every NumericUpDown here, its
	/// Value stays within its own Minimum and Maximum.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("updown_byyear_etc_rangemonth")]
	private System.Windows.Forms.NumericUpDown _updown_byyear_etc_rangemonth;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label6")]
	private System.Windows.Forms.Label _Label6;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label7")]
	private System.Windows.Forms.Label _Label7;

	[System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox4")]
	private System.Windows.Forms.GroupBox _GroupBox4;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label8")]
	private System.Windows.Forms.Label _Label8;

	[System.Runtime.CompilerServices.AccessedThroughProperty("gbx_sales_byyear_bycust_disporder")]
	private System.Windows.Forms.GroupBox _gbx_sales_byyear_bycust_disporder;

	/// <summary>
	/// Display-order radio pair for the by-customer year grid: count or amount. Matching pairs
	/// follow for by-kind (count or amount) and by-consult (consultno or amount).
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_byyear_bycust_disporder_count")]
	private System.Windows.Forms.RadioButton _rbtn_byyear_bycust_disporder_count;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_byyear_bycust_disporder_amount")]
	private System.Windows.Forms.RadioButton _rbtn_byyear_bycust_disporder_amount;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_sales_byyear_etc_rangemonth")]
	private System.Windows.Forms.Panel _pnl_sales_byyear_etc_rangemonth;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label9")]
	private System.Windows.Forms.Label _Label9;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label10")]
	private System.Windows.Forms.Label _Label10;

	[System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox3")]
	private System.Windows.Forms.GroupBox _GroupBox3;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label11")]
	private System.Windows.Forms.Label _Label11;

	[System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox5")]
	private System.Windows.Forms.GroupBox _GroupBox5;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_byyear_bykind_disporder_count")]
	private System.Windows.Forms.RadioButton _rbtn_byyear_bykind_disporder_count;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_byyear_bykind_disporder_amount")]
	private System.Windows.Forms.RadioButton _rbtn_byyear_bykind_disporder_amount;

	[System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox6")]
	private System.Windows.Forms.GroupBox _GroupBox6;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label13")]
	private System.Windows.Forms.Label _Label13;

	[System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox7")]
	private System.Windows.Forms.GroupBox _GroupBox7;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_byyear_byconsult_disporder_consultno")]
	private System.Windows.Forms.RadioButton _rbtn_byyear_byconsult_disporder_consultno;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_byyear_byconsult_disporder_amount")]
	private System.Windows.Forms.RadioButton _rbtn_byyear_byconsult_disporder_amount;

	[System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage9")]
	private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage9;

	/// <summary>
	/// Controls for the unpaid view: a button, a date-range panel with text box and button, an
	/// all-or-daterange radio pair, a total button, a grid and a registDB button. The deposit view
	/// further down repeats this layout.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_unpaid")]
	private System.Windows.Forms.Button _btn_unpaid;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_unpaid_daterange")]
	private System.Windows.Forms.Panel _pnl_unpaid_daterange;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label12")]
	private System.Windows.Forms.Label _Label12;

	[System.Runtime.CompilerServices.AccessedThroughProperty("tbx_unpaid_daterange")]
	private System.Windows.Forms.TextBox _tbx_unpaid_daterange;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_unpaid_daterange")]
	private System.Windows.Forms.RadioButton _rbtn_unpaid_daterange;

	/// <summary>
	/// All and daterange radio buttons for the unpaid range. When the radio buttons share one
	/// parent, checking one clears the other.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_unpaid_all")]
	private System.Windows.Forms.RadioButton _rbtn_unpaid_all;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_unpaid_total")]
	private System.Windows.Forms.Button _btn_unpaid_total;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_unpaid")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_unpaid;

	[System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox8")]
	private System.Windows.Forms.GroupBox _GroupBox8;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_unpaid_registDB")]
	private System.Windows.Forms.Button _btn_unpaid_registDB;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_unpaid_daterange")]
	private System.Windows.Forms.Button _btn_unpaid_daterange;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label34")]
	private System.Windows.Forms.Label _Label34;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label14")]
	private System.Windows.Forms.Label _Label14;

	[System.Runtime.CompilerServices.AccessedThroughProperty("PanelEx1")]
	private PanelEx _PanelEx1;

	/// <summary>
	/// Progress count label and progress bar. ProgressBar.Value must stay between Minimum and
	/// Maximum, or setting it throws. For example, with Maximum 100, a value of 101 has to be
	/// clamped first.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("lbl_progress_count")]
	private System.Windows.Forms.Label _lbl_progress_count;

	[System.Runtime.CompilerServices.AccessedThroughProperty("progbar_load")]
	private System.Windows.Forms.ProgressBar _progbar_load;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_nd_status")]
	private System.Windows.Forms.Panel _pnl_nd_status;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label15")]
	private System.Windows.Forms.Label _Label15;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_cust_no")]
	private System.Windows.Forms.Panel _pnl_cust_no;

	/// <summary>
	/// Two reflect_discount check boxes, one for the by-customer year grid and one for the by-kind
	/// year grid. Each has its own Checked state, so changing one leaves the other as it is.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("cbx_sales_byyear_bycust_reflect_discount")]
	private System.Windows.Forms.CheckBox _cbx_sales_byyear_bycust_reflect_discount;

	[System.Runtime.CompilerServices.AccessedThroughProperty("cbx_byyear_bykind_reflect_discount")]
	private System.Windows.Forms.CheckBox _cbx_byyear_bykind_reflect_discount;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_disp_opt")]
	private System.Windows.Forms.Button _btn_disp_opt;

	[System.Runtime.CompilerServices.AccessedThroughProperty("lbl_disp_opt")]
	private System.Windows.Forms.Label _lbl_disp_opt;

	/// <summary>
	/// Next-day, previous-day and today buttons for the by-day date. They sit beside the by-day
	/// date text box and its button.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_date_byday_nextday")]
	private System.Windows.Forms.Button _btn_date_byday_nextday;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_date_byday_prevday")]
	private System.Windows.Forms.Button _btn_date_byday_prevday;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_date_byday_today")]
	private System.Windows.Forms.Button _btn_date_byday_today;

	[System.Runtime.CompilerServices.AccessedThroughProperty("lbl_exclude_msg")]
	private System.Windows.Forms.Label _lbl_exclude_msg;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_back")]
	private System.Windows.Forms.Button _btn_back;

	[System.Runtime.CompilerServices.AccessedThroughProperty("cbx_sales_byday_disp_old_sales")]
	private System.Windows.Forms.CheckBox _cbx_sales_byday_disp_old_sales;

	/// <summary>
	/// A Button field named btn_dummy. It is declared like the other control fields.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_dummy")]
	private System.Windows.Forms.Button _btn_dummy;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label16")]
	private System.Windows.Forms.Label _Label16;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label17")]
	private System.Windows.Forms.Label _Label17;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label18")]
	private System.Windows.Forms.Label _Label18;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Panel6")]
	private System.Windows.Forms.Panel _Panel6;

	/// <summary>
	/// Print-range text box and up-down pairs for the three other year grids. The by-kind text box
	/// is named bypetkind while its up-down box is named bykind, so each name has to be used
	/// exactly as written.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("tbx_byyear_bycust_prt_range")]
	private System.Windows.Forms.TextBox _tbx_byyear_bycust_prt_range;

	[System.Runtime.CompilerServices.AccessedThroughProperty("updown_byyear_bycust_prt_range")]
	private System.Windows.Forms.NumericUpDown _updown_byyear_bycust_prt_range;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_sales_byday_chg_cust_no")]
	private System.Windows.Forms.Button _btn_sales_byday_chg_cust_no;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Panel7")]
	private System.Windows.Forms.Panel _Panel7;

	[System.Runtime.CompilerServices.AccessedThroughProperty("tbx_byyear_bypetkind_prt_range")]
	private System.Windows.Forms.TextBox _tbx_byyear_bypetkind_prt_range;

	[System.Runtime.CompilerServices.AccessedThroughProperty("updown_byyear_bykind_prt_range")]
	private System.Windows.Forms.NumericUpDown _updown_byyear_bykind_prt_range;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Panel8")]
	private System.Windows.Forms.Panel _Panel8;

	[System.Runtime.CompilerServices.AccessedThroughProperty("tbx_byyear_byconsult_prt_range")]
	private System.Windows.Forms.TextBox _tbx_byyear_byconsult_prt_range;

	[System.Runtime.CompilerServices.AccessedThroughProperty("updown_byyear_byconsult_prt_range")]
	private System.Windows.Forms.NumericUpDown _updown_byyear_byconsult_prt_range;

	/// <summary>
	/// The ComponentOne light sizer moves and resizes a form's controls, and can scale their fonts,
	/// as the form changes size.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("C1SizerLight1")]
	private C1.Win.C1Sizer.C1SizerLight _C1SizerLight1;

	/// <summary>
	/// The ComponentOne Excel book is an in-memory workbook: sheets and cells are filled in memory
	/// and written out when the book is saved to a file.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("C1XLBook1")]
	private C1.C1Excel.C1XLBook _C1XLBook1;

	[System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox9")]
	private System.Windows.Forms.GroupBox _GroupBox9;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label19")]
	private System.Windows.Forms.Label _Label19;

	/// <summary>
	/// xls and csv radio pair that picks the file format for the output-file button declared after
	/// them.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_fileoutput_xls")]
	private System.Windows.Forms.RadioButton _rbtn_fileoutput_xls;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_fileoutput_csv")]
	private System.Windows.Forms.RadioButton _rbtn_fileoutput_csv;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_output_file")]
	private System.Windows.Forms.Button _btn_output_file;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_spread1")]
	private System.Windows.Forms.Panel _pnl_spread1;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label20")]
	private System.Windows.Forms.Label _Label20;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label22")]
	private System.Windows.Forms.Label _Label22;

	/// <summary>
	/// Panel and check box whose names contain DEBUG, together with a label named
	/// lbl_multi_clinic_no_anicom. They are declared like the other controls.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_DEBUG_multi_clinic")]
	private System.Windows.Forms.Panel _pnl_DEBUG_multi_clinic;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label30")]
	private System.Windows.Forms.Label _Label30;

	[System.Runtime.CompilerServices.AccessedThroughProperty("lbl_multi_clinic_no_anicom")]
	private System.Windows.Forms.Label _lbl_multi_clinic_no_anicom;

	[System.Runtime.CompilerServices.AccessedThroughProperty("cbx_DEBUG_multi_clinic")]
	private System.Windows.Forms.CheckBox _cbx_DEBUG_multi_clinic;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_unpaid_deposit")]
	private System.Windows.Forms.Panel _pnl_unpaid_deposit;

	/// <summary>
	/// Docking tab for the unpaid and deposit views. It has two pages, 10 and 11. The deposit
	/// page's controls mirror the unpaid ones: a range panel, text box and button, an
	/// all-or-daterange radio pair, a total button and a grid.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("c1tab_unpaid_deposit")]
	private C1.Win.C1Command.C1DockingTab _c1tab_unpaid_deposit;

	[System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage10")]
	private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage10;

	[System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage11")]
	private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage11;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_spread1_deposit")]
	private System.Windows.Forms.Panel _pnl_spread1_deposit;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label28")]
	private System.Windows.Forms.Label _Label28;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label29")]
	private System.Windows.Forms.Label _Label29;

	[System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_deposit")]
	private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_deposit;

	[System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox11")]
	private System.Windows.Forms.GroupBox _GroupBox11;

	[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_deposit_daterange")]
	private System.Windows.Forms.Panel _pnl_deposit_daterange;

	[System.Runtime.CompilerServices.AccessedThroughProperty("Label31")]
	private System.Windows.Forms.Label _Label31;

	[System.Runtime.CompilerServices.AccessedThroughProperty("tbx_deposit_daterange")]
	private System.Windows.Forms.TextBox _tbx_deposit_daterange;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_deposit_daterange")]
	private System.Windows.Forms.Button _btn_deposit_daterange;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_deposit_daterange")]
	private System.Windows.Forms.RadioButton _rbtn_deposit_daterange;

	[System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_deposit_all")]
	private System.Windows.Forms.RadioButton _rbtn_deposit_all;

	[System.Runtime.CompilerServices.AccessedThroughProperty("btn_deposit_total")]
	private System.Windows.Forms.Button _btn_deposit_total;

	/// <summary>
	/// Static readonly strings can be set only by an initializer or the static constructor, and
	/// without either they stay null. FlexGrid custom styles are looked up by name in a grid's
	/// Styles collection. Any of these strings used as a style name must therefore be the same text
	/// when the style is added and when it is applied to cells.
	/// </summary>
	private static readonly string StylePanelBack;

	private static readonly string StyleMonthBorder;

	private static readonly string StyleMonthBorderFooter;

	private static readonly string StyleTotalHeader1;

	private static readonly string StyleTotalHeader2;

	private static readonly string StyleType;

	private static readonly string StyleInfo;

	/// <summary>
	/// Readonly Color fields can be assigned only in an initializer or constructor. Until then they
	/// hold default(Color), which equals Color.Empty.
	/// </summary>
	private readonly System.Drawing.Color currentPairColor;

	private readonly System.Drawing.Color color2;

	private readonly System.Drawing.Color color3;

	private readonly System.Drawing.Color color4;

	/// <summary>
	/// Readonly integers assigned only during construction, otherwise zero. Code that divides by
	/// one of them or uses it as a size has to allow for zero.
	/// </summary>
	private readonly int fixedValue1;

	private readonly int fixedValue2;

	private static readonly string StyleHeader;

	private static readonly string StyleFooter;

	/// <summary>
	/// Static readonly caption strings for the begin and end month. Like the style strings, they
	/// are fixed once the static constructor finishes.
	/// </summary>
	private static readonly string CaptionBeginMonth;

	private static readonly string CaptionEndMonth;

	private readonly System.Drawing.Color color5;

	private static readonly string fixedText;

	/// <summary>
	/// Calendar form field with an AccessedThroughProperty attribute. It is null until a form is
	/// assigned to it through that property or directly.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("frm_calendar")]
	private FormCalendar _frm_calendar;

	/// <summary>
	/// Plain Button references with no attribute, read and written directly. Their names point to a
	/// focused button, a mode button and a detail button. Each may refer to one of the controls
	/// above or be null.
	/// </summary>
	private System.Windows.Forms.Button button1;

	private System.Windows.Forms.Button focusedButton;

	private System.Windows.Forms.Button modeButton;

	private System.Windows.Forms.Button detailButton;

	/// <summary>
	/// Four bool flags, all false until code sets them.
	/// </summary>
	private bool flag1;

	private bool flag2;

	private bool flag3;

	private bool flag4;

	/// <summary>
	/// Private delegate field of the nested FormHidingEventHandler type. It stays null until a
	/// handler is combined into it, so invoking it needs a null check, for example with the ?.
	/// operator.
	/// </summary>
	private FormSpreadsheet.FormHidingEventHandler FormHidingEvent;

	/// <summary>
	/// DataTable fields start null. If a table is set as a grid's data source, the grid shows that
	/// same table object, so adding, removing or editing its rows changes what the grid displays.
	/// </summary>
	private System.Data.DataTable table1;

	/// <summary>
	/// String kept under the name textBeforeEdit. Comparing it with the current text after an edit
	/// would show whether the text changed.
	/// </summary>
	private string textBeforeEdit;

	/// <summary>
	/// Credit-card display and filter fields, the three insurer bools (anicom, ipet, pf) and the
	/// exclude flag. They start false or null until set.
	/// </summary>
	private bool isDispCreditCardOnly;

	private string filterCreditCard;

	private bool filterInsAnicom;

	private bool filterInsIpet;

	private bool filterInsPf;

	private bool isDispExclude;

	private System.Data.DataTable table2;

	private string text3;

	/// <summary>
	/// A System.Windows.Forms.Timer raises Tick on the UI thread, and only while Enabled is true.
	/// Its Interval is in milliseconds and must be positive.
	/// </summary>
	private System.Windows.Forms.ToolTip toolTip;

	private System.Windows.Forms.Timer timer;

	private System.Data.DataTable table3;

	private System.Data.DataTable table4;

	/// <summary>
	/// List of DataTables. It is null until assigned, so adding to it requires creating the list
	/// first.
	/// </summary>
	private System.Collections.Generic.List<System.Data.DataTable> tableList1;

	/// <summary>
	/// Readonly instance int, fixed once construction ends.
	/// </summary>
	private readonly int sizeLimit;

	private System.Data.DataTable table5;

	private System.Data.DataTable table6;

	/// <summary>
	/// Two int counters starting at zero, with count3 declared further down.
	/// </summary>
	private int count1;

	private int count2;

	private System.Data.DataTable table7;

	/// <summary>
	/// String arrays, null until assigned. Indexing at or past Length throws.
	/// </summary>
	private string[] sectionTitles;

	/// <summary>
	/// DropDownItems field with an AccessedThroughProperty attribute, null until assigned.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("frm_item")]
	private DropDownItems _frm_item;

	private System.Data.DataTable table8;

	private string[] names2;

	/// <summary>
	/// Output title string and one more bool flag, flag10.
	/// </summary>
	private string outputTitle;

	private bool flag10;

	private int count3;

	/// <summary>
	/// Static readonly ints shared by all instances and set only through an initializer or the
	/// static constructor, otherwise zero.
	/// </summary>
	private static readonly int itemLimit1;

	/// <summary>
	/// A second list of DataTables and three more tables, 9 to 11. They follow the same
	/// null-until-assigned rule.
	/// </summary>
	private System.Collections.Generic.List<System.Data.DataTable> tableList2;

	private System.Data.DataTable table9;

	private System.Data.DataTable table10;

	private System.Data.DataTable table11;

	private static readonly int itemLimit2;

	/// <summary>
	/// Each enum field starts at the value 0 of its enum type, even when no named member has that
	/// value. Code that switches on these fields before they are assigned would see 0.
	/// </summary>
	private FormSpreadsheet.GraphType graphType;

	private FormSpreadsheet.DispDataType dispDataType;

	private FormSpreadsheet.DispSalesType dispSalesType;

	private FormSpreadsheet.DispPayInsType dispPayInsType;

	/// <summary>
	/// Decimal amount starting at 0m. Decimal arithmetic throws on overflow instead of wrapping.
	/// </summary>
	private decimal amount;

	/// <summary>
	/// Color arrays, null until assigned. Cycling colours over more items than the array holds
	/// needs a wrapped index. For example, item 7 of a 5-colour array would use index 7 % 5 = 2.
	/// </summary>
	private System.Drawing.Color[] colors1;

	private System.Drawing.Color[] colors2;

	private System.Data.DataTable table12;

	private System.Data.DataTable table13;

	private System.Data.DataTable table14;

	private System.Data.DataTable table15;

	private System.Data.DataTable table16;

	private System.Data.DataTable table17;

	/// <summary>
	/// Print-settings dialog field with an AccessedThroughProperty attribute. It is null until a
	/// dialog is assigned.
	/// </summary>
	[System.Runtime.CompilerServices.AccessedThroughProperty("frm_prtsetting")]
	private DialogPrintSettingSpreadSheet _frm_prtsetting;

	private w.SpecSheetSetting printWork;

	private System.Data.DataTable table18;

	private System.Data.DataTable table19;

	/// <summary>
	/// Static readonly string whose name marks it as a format. If it is passed to string.Format,
	/// each {n} placeholder needs an argument at position n, or a FormatException is thrown.
	/// </summary>
	private static readonly string OutputStartFormat;

	/// <summary>
	/// A StringBuilder kept in a field keeps its earlier contents between uses until Clear is
	/// called or Length is set to 0.
	/// </summary>
	private System.Text.StringBuilder builder;

	/// <summary>
	/// Imports HideCaret from user32. ExactSpelling makes the runtime look up exactly that entry
	/// point with no A or W suffix. The Ansi CharSet has no effect because the only parameter is a
	/// window handle. SetLastError lets Marshal.GetLastWin32Error report why a false result
	/// occurred. Hiding is cumulative in Win32, so each hide needs a matching ShowCaret before the
	/// caret shows again.
	/// </summary>
	[System.Runtime.InteropServices.DllImport("user32.dll", ExactSpelling = true, CharSet = System.Runtime.InteropServices.CharSet.Ansi, SetLastError = true)]
	public static extern bool HideCaret(nint hwnd);
}
