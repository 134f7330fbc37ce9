/*
 * Runs an estimate dialog with two tabs: one lists saved estimates, the other edits a single
 * estimate. On the editing tab, fee items are picked from a master fee table into a detail grid,
 * where prices, discounts and marks are checked as they are typed and then totalled. Each designer
 * control sits in a private field behind an internal property whose setter moves event handlers
 * from the old control to the new one, so assigning controls in InitializeComponent is what wires
 * every event. Master fee rows load into dtAllRyokin and are filtered by the category buttons;
 * estimate rows load into the shared dtRyokinPublicConsts buffer and, deduplicated by jushin_no,
 * go to the list controls. The detail grid's StartEdit, KeyPressEdit, ChangeEdit and validation
 * helpers share sOldCellValue so a rejected edit can be put back.
 */
namespace EvviZo
{
    using C1.Win.C1FlexGrid;
    using Microsoft.VisualBasic.CompilerServices;
    using Peaks.Common64;
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Data;
    using System.Data.SqlClient;
    using System.Diagnostics;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Text;
    using System.Windows.Forms;
    using AppSettingInfo = App.Settings.AppConfig;
    using CommonFunc = global::w.EtcFunction;
    using GlobalMethod = global::w.ClinicSettings;

    [DesignerGenerated]
    public partial class DialogEstimate : Form
    {
        /// <summary>
        /// Container for designer-created components; Dispose releases it only on explicit
        /// disposal.
        /// </summary>
        private IContainer components;
        /// <summary>
        /// Each control field below is reached through the internal property of the same name, and
        /// the attribute ties the two together; code should assign the property, not the field, so
        /// that event subscriptions follow the control.
        /// </summary>
        [AccessedThroughProperty("TabControl1")]
        private TabControl _TabControl1;
        [AccessedThroughProperty("TabPage1")]
        private TabPage _TabPage1;
        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;
        [AccessedThroughProperty("c1fg_p1_est")]
        private C1FlexGrid _c1fg_p1_est;
        [AccessedThroughProperty("c1tab_p1_est_history")]
        private C1.Win.C1Command.C1DockingTab _c1tab_p1_est_history;
        [AccessedThroughProperty("C1DockingTabPage1")]
        private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage1;
        [AccessedThroughProperty("C1DockingTabPage2")]
        private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage2;
        [AccessedThroughProperty("C1DockingTabPage3")]
        private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage3;
        [AccessedThroughProperty("lbl_p1_title")]
        private Label _lbl_p1_title;
        [AccessedThroughProperty("TabPage2")]
        private TabPage _TabPage2;
        [AccessedThroughProperty("c1fg_p1_est_detail")]
        private C1FlexGrid _c1fg_p1_est_detail;
        [AccessedThroughProperty("pnl_p1_btns")]
        private Panel _pnl_p1_btns;
        [AccessedThroughProperty("btn_close")]
        private Button _btn_close;
        [AccessedThroughProperty("btn_p3_cancel")]
        private Button _btn_p3_cancel;
        [AccessedThroughProperty("pnl_p2_btns")]
        private Panel _pnl_p2_btns;
        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;
        [AccessedThroughProperty("btn_save")]
        private Button _btn_save;
        [AccessedThroughProperty("lbl_p2_title")]
        private Label _lbl_p2_title;
        [AccessedThroughProperty("Panel2")]
        private Panel _Panel2;
        [AccessedThroughProperty("Label3")]
        private Label _Label3;
        [AccessedThroughProperty("Label11")]
        private Label _Label11;
        [AccessedThroughProperty("tbx_p2_search")]
        private TextBox _tbx_p2_search;
        [AccessedThroughProperty("Label7")]
        private Label _Label7;
        [AccessedThroughProperty("btn_setspec")]
        private Button _btn_setspec;
        [AccessedThroughProperty("pnl_contentslist")]
        private Panel _pnl_contentslist;
        [AccessedThroughProperty("c1fg_contents")]
        private C1FlexGrid _c1fg_contents;
        [AccessedThroughProperty("pnl_contents_disptype")]
        private Panel _pnl_contents_disptype;
        [AccessedThroughProperty("lbl_ryokin_disp_type")]
        private Label _lbl_ryokin_disp_type;
        [AccessedThroughProperty("btn_ryokin_disp_type")]
        private Button _btn_ryokin_disp_type;
        [AccessedThroughProperty("rbtn_disp_both")]
        private RadioButton _rbtn_disp_both;
        [AccessedThroughProperty("rbtn_disp_supplement")]
        private RadioButton _rbtn_disp_supplement;
        [AccessedThroughProperty("rbtn_disp_normal")]
        private RadioButton _rbtn_disp_normal;
        [AccessedThroughProperty("pnl_set_contents")]
        private Panel _pnl_set_contents;
        [AccessedThroughProperty("c1fg_specset")]
        private C1FlexGrid _c1fg_specset;
        [AccessedThroughProperty("lbl_p2_est_total")]
        private Label _lbl_p2_est_total;
        [AccessedThroughProperty("Panel4")]
        private Panel _Panel4;
        [AccessedThroughProperty("c1fg_p2_est_detail")]
        private C1FlexGrid _c1fg_p2_est_detail;
        [AccessedThroughProperty("pnl_discount")]
        private Panel _pnl_discount;
        [AccessedThroughProperty("Label57")]
        private Label _Label57;
        [AccessedThroughProperty("tbx_p2_est_discount")]
        private TextBox _tbx_p2_est_discount;
        [AccessedThroughProperty("btn_p2_est_change_discount")]
        private Button _btn_p2_est_change_discount;
        [AccessedThroughProperty("Panel5")]
        private Panel _Panel5;
        [AccessedThroughProperty("lbl_p2_subtotal")]
        private Label _lbl_p2_subtotal;
        [AccessedThroughProperty("Label9")]
        private Label _Label9;
        [AccessedThroughProperty("Panel3")]
        private Panel _Panel3;
        [AccessedThroughProperty("lbl_detaillist_count")]
        private Label _lbl_detaillist_count;
        [AccessedThroughProperty("Label13")]
        private Label _Label13;
        [AccessedThroughProperty("btn_del_select")]
        private Button _btn_del_select;
        [AccessedThroughProperty("btn_del_all")]
        private Button _btn_del_all;
        [AccessedThroughProperty("Label12")]
        private Label _Label12;
        [AccessedThroughProperty("GroupBox1")]
        private GroupBox _GroupBox1;
        [AccessedThroughProperty("tbx_p2_est_no")]
        private TextBox _tbx_p2_est_no;
        [AccessedThroughProperty("Label4")]
        private Label _Label4;
        [AccessedThroughProperty("tbx_p2_est_notes")]
        private TextBox _tbx_p2_est_notes;
        [AccessedThroughProperty("tbx_p2_est_expire_date")]
        private TextBox _tbx_p2_est_expire_date;
        [AccessedThroughProperty("btn_p2_est_issue_date_calender")]
        private Button _btn_p2_est_issue_date_calender;
        [AccessedThroughProperty("Label8")]
        private Label _Label8;
        [AccessedThroughProperty("Label10")]
        private Label _Label10;
        [AccessedThroughProperty("Label16")]
        private Label _Label16;
        [AccessedThroughProperty("Label19")]
        private Label _Label19;
        [AccessedThroughProperty("tbx_p2_est_title")]
        private TextBox _tbx_p2_est_title;
        [AccessedThroughProperty("Label22")]
        private Label _Label22;
        [AccessedThroughProperty("tbx_p2_est_issue_date")]
        private TextBox _tbx_p2_est_issue_date;
        [AccessedThroughProperty("cbbx_p2_est_author")]
        private ComboBox _cbbx_p2_est_author;
        [AccessedThroughProperty("dbtn_consult_category8")]
        private DropDownButton _dbtn_consult_category8;
        [AccessedThroughProperty("dbtn_consult_category7")]
        private DropDownButton _dbtn_consult_category7;
        [AccessedThroughProperty("dbtn_consult_category6")]
        private DropDownButton _dbtn_consult_category6;
        [AccessedThroughProperty("dbtn_consult_category5")]
        private DropDownButton _dbtn_consult_category5;
        [AccessedThroughProperty("dbtn_consult_category4")]
        private DropDownButton _dbtn_consult_category4;
        [AccessedThroughProperty("dbtn_consult_category3")]
        private DropDownButton _dbtn_consult_category3;
        [AccessedThroughProperty("dbtn_consult_category2")]
        private DropDownButton _dbtn_consult_category2;
        [AccessedThroughProperty("dbtn_consult_category1")]
        private DropDownButton _dbtn_consult_category1;
        [AccessedThroughProperty("btn_p1_tab1_dummy")]
        private Button _btn_p1_tab1_dummy;
        [AccessedThroughProperty("btn_p1_tab2_dummy")]
        private Button _btn_p1_tab2_dummy;
        [AccessedThroughProperty("btn_p1_tab4_dummy")]
        private Button _btn_p1_tab4_dummy;
        [AccessedThroughProperty("btn_p1_search")]
        private Button _btn_p1_search;
        [AccessedThroughProperty("tbx_p1_search_word")]
        private TextBox _tbx_p1_search_word;
        [AccessedThroughProperty("lbl_line")]
        private Label _lbl_line;
        [AccessedThroughProperty("rbtn_p1_search_cond_title")]
        private RadioButton _rbtn_p1_search_cond_title;
        [AccessedThroughProperty("rbtn_p1_search_cond_est_no")]
        private RadioButton _rbtn_p1_search_cond_est_no;
        [AccessedThroughProperty("pnl_p1_search")]
        private Panel _pnl_p1_search;
        [AccessedThroughProperty("GroupBox2")]
        private GroupBox _GroupBox2;
        [AccessedThroughProperty("Label1")]
        private Label _Label1;
        [AccessedThroughProperty("btn_p1_est_print")]
        private Button _btn_p1_est_print;
        [AccessedThroughProperty("lbl_p1_info_edit_del_cap")]
        private Label _lbl_p1_info_edit_del_cap;
        [AccessedThroughProperty("Label2")]
        private Label _Label2;
        [AccessedThroughProperty("btn_p1_est_del")]
        private Button _btn_p1_est_del;
        [AccessedThroughProperty("btn_p1_est_edit")]
        private Button _btn_p1_est_edit;
        [AccessedThroughProperty("btn_p1_add_paste")]
        private Button _btn_p1_add_paste;
        [AccessedThroughProperty("btn_p1_add_new")]
        private Button _btn_p1_add_new;
        [AccessedThroughProperty("Label14")]
        private Label _Label14;
        [AccessedThroughProperty("Label15")]
        private Label _Label15;
        [AccessedThroughProperty("lbl_p1_info_edit_del")]
        private Label _lbl_p1_info_edit_del;
        [AccessedThroughProperty("lbl_p1_info_new")]
        private Label _lbl_p1_info_new;
        [AccessedThroughProperty("btn_p2_refresh_est")]
        private Button _btn_p2_refresh_est;
        [AccessedThroughProperty("lbl_p2_tax_cap")]
        private Label _lbl_p2_tax_cap;
        [AccessedThroughProperty("lbl_p2_tax")]
        private Label _lbl_p2_tax;
        [AccessedThroughProperty("pnl_p2_est_tax")]
        private Panel _pnl_p2_est_tax;
        [AccessedThroughProperty("btn_p2_today")]
        private Button _btn_p2_today;
        [AccessedThroughProperty("pnl_DEBUG_ins_tax")]
        private Panel _pnl_DEBUG_ins_tax;
        [AccessedThroughProperty("lbl_p2_ins_corp_name")]
        private Label _lbl_p2_ins_corp_name;
        [AccessedThroughProperty("Label5")]
        private Label _Label5;
        [AccessedThroughProperty("lbl_DEBUG_tax_round")]
        private Label _lbl_DEBUG_tax_round;
        [AccessedThroughProperty("lbl_DEBUG_tax_rate")]
        private Label _lbl_DEBUG_tax_rate;
        [AccessedThroughProperty("rbtn_p2_use_ins")]
        private RadioButton _rbtn_p2_use_ins;
        [AccessedThroughProperty("rbtn_p2_not_use_ins")]
        private RadioButton _rbtn_p2_not_use_ins;
        [AccessedThroughProperty("lbl_DEBUG_tax_type")]
        private Label _lbl_DEBUG_tax_type;
        [AccessedThroughProperty("Label6")]
        private Label _Label6;
        [AccessedThroughProperty("lbl_DEBUG_ins_coverage_rate")]
        private Label _lbl_DEBUG_ins_coverage_rate;
        [AccessedThroughProperty("lbl_p2_ins_info1")]
        private Label _lbl_p2_ins_info1;
        [AccessedThroughProperty("cbx_p2_ins_op")]
        private CheckBox _cbx_p2_ins_op;
        [AccessedThroughProperty("gbx_p2_ins")]
        private GroupBox _gbx_p2_ins;
        [AccessedThroughProperty("lbl_p2_ins_limitdate")]
        private Label _lbl_p2_ins_limitdate;
        [AccessedThroughProperty("Label17")]
        private Label _Label17;
        [AccessedThroughProperty("lbl_p2_ins_no")]
        private Label _lbl_p2_ins_no;
        [AccessedThroughProperty("Label18")]
        private Label _Label18;
        [AccessedThroughProperty("Label20")]
        private Label _Label20;
        [AccessedThroughProperty("Label21")]
        private Label _Label21;
        [AccessedThroughProperty("pnl_is_use_ins")]
        private Panel _pnl_is_use_ins;
        [AccessedThroughProperty("updown_p2_ins_inpatient_count")]
        private NumericUpDown _updown_p2_ins_inpatient_count;
        [AccessedThroughProperty("pnl_p2_ins_setting")]
        private Panel _pnl_p2_ins_setting;
        [AccessedThroughProperty("lbl_p2_none_ins_msg")]
        private Label _lbl_p2_none_ins_msg;
        [AccessedThroughProperty("pnl_p2_ins_setting_inpatient_count")]
        private Panel _pnl_p2_ins_setting_inpatient_count;
        [AccessedThroughProperty("rbtn_p2_ins_outpatient")]
        private RadioButton _rbtn_p2_ins_outpatient;
        [AccessedThroughProperty("rbtn_p2_ins_inpatient")]
        private RadioButton _rbtn_p2_ins_inpatient;
        [AccessedThroughProperty("pnl_p2_est_total")]
        private Panel _pnl_p2_est_total;
        [AccessedThroughProperty("pnl_p2_total")]
        private Panel _pnl_p2_total;
        [AccessedThroughProperty("lbl_p2_total")]
        private Label _lbl_p2_total;
        [AccessedThroughProperty("Label24")]
        private Label _Label24;
        [AccessedThroughProperty("pnl_p2_inspayment")]
        private Panel _pnl_p2_inspayment;
        [AccessedThroughProperty("lbl_p2_inspayment")]
        private Label _lbl_p2_inspayment;
        [AccessedThroughProperty("Label25")]
        private Label _Label25;
        [AccessedThroughProperty("lbl_p2_copayment")]
        private Label _lbl_p2_copayment;
        [AccessedThroughProperty("Label23")]
        private Label _Label23;
        [AccessedThroughProperty("lbl_p2_ins_info2")]
        private Label _lbl_p2_ins_info2;
        [AccessedThroughProperty("lbl_p2_disclaimer_warn1")]
        private Label _lbl_p2_disclaimer_warn1;
        [AccessedThroughProperty("lbl_p2_disclaimer_warn2")]
        private Label _lbl_p2_disclaimer_warn2;
        /// <summary>
        /// Light magenta marks rows 2 and 3 of an estimate grid in fnk_setEstGridStyle once the
        /// grid has more than four rows; the second magenta and both green shades hold the same
        /// colour values as their first counterparts.
        /// </summary>
        private readonly Color colLightMagenta1;
        private readonly Color colLightGreen1;
        /// <summary>
        /// Foreground colour for the odd data rows whose columns 1 to 4 are merged in
        /// fnk_setEstGridStyle.
        /// </summary>
        private readonly Color colDarkGreen;
        private readonly Color colLightMagenta2;
        private readonly Color colLightGreen2;
        private readonly Color colLightBlue;
        /// <summary>
        /// Assigned once in the static constructor; the runs of full-width spaces inside these
        /// captions are part of the stored text, so trimming or retyping them changes how the
        /// labels look.
        /// </summary>
        private static readonly string TAB_PAGE1_TEXT;
        private static readonly string TAB_PAGE2_TEXT;
        private static readonly string TAXNAME_KAZEI;
        private static readonly string TAXNAME_KETSU;
        /// <summary>
        /// Master fee table refilled by LoadRyokinDBFromDB. Category clicks, sub-category ranges,
        /// the default view and the memo tooltip all filter it with DataTable.Select, so a failed
        /// or empty load leaves each of those views with no rows.
        /// </summary>
        private DataTable dtAllRyokin;
        /// <summary>
        /// Category master refilled by LoadRyokinCategoryDBFromDB; the load clears it first and
        /// swallows exceptions, so it can end up empty.
        /// </summary>
        private DataTable dtRyokinCategory;
        private Dictionary<int, string> dicJyushin;
        private DataTable dtConsultDates;
        private AppSize dpAppSize;
        private UserInfo dbUserInfo;
        /// <summary>
        /// Stays false until initialization sets it; while it is false, TabControl1_Selecting
        /// cancels every attempt to change tabs.
        /// </summary>
        private bool bInitControles;
        /// <summary>
        /// Shared buffer for estimate rows. Each of the three estimate loaders clears it before
        /// filling, so it holds only the result of the latest query, and fnk_showRows reads it
        /// right after the fill.
        /// </summary>
        private DataTable dtRyokinPublicConsts;
        private C1.Win.C1SuperTooltip.C1SuperTooltip c1supertooltip1;
        /// <summary>
        /// -1 means no history tab is marked as clicked; btn_cancel_Click resets it to -1 before it
        /// switches the page back.
        /// </summary>
        private int iBtnEstHistoryClicked;
        /// <summary>
        /// Issue-date text saved when the box gains focus; the Leave handler writes it back when
        /// the new text is not a date.
        /// </summary>
        private string sNewItem;
        /// <summary>
        /// Rows most recently taken from dtAllRyokin for the contents grid; every category click,
        /// sub-category choice or default view replaces the array as a whole.
        /// </summary>
        private DataRow[] drSelected;
        /// <summary>
        /// Used by fnk_setEstGridStyle as the number of fixed header rows; it starts at 1, which
        /// the banding and merging steps there are laid out around.
        /// </summary>
        private int iMouseRow;
        [AccessedThroughProperty("frm_item")]
        private DropDownItems _frm_item;
        /// <summary>
        /// Category number parsed from the Tag of the last category button clicked; -1 until the
        /// first click.
        /// </summary>
        private int iSelectedRyokinCategory;
        /// <summary>
        /// Text built by fnk_setSafeModeText from four flags in a settings row; it is rebuilt from
        /// empty on every call.
        /// </summary>
        private string sTabEstPageSafeMode;
        private List<object[]> lstColor;
        /// <summary>
        /// Cell value captured in StartEdit before any conversion. fnk_checkEditValue and
        /// fnk_confirmDiscountValue write it back to undo an edit that was rejected or declined.
        /// </summary>
        private string sOldCellValue;
        private string sMode;
        private string sNumberForDisp;
        private int iEstReturn;
        private string sCurEstTitle;
        private bool bCurEstIsOpen;
        private int iDragStartIndex;
        /// <summary>
        /// Created by fnk_initContentsToolTip and fnk_initEstDetailToolTip and null until then; the
        /// grid mouse handlers call Hide on them directly, so those init methods must run before
        /// the grids receive mouse events.
        /// </summary>
        private C1.Win.C1SuperTooltip.C1SuperTooltip c1supertooltip5;
        private C1.Win.C1SuperTooltip.C1SuperTooltip c1supertooltip6;
        private readonly string FEE_ITEM_NAME;
        private int iCr_Fixed_premise;
        /// <summary>
        /// When false, entering any cell of the estimate detail grid only hides the memo tooltip.
        /// </summary>
        private bool bEnableEstCellToolTip;

        /// <summary>
        /// Disposes the components container only when disposing is true. base.Dispose sits in
        /// finally so the form itself is still torn down even if disposing the container throws.
        /// </summary>
        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && (this.components != null))
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        /// <summary>
        /// The setter detaches TabControl1_Selecting from the previous tab control before storing
        /// the new one, then attaches it. Reassigning therefore never leaves a handler on a
        /// discarded control, and reassigning the same control keeps a single subscription.
        /// Synchronized locks the form instance for the swap. Every event-bearing property below
        /// uses the same pattern.
        /// </summary>
        internal virtual TabControl TabControl1
        {
            get
            {
                return this._TabControl1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A newly created delegate compares equal to the earlier one because it has the
                // same target and method, which is why removal with a fresh instance succeeds.
                TabControlCancelEventHandler handler = new TabControlCancelEventHandler(this.TabControl1_Selecting);
                if (this._TabControl1 != null)
                {
                    this._TabControl1.Selecting -= handler;
                }
                this._TabControl1 = value;
                if (this._TabControl1 != null)
                {
                    this._TabControl1.Selecting += handler;
                }
            }
        }

        internal virtual TabPage TabPage1
        {
            get
            {
                return this._TabPage1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._TabPage1 = value;
            }
        }

        internal virtual Panel Panel1
        {
            get
            {
                return this._Panel1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel1 = value;
            }
        }

        /// <summary>
        /// Wires MouseEnterCell and SelChange of the estimate list grid, and removes both from the
        /// old grid when the grid is replaced.
        /// </summary>
        internal virtual C1FlexGrid c1fg_p1_est
        {
            get
            {
                return this._c1fg_p1_est;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                RowColEventHandler handler = new RowColEventHandler(this.c1fg_p1_est_MouseEnterCell);
                EventHandler handler2 = new EventHandler(this.c1fg_p1_est_SelChange);
                if (this._c1fg_p1_est != null)
                {
                    this._c1fg_p1_est.MouseEnterCell -= handler;
                    this._c1fg_p1_est.SelChange -= handler2;
                }
                this._c1fg_p1_est = value;
                if (this._c1fg_p1_est != null)
                {
                    this._c1fg_p1_est.MouseEnterCell += handler;
                    this._c1fg_p1_est.SelChange += handler2;
                }
            }
        }

        /// <summary>
        /// Attaches c1tab_p1_est_history_SelectedIndexChanged to whichever history docking tab is
        /// assigned.
        /// </summary>
        internal virtual C1.Win.C1Command.C1DockingTab c1tab_p1_est_history
        {
            get
            {
                return this._c1tab_p1_est_history;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.c1tab_p1_est_history_SelectedIndexChanged);
                if (this._c1tab_p1_est_history != null)
                {
                    this._c1tab_p1_est_history.SelectedIndexChanged -= handler;
                }
                this._c1tab_p1_est_history = value;
                if (this._c1tab_p1_est_history != null)
                {
                    this._c1tab_p1_est_history.SelectedIndexChanged += handler;
                }
            }
        }

        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1
        {
            get
            {
                return this._C1DockingTabPage1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._C1DockingTabPage1 = value;
            }
        }

        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2
        {
            get
            {
                return this._C1DockingTabPage2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._C1DockingTabPage2 = value;
            }
        }

        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage3
        {
            get
            {
                return this._C1DockingTabPage3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._C1DockingTabPage3 = value;
            }
        }

        internal virtual Label lbl_p1_title
        {
            get
            {
                return this._lbl_p1_title;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p1_title = value;
            }
        }

        internal virtual TabPage TabPage2
        {
            get
            {
                return this._TabPage2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._TabPage2 = value;
            }
        }

        /// <summary>
        /// Hooks BeforeSelChange of the read-only detail grid on the list tab, so that handler can
        /// veto selection changes there.
        /// </summary>
        internal virtual C1FlexGrid c1fg_p1_est_detail
        {
            get
            {
                return this._c1fg_p1_est_detail;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                RangeEventHandler handler = new RangeEventHandler(this.c1fg_p1_est_detail_BeforeSelChange);
                if (this._c1fg_p1_est_detail != null)
                {
                    this._c1fg_p1_est_detail.BeforeSelChange -= handler;
                }
                this._c1fg_p1_est_detail = value;
                if (this._c1fg_p1_est_detail != null)
                {
                    this._c1fg_p1_est_detail.BeforeSelChange += handler;
                }
            }
        }

        internal virtual Panel pnl_p1_btns
        {
            get
            {
                return this._pnl_p1_btns;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_p1_btns = value;
            }
        }

        /// <summary>
        /// Click is routed to btn_close_Click, which closes the form.
        /// </summary>
        internal virtual Button btn_close
        {
            get
            {
                return this._btn_close;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_close_Click);
                if (this._btn_close != null)
                {
                    this._btn_close.Click -= handler;
                }
                this._btn_close = value;
                if (this._btn_close != null)
                {
                    this._btn_close.Click += handler;
                }
            }
        }

        internal virtual Button btn_p3_cancel
        {
            get
            {
                return this._btn_p3_cancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._btn_p3_cancel = value;
            }
        }

        internal virtual Panel pnl_p2_btns
        {
            get
            {
                return this._pnl_p2_btns;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_p2_btns = value;
            }
        }

        /// <summary>
        /// Click is routed to btn_cancel_Click, which clears the history selection and switches
        /// back through c1tab_p1_est_history_Click.
        /// </summary>
        internal virtual Button btn_cancel
        {
            get
            {
                return this._btn_cancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_cancel_Click);
                if (this._btn_cancel != null)
                {
                    this._btn_cancel.Click -= handler;
                }
                this._btn_cancel = value;
                if (this._btn_cancel != null)
                {
                    this._btn_cancel.Click += handler;
                }
            }
        }

        /// <summary>
        /// Click is routed to btn_save_Click on the editing tab.
        /// </summary>
        internal virtual Button btn_save
        {
            get
            {
                return this._btn_save;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_save_Click);
                if (this._btn_save != null)
                {
                    this._btn_save.Click -= handler;
                }
                this._btn_save = value;
                if (this._btn_save != null)
                {
                    this._btn_save.Click += handler;
                }
            }
        }

        internal virtual Label lbl_p2_title
        {
            get
            {
                return this._lbl_p2_title;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_title = value;
            }
        }

        internal virtual Panel Panel2
        {
            get
            {
                return this._Panel2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel2 = value;
            }
        }

        internal virtual Label Label3
        {
            get
            {
                return this._Label3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label3 = value;
            }
        }

        internal virtual Label Label11
        {
            get
            {
                return this._Label11;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label11 = value;
            }
        }

        /// <summary>
        /// The search box carries three handlers (Enter, KeyDown, TextChanged); they are removed
        /// and re-added as a group so no single one is left on an old box.
        /// </summary>
        internal virtual TextBox tbx_p2_search
        {
            get
            {
                return this._tbx_p2_search;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_p2_search_Enter);
                KeyEventHandler handler2 = new KeyEventHandler(this.tbx_p2_search_KeyDown);
                EventHandler handler3 = new EventHandler(this.tbx_p2_search_TextChanged);
                if (this._tbx_p2_search != null)
                {
                    this._tbx_p2_search.Enter -= handler;
                    this._tbx_p2_search.KeyDown -= handler2;
                    this._tbx_p2_search.TextChanged -= handler3;
                }
                this._tbx_p2_search = value;
                if (this._tbx_p2_search != null)
                {
                    this._tbx_p2_search.Enter += handler;
                    this._tbx_p2_search.KeyDown += handler2;
                    this._tbx_p2_search.TextChanged += handler3;
                }
            }
        }

        internal virtual Label Label7
        {
            get
            {
                return this._Label7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label7 = value;
            }
        }

        /// <summary>
        /// Click is routed to btn_setspec_Click.
        /// </summary>
        internal virtual Button btn_setspec
        {
            get
            {
                return this._btn_setspec;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_setspec_Click);
                if (this._btn_setspec != null)
                {
                    this._btn_setspec.Click -= handler;
                }
                this._btn_setspec = value;
                if (this._btn_setspec != null)
                {
                    this._btn_setspec.Click += handler;
                }
            }
        }

        internal virtual Panel pnl_contentslist
        {
            get
            {
                return this._pnl_contentslist;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_contentslist = value;
            }
        }

        /// <summary>
        /// The contents grid carries five handlers: double-click, key-down, selection veto, and
        /// mouse enter and leave for the contents tooltip; MouseLeaveCell only hides
        /// c1supertooltip5.
        /// </summary>
        internal virtual C1FlexGrid c1fg_contents
        {
            get
            {
                return this._c1fg_contents;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(this.c1fg_contents_MouseDoubleClick);
                KeyEventHandler handler2 = new KeyEventHandler(this.c1fg_contents_KeyDown);
                RangeEventHandler handler3 = new RangeEventHandler(this.c1fg_contents_BeforeSelChange);
                RowColEventHandler handler4 = new RowColEventHandler(this.c1fg_contents_MouseLeaveCell);
                RowColEventHandler handler5 = new RowColEventHandler(this.c1fg_contents_MouseEnterCell);
                if (this._c1fg_contents != null)
                {
                    this._c1fg_contents.MouseDoubleClick -= handler;
                    this._c1fg_contents.KeyDown -= handler2;
                    this._c1fg_contents.BeforeSelChange -= handler3;
                    this._c1fg_contents.MouseLeaveCell -= handler4;
                    this._c1fg_contents.MouseEnterCell -= handler5;
                }
                this._c1fg_contents = value;
                if (this._c1fg_contents != null)
                {
                    this._c1fg_contents.MouseDoubleClick += handler;
                    this._c1fg_contents.KeyDown += handler2;
                    this._c1fg_contents.BeforeSelChange += handler3;
                    this._c1fg_contents.MouseLeaveCell += handler4;
                    this._c1fg_contents.MouseEnterCell += handler5;
                }
            }
        }

        internal virtual Panel pnl_contents_disptype
        {
            get
            {
                return this._pnl_contents_disptype;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_contents_disptype = value;
            }
        }

        internal virtual Label lbl_ryokin_disp_type
        {
            get
            {
                return this._lbl_ryokin_disp_type;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_ryokin_disp_type = value;
            }
        }

        /// <summary>
        /// Click opens DialogRyokinDispType through btn_ryokin_disp_type_Click and redraws the
        /// contents grid when that dialog returns OK.
        /// </summary>
        internal virtual Button btn_ryokin_disp_type
        {
            get
            {
                return this._btn_ryokin_disp_type;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_ryokin_disp_type_Click);
                if (this._btn_ryokin_disp_type != null)
                {
                    this._btn_ryokin_disp_type.Click -= handler;
                }
                this._btn_ryokin_disp_type = value;
                if (this._btn_ryokin_disp_type != null)
                {
                    this._btn_ryokin_disp_type.Click += handler;
                }
            }
        }

        /// <summary>
        /// Each display-type radio button has its own CheckedChanged handler; WinForms raises
        /// CheckedChanged on both the button being cleared and the one being set.
        /// </summary>
        internal virtual RadioButton rbtn_disp_both
        {
            get
            {
                return this._rbtn_disp_both;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.rbtn_disp_both_CheckedChanged);
                if (this._rbtn_disp_both != null)
                {
                    this._rbtn_disp_both.CheckedChanged -= handler;
                }
                this._rbtn_disp_both = value;
                if (this._rbtn_disp_both != null)
                {
                    this._rbtn_disp_both.CheckedChanged += handler;
                }
            }
        }

        internal virtual RadioButton rbtn_disp_supplement
        {
            get
            {
                return this._rbtn_disp_supplement;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.rbtn_disp_supplement_CheckedChanged);
                if (this._rbtn_disp_supplement != null)
                {
                    this._rbtn_disp_supplement.CheckedChanged -= handler;
                }
                this._rbtn_disp_supplement = value;
                if (this._rbtn_disp_supplement != null)
                {
                    this._rbtn_disp_supplement.CheckedChanged += handler;
                }
            }
        }

        internal virtual RadioButton rbtn_disp_normal
        {
            get
            {
                return this._rbtn_disp_normal;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.rbtn_disp_normal_CheckedChanged);
                if (this._rbtn_disp_normal != null)
                {
                    this._rbtn_disp_normal.CheckedChanged -= handler;
                }
                this._rbtn_disp_normal = value;
                if (this._rbtn_disp_normal != null)
                {
                    this._rbtn_disp_normal.CheckedChanged += handler;
                }
            }
        }

        internal virtual Panel pnl_set_contents
        {
            get
            {
                return this._pnl_set_contents;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_set_contents = value;
            }
        }

        /// <summary>
        /// Double-clicking the set-contents grid is handled by c1fg_specset_DoubleClick.
        /// </summary>
        internal virtual C1FlexGrid c1fg_specset
        {
            get
            {
                return this._c1fg_specset;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.c1fg_specset_DoubleClick);
                if (this._c1fg_specset != null)
                {
                    this._c1fg_specset.DoubleClick -= handler;
                }
                this._c1fg_specset = value;
                if (this._c1fg_specset != null)
                {
                    this._c1fg_specset.DoubleClick += handler;
                }
            }
        }

        internal virtual Label lbl_p2_est_total
        {
            get
            {
                return this._lbl_p2_est_total;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_est_total = value;
            }
        }

        internal virtual Panel Panel4
        {
            get
            {
                return this._Panel4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel4 = value;
            }
        }

        /// <summary>
        /// The detail grid carries eight handlers that together form the editing flow: StartEdit
        /// saves the old value and prepares the cell, KeyPressEdit filters keys, ChangeEdit caps
        /// text length, AfterEdit finishes the edit, the mouse enter and leave handlers run the
        /// memo tooltip, and DoubleClick handles double-clicks.
        /// </summary>
        internal virtual C1FlexGrid c1fg_p2_est_detail
        {
            get
            {
                return this._c1fg_p2_est_detail;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                RowColEventHandler handler = new RowColEventHandler(this.c1fg_p2_est_detail_MouseLeaveCell);
                EventHandler handler2 = new EventHandler(this.c1fg_p2_est_detail_ChangeEdit);
                RowColEventHandler handler3 = new RowColEventHandler(this.c1fg_p2_est_detail_StartEdit);
                KeyPressEditEventHandler handler4 = new KeyPressEditEventHandler(this.c1fg_p2_est_detail_KeyPressEdit);
                KeyEditEventHandler handler5 = new KeyEditEventHandler(this.c1fg_p2_est_detail_KeyDownEdit);
                RowColEventHandler handler6 = new RowColEventHandler(this.c1fg_p2_est_detail_MouseEnterCell);
                RowColEventHandler handler7 = new RowColEventHandler(this.c1fg_p2_est_detail_AfterEdit);
                EventHandler handler8 = new EventHandler(this.c1fg_p2_est_detail_DoubleClick);
                if (this._c1fg_p2_est_detail != null)
                {
                    this._c1fg_p2_est_detail.AfterEdit -= handler7;
                    this._c1fg_p2_est_detail.ChangeEdit -= handler2;
                    this._c1fg_p2_est_detail.StartEdit -= handler3;
                    this._c1fg_p2_est_detail.KeyPressEdit -= handler4;
                    this._c1fg_p2_est_detail.KeyDownEdit -= handler5;
                    this._c1fg_p2_est_detail.MouseLeaveCell -= handler;
                    this._c1fg_p2_est_detail.MouseEnterCell -= handler6;
                    this._c1fg_p2_est_detail.DoubleClick -= handler8;
                }
                this._c1fg_p2_est_detail = value;
                if (this._c1fg_p2_est_detail != null)
                {
                    this._c1fg_p2_est_detail.AfterEdit += handler7;
                    this._c1fg_p2_est_detail.ChangeEdit += handler2;
                    this._c1fg_p2_est_detail.StartEdit += handler3;
                    this._c1fg_p2_est_detail.KeyPressEdit += handler4;
                    this._c1fg_p2_est_detail.KeyDownEdit += handler5;
                    this._c1fg_p2_est_detail.MouseLeaveCell += handler;
                    this._c1fg_p2_est_detail.MouseEnterCell += handler6;
                    this._c1fg_p2_est_detail.DoubleClick += handler8;
                }
            }
        }

        internal virtual Panel pnl_discount
        {
            get
            {
                return this._pnl_discount;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_discount = value;
            }
        }

        internal virtual Label Label57
        {
            get
            {
                return this._Label57;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label57 = value;
            }
        }

        /// <summary>
        /// The discount box carries five handlers (KeyPress, TextChanged, MouseDown, Leave, Enter)
        /// that are swapped together when the box changes.
        /// </summary>
        internal virtual TextBox tbx_p2_est_discount
        {
            get
            {
                return this._tbx_p2_est_discount;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler handler = new KeyPressEventHandler(this.tbx_p2_est_discount_KeyPress);
                EventHandler handler2 = new EventHandler(this.tbx_p2_est_discount_TextChanged);
                MouseEventHandler handler3 = new MouseEventHandler(this.tbx_p2_est_discount_MouseDown);
                EventHandler handler4 = new EventHandler(this.tbx_p2_est_discount_Leave);
                EventHandler handler5 = new EventHandler(this.tbx_p2_est_discount_Enter);
                if (this._tbx_p2_est_discount != null)
                {
                    this._tbx_p2_est_discount.KeyPress -= handler;
                    this._tbx_p2_est_discount.TextChanged -= handler2;
                    this._tbx_p2_est_discount.MouseDown -= handler3;
                    this._tbx_p2_est_discount.Leave -= handler4;
                    this._tbx_p2_est_discount.Enter -= handler5;
                }
                this._tbx_p2_est_discount = value;
                if (this._tbx_p2_est_discount != null)
                {
                    this._tbx_p2_est_discount.KeyPress += handler;
                    this._tbx_p2_est_discount.TextChanged += handler2;
                    this._tbx_p2_est_discount.MouseDown += handler3;
                    this._tbx_p2_est_discount.Leave += handler4;
                    this._tbx_p2_est_discount.Enter += handler5;
                }
            }
        }

        /// <summary>
        /// Click is routed to btn_p2_est_change_discount_Click.
        /// </summary>
        internal virtual Button btn_p2_est_change_discount
        {
            get
            {
                return this._btn_p2_est_change_discount;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_p2_est_change_discount_Click);
                if (this._btn_p2_est_change_discount != null)
                {
                    this._btn_p2_est_change_discount.Click -= handler;
                }
                this._btn_p2_est_change_discount = value;
                if (this._btn_p2_est_change_discount != null)
                {
                    this._btn_p2_est_change_discount.Click += handler;
                }
            }
        }

        internal virtual Panel Panel5
        {
            get
            {
                return this._Panel5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel5 = value;
            }
        }

        internal virtual Label lbl_p2_subtotal
        {
            get
            {
                return this._lbl_p2_subtotal;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_subtotal = value;
            }
        }

        internal virtual Label Label9
        {
            get
            {
                return this._Label9;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label9 = value;
            }
        }

        internal virtual Panel Panel3
        {
            get
            {
                return this._Panel3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel3 = value;
            }
        }

        internal virtual Label lbl_detaillist_count
        {
            get
            {
                return this._lbl_detaillist_count;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_detaillist_count = value;
            }
        }

        internal virtual Label Label13
        {
            get
            {
                return this._Label13;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label13 = value;
            }
        }

        /// <summary>
        /// Click is routed to btn_del_select_Click; the delete-all button below has its own
        /// handler.
        /// </summary>
        internal virtual Button btn_del_select
        {
            get
            {
                return this._btn_del_select;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_del_select_Click);
                if (this._btn_del_select != null)
                {
                    this._btn_del_select.Click -= handler;
                }
                this._btn_del_select = value;
                if (this._btn_del_select != null)
                {
                    this._btn_del_select.Click += handler;
                }
            }
        }

        internal virtual Button btn_del_all
        {
            get
            {
                return this._btn_del_all;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_del_all_Click);
                if (this._btn_del_all != null)
                {
                    this._btn_del_all.Click -= handler;
                }
                this._btn_del_all = value;
                if (this._btn_del_all != null)
                {
                    this._btn_del_all.Click += handler;
                }
            }
        }

        internal virtual Label Label12
        {
            get
            {
                return this._Label12;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label12 = value;
            }
        }

        internal virtual GroupBox GroupBox1
        {
            get
            {
                return this._GroupBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GroupBox1 = value;
            }
        }

        /// <summary>
        /// Input_EnterKeyPress is shared by the estimate number, expiry date, title, issue date and
        /// author combo box, so Enter behaves the same in all five.
        /// </summary>
        internal virtual TextBox tbx_p2_est_no
        {
            get
            {
                return this._tbx_p2_est_no;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler handler = new KeyPressEventHandler(this.Input_EnterKeyPress);
                if (this._tbx_p2_est_no != null)
                {
                    this._tbx_p2_est_no.KeyPress -= handler;
                }
                this._tbx_p2_est_no = value;
                if (this._tbx_p2_est_no != null)
                {
                    this._tbx_p2_est_no.KeyPress += handler;
                }
            }
        }

        internal virtual Label Label4
        {
            get
            {
                return this._Label4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label4 = value;
            }
        }

        internal virtual TextBox tbx_p2_est_notes
        {
            get
            {
                return this._tbx_p2_est_notes;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._tbx_p2_est_notes = value;
            }
        }

        internal virtual TextBox tbx_p2_est_expire_date
        {
            get
            {
                return this._tbx_p2_est_expire_date;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler handler = new KeyPressEventHandler(this.Input_EnterKeyPress);
                if (this._tbx_p2_est_expire_date != null)
                {
                    this._tbx_p2_est_expire_date.KeyPress -= handler;
                }
                this._tbx_p2_est_expire_date = value;
                if (this._tbx_p2_est_expire_date != null)
                {
                    this._tbx_p2_est_expire_date.KeyPress += handler;
                }
            }
        }

        internal virtual Button btn_p2_est_issue_date_calender
        {
            get
            {
                return this._btn_p2_est_issue_date_calender;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_p2_est_issue_date_calender_Click);
                if (this._btn_p2_est_issue_date_calender != null)
                {
                    this._btn_p2_est_issue_date_calender.Click -= handler;
                }
                this._btn_p2_est_issue_date_calender = value;
                if (this._btn_p2_est_issue_date_calender != null)
                {
                    this._btn_p2_est_issue_date_calender.Click += handler;
                }
            }
        }

        internal virtual Label Label8
        {
            get
            {
                return this._Label8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label8 = value;
            }
        }

        internal virtual Label Label10
        {
            get
            {
                return this._Label10;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label10 = value;
            }
        }

        internal virtual Label Label16
        {
            get
            {
                return this._Label16;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label16 = value;
            }
        }

        internal virtual Label Label19
        {
            get
            {
                return this._Label19;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label19 = value;
            }
        }

        internal virtual TextBox tbx_p2_est_title
        {
            get
            {
                return this._tbx_p2_est_title;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler handler = new KeyPressEventHandler(this.Input_EnterKeyPress);
                if (this._tbx_p2_est_title != null)
                {
                    this._tbx_p2_est_title.KeyPress -= handler;
                }
                this._tbx_p2_est_title = value;
                if (this._tbx_p2_est_title != null)
                {
                    this._tbx_p2_est_title.KeyPress += handler;
                }
            }
        }

        internal virtual Label Label22
        {
            get
            {
                return this._Label22;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label22 = value;
            }
        }

        /// <summary>
        /// The issue date box pairs Enter, which saves the current text, with Leave, which
        /// validates the new text, and also shares the Enter-key handler.
        /// </summary>
        internal virtual TextBox tbx_p2_est_issue_date
        {
            get
            {
                return this._tbx_p2_est_issue_date;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_p2_est_issue_date_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_p2_est_issue_date_Enter);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.Input_EnterKeyPress);
                if (this._tbx_p2_est_issue_date != null)
                {
                    this._tbx_p2_est_issue_date.Leave -= handler;
                    this._tbx_p2_est_issue_date.Enter -= handler2;
                    this._tbx_p2_est_issue_date.KeyPress -= handler3;
                }
                this._tbx_p2_est_issue_date = value;
                if (this._tbx_p2_est_issue_date != null)
                {
                    this._tbx_p2_est_issue_date.Leave += handler;
                    this._tbx_p2_est_issue_date.Enter += handler2;
                    this._tbx_p2_est_issue_date.KeyPress += handler3;
                }
            }
        }

        /// <summary>
        /// The author combo box reuses Input_EnterKeyPress like the text boxes; ComboBox raises
        /// KeyPress for its edit portion.
        /// </summary>
        internal virtual ComboBox cbbx_p2_est_author
        {
            get
            {
                return this._cbbx_p2_est_author;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler handler = new KeyPressEventHandler(this.Input_EnterKeyPress);
                if (this._cbbx_p2_est_author != null)
                {
                    this._cbbx_p2_est_author.KeyPress -= handler;
                }
                this._cbbx_p2_est_author = value;
                if (this._cbbx_p2_est_author != null)
                {
                    this._cbbx_p2_est_author.KeyPress += handler;
                }
            }
        }

        /// <summary>
        /// All eight category buttons share dbtn_consult_category_MouseClick, which tells them
        /// apart only by the integer text in each button's Tag.
        /// </summary>
        internal virtual DropDownButton dbtn_consult_category8
        {
            get
            {
                return this._dbtn_consult_category8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(this.dbtn_consult_category_MouseClick);
                if (this._dbtn_consult_category8 != null)
                {
                    this._dbtn_consult_category8.MouseClick -= handler;
                }
                this._dbtn_consult_category8 = value;
                if (this._dbtn_consult_category8 != null)
                {
                    this._dbtn_consult_category8.MouseClick += handler;
                }
            }
        }

        internal virtual DropDownButton dbtn_consult_category7
        {
            get
            {
                return this._dbtn_consult_category7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(this.dbtn_consult_category_MouseClick);
                if (this._dbtn_consult_category7 != null)
                {
                    this._dbtn_consult_category7.MouseClick -= handler;
                }
                this._dbtn_consult_category7 = value;
                if (this._dbtn_consult_category7 != null)
                {
                    this._dbtn_consult_category7.MouseClick += handler;
                }
            }
        }

        internal virtual DropDownButton dbtn_consult_category6
        {
            get
            {
                return this._dbtn_consult_category6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(this.dbtn_consult_category_MouseClick);
                if (this._dbtn_consult_category6 != null)
                {
                    this._dbtn_consult_category6.MouseClick -= handler;
                }
                this._dbtn_consult_category6 = value;
                if (this._dbtn_consult_category6 != null)
                {
                    this._dbtn_consult_category6.MouseClick += handler;
                }
            }
        }

        internal virtual DropDownButton dbtn_consult_category5
        {
            get
            {
                return this._dbtn_consult_category5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(this.dbtn_consult_category_MouseClick);
                if (this._dbtn_consult_category5 != null)
                {
                    this._dbtn_consult_category5.MouseClick -= handler;
                }
                this._dbtn_consult_category5 = value;
                if (this._dbtn_consult_category5 != null)
                {
                    this._dbtn_consult_category5.MouseClick += handler;
                }
            }
        }

        internal virtual DropDownButton dbtn_consult_category4
        {
            get
            {
                return this._dbtn_consult_category4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(this.dbtn_consult_category_MouseClick);
                if (this._dbtn_consult_category4 != null)
                {
                    this._dbtn_consult_category4.MouseClick -= handler;
                }
                this._dbtn_consult_category4 = value;
                if (this._dbtn_consult_category4 != null)
                {
                    this._dbtn_consult_category4.MouseClick += handler;
                }
            }
        }

        internal virtual DropDownButton dbtn_consult_category3
        {
            get
            {
                return this._dbtn_consult_category3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(this.dbtn_consult_category_MouseClick);
                if (this._dbtn_consult_category3 != null)
                {
                    this._dbtn_consult_category3.MouseClick -= handler;
                }
                this._dbtn_consult_category3 = value;
                if (this._dbtn_consult_category3 != null)
                {
                    this._dbtn_consult_category3.MouseClick += handler;
                }
            }
        }

        internal virtual DropDownButton dbtn_consult_category2
        {
            get
            {
                return this._dbtn_consult_category2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(this.dbtn_consult_category_MouseClick);
                if (this._dbtn_consult_category2 != null)
                {
                    this._dbtn_consult_category2.MouseClick -= handler;
                }
                this._dbtn_consult_category2 = value;
                if (this._dbtn_consult_category2 != null)
                {
                    this._dbtn_consult_category2.MouseClick += handler;
                }
            }
        }

        internal virtual DropDownButton dbtn_consult_category1
        {
            get
            {
                return this._dbtn_consult_category1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(this.dbtn_consult_category_MouseClick);
                if (this._dbtn_consult_category1 != null)
                {
                    this._dbtn_consult_category1.MouseClick -= handler;
                }
                this._dbtn_consult_category1 = value;
                if (this._dbtn_consult_category1 != null)
                {
                    this._dbtn_consult_category1.MouseClick += handler;
                }
            }
        }

        internal virtual Button btn_p1_tab1_dummy
        {
            get
            {
                return this._btn_p1_tab1_dummy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._btn_p1_tab1_dummy = value;
            }
        }

        internal virtual Button btn_p1_tab2_dummy
        {
            get
            {
                return this._btn_p1_tab2_dummy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._btn_p1_tab2_dummy = value;
            }
        }

        internal virtual Button btn_p1_tab4_dummy
        {
            get
            {
                return this._btn_p1_tab4_dummy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._btn_p1_tab4_dummy = value;
            }
        }

        /// <summary>
        /// Click is routed to btn_p1_search_Click, which searches the saved estimates.
        /// </summary>
        internal virtual Button btn_p1_search
        {
            get
            {
                return this._btn_p1_search;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_p1_search_Click);
                if (this._btn_p1_search != null)
                {
                    this._btn_p1_search.Click -= handler;
                }
                this._btn_p1_search = value;
                if (this._btn_p1_search != null)
                {
                    this._btn_p1_search.Click += handler;
                }
            }
        }

        /// <summary>
        /// KeyPress of the list search word is handled by tbx_p1_search_word_KeyPress.
        /// </summary>
        internal virtual TextBox tbx_p1_search_word
        {
            get
            {
                return this._tbx_p1_search_word;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler handler = new KeyPressEventHandler(this.tbx_p1_search_word_KeyPress);
                if (this._tbx_p1_search_word != null)
                {
                    this._tbx_p1_search_word.KeyPress -= handler;
                }
                this._tbx_p1_search_word = value;
                if (this._tbx_p1_search_word != null)
                {
                    this._tbx_p1_search_word.KeyPress += handler;
                }
            }
        }

        internal virtual Label lbl_line
        {
            get
            {
                return this._lbl_line;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_line = value;
            }
        }

        internal virtual RadioButton rbtn_p1_search_cond_title
        {
            get
            {
                return this._rbtn_p1_search_cond_title;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._rbtn_p1_search_cond_title = value;
            }
        }

        internal virtual RadioButton rbtn_p1_search_cond_est_no
        {
            get
            {
                return this._rbtn_p1_search_cond_est_no;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._rbtn_p1_search_cond_est_no = value;
            }
        }

        internal virtual Panel pnl_p1_search
        {
            get
            {
                return this._pnl_p1_search;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_p1_search = value;
            }
        }

        internal virtual GroupBox GroupBox2
        {
            get
            {
                return this._GroupBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GroupBox2 = value;
            }
        }

        internal virtual Label Label1
        {
            get
            {
                return this._Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label1 = value;
            }
        }

        /// <summary>
        /// Click is routed to btn_p1_est_print_Click.
        /// </summary>
        internal virtual Button btn_p1_est_print
        {
            get
            {
                return this._btn_p1_est_print;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_p1_est_print_Click);
                if (this._btn_p1_est_print != null)
                {
                    this._btn_p1_est_print.Click -= handler;
                }
                this._btn_p1_est_print = value;
                if (this._btn_p1_est_print != null)
                {
                    this._btn_p1_est_print.Click += handler;
                }
            }
        }

        internal virtual Label lbl_p1_info_edit_del_cap
        {
            get
            {
                return this._lbl_p1_info_edit_del_cap;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p1_info_edit_del_cap = value;
            }
        }

        internal virtual Label Label2
        {
            get
            {
                return this._Label2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label2 = value;
            }
        }

        /// <summary>
        /// Click is routed to btn_p1_est_del_Click.
        /// </summary>
        internal virtual Button btn_p1_est_del
        {
            get
            {
                return this._btn_p1_est_del;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_p1_est_del_Click);
                if (this._btn_p1_est_del != null)
                {
                    this._btn_p1_est_del.Click -= handler;
                }
                this._btn_p1_est_del = value;
                if (this._btn_p1_est_del != null)
                {
                    this._btn_p1_est_del.Click += handler;
                }
            }
        }

        /// <summary>
        /// Click is routed to btn_p1_est_edit_Click.
        /// </summary>
        internal virtual Button btn_p1_est_edit
        {
            get
            {
                return this._btn_p1_est_edit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_p1_est_edit_Click);
                if (this._btn_p1_est_edit != null)
                {
                    this._btn_p1_est_edit.Click -= handler;
                }
                this._btn_p1_est_edit = value;
                if (this._btn_p1_est_edit != null)
                {
                    this._btn_p1_est_edit.Click += handler;
                }
            }
        }

        /// <summary>
        /// Click is routed to btn_p1_add_paste_Click.
        /// </summary>
        internal virtual Button btn_p1_add_paste
        {
            get
            {
                return this._btn_p1_add_paste;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_p1_add_paste_Click);
                if (this._btn_p1_add_paste != null)
                {
                    this._btn_p1_add_paste.Click -= handler;
                }
                this._btn_p1_add_paste = value;
                if (this._btn_p1_add_paste != null)
                {
                    this._btn_p1_add_paste.Click += handler;
                }
            }
        }

        /// <summary>
        /// Click is routed to btn_p1_add_new_Click.
        /// </summary>
        internal virtual Button btn_p1_add_new
        {
            get
            {
                return this._btn_p1_add_new;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_p1_add_new_Click);
                if (this._btn_p1_add_new != null)
                {
                    this._btn_p1_add_new.Click -= handler;
                }
                this._btn_p1_add_new = value;
                if (this._btn_p1_add_new != null)
                {
                    this._btn_p1_add_new.Click += handler;
                }
            }
        }

        internal virtual Label Label14
        {
            get
            {
                return this._Label14;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label14 = value;
            }
        }

        internal virtual Label Label15
        {
            get
            {
                return this._Label15;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label15 = value;
            }
        }

        internal virtual Label lbl_p1_info_edit_del
        {
            get
            {
                return this._lbl_p1_info_edit_del;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p1_info_edit_del = value;
            }
        }

        internal virtual Label lbl_p1_info_new
        {
            get
            {
                return this._lbl_p1_info_new;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p1_info_new = value;
            }
        }

        /// <summary>
        /// Click is routed to btn_p2_refresh_est_Click.
        /// </summary>
        internal virtual Button btn_p2_refresh_est
        {
            get
            {
                return this._btn_p2_refresh_est;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_p2_refresh_est_Click);
                if (this._btn_p2_refresh_est != null)
                {
                    this._btn_p2_refresh_est.Click -= handler;
                }
                this._btn_p2_refresh_est = value;
                if (this._btn_p2_refresh_est != null)
                {
                    this._btn_p2_refresh_est.Click += handler;
                }
            }
        }

        internal virtual Label lbl_p2_tax_cap
        {
            get
            {
                return this._lbl_p2_tax_cap;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_tax_cap = value;
            }
        }

        internal virtual Label lbl_p2_tax
        {
            get
            {
                return this._lbl_p2_tax;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_tax = value;
            }
        }

        internal virtual Panel pnl_p2_est_tax
        {
            get
            {
                return this._pnl_p2_est_tax;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_p2_est_tax = value;
            }
        }

        /// <summary>
        /// The today button has both a Paint handler, which draws its caption text, and a Click
        /// handler.
        /// </summary>
        internal virtual Button btn_p2_today
        {
            get
            {
                return this._btn_p2_today;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                PaintEventHandler handler = new PaintEventHandler(this.btn_p2_today_Paint);
                EventHandler handler2 = new EventHandler(this.btn_p2_today_Click);
                if (this._btn_p2_today != null)
                {
                    this._btn_p2_today.Paint -= handler;
                    this._btn_p2_today.Click -= handler2;
                }
                this._btn_p2_today = value;
                if (this._btn_p2_today != null)
                {
                    this._btn_p2_today.Paint += handler;
                    this._btn_p2_today.Click += handler2;
                }
            }
        }

        internal virtual Panel pnl_DEBUG_ins_tax
        {
            get
            {
                return this._pnl_DEBUG_ins_tax;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_DEBUG_ins_tax = value;
            }
        }

        internal virtual Label lbl_p2_ins_corp_name
        {
            get
            {
                return this._lbl_p2_ins_corp_name;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_ins_corp_name = value;
            }
        }

        internal virtual Label Label5
        {
            get
            {
                return this._Label5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label5 = value;
            }
        }

        internal virtual Label lbl_DEBUG_tax_round
        {
            get
            {
                return this._lbl_DEBUG_tax_round;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_DEBUG_tax_round = value;
            }
        }

        internal virtual Label lbl_DEBUG_tax_rate
        {
            get
            {
                return this._lbl_DEBUG_tax_rate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_DEBUG_tax_rate = value;
            }
        }

        /// <summary>
        /// The two insurance-use radio buttons each carry their own CheckedChanged handler.
        /// </summary>
        internal virtual RadioButton rbtn_p2_use_ins
        {
            get
            {
                return this._rbtn_p2_use_ins;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.rbtn_p2_use_ins_CheckedChanged);
                if (this._rbtn_p2_use_ins != null)
                {
                    this._rbtn_p2_use_ins.CheckedChanged -= handler;
                }
                this._rbtn_p2_use_ins = value;
                if (this._rbtn_p2_use_ins != null)
                {
                    this._rbtn_p2_use_ins.CheckedChanged += handler;
                }
            }
        }

        internal virtual RadioButton rbtn_p2_not_use_ins
        {
            get
            {
                return this._rbtn_p2_not_use_ins;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.rbtn_p2_not_use_ins_CheckedChanged);
                if (this._rbtn_p2_not_use_ins != null)
                {
                    this._rbtn_p2_not_use_ins.CheckedChanged -= handler;
                }
                this._rbtn_p2_not_use_ins = value;
                if (this._rbtn_p2_not_use_ins != null)
                {
                    this._rbtn_p2_not_use_ins.CheckedChanged += handler;
                }
            }
        }

        internal virtual Label lbl_DEBUG_tax_type
        {
            get
            {
                return this._lbl_DEBUG_tax_type;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_DEBUG_tax_type = value;
            }
        }

        internal virtual Label Label6
        {
            get
            {
                return this._Label6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label6 = value;
            }
        }

        internal virtual Label lbl_DEBUG_ins_coverage_rate
        {
            get
            {
                return this._lbl_DEBUG_ins_coverage_rate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_DEBUG_ins_coverage_rate = value;
            }
        }

        internal virtual Label lbl_p2_ins_info1
        {
            get
            {
                return this._lbl_p2_ins_info1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_ins_info1 = value;
            }
        }

        /// <summary>
        /// Toggling this check box calls fnk_refreshInsSetting, which refreshes the insurance
        /// controls and then recalculates the estimate total.
        /// </summary>
        internal virtual CheckBox cbx_p2_ins_op
        {
            get
            {
                return this._cbx_p2_ins_op;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbx_p2_ins_op_CheckedChanged);
                if (this._cbx_p2_ins_op != null)
                {
                    this._cbx_p2_ins_op.CheckedChanged -= handler;
                }
                this._cbx_p2_ins_op = value;
                if (this._cbx_p2_ins_op != null)
                {
                    this._cbx_p2_ins_op.CheckedChanged += handler;
                }
            }
        }

        internal virtual GroupBox gbx_p2_ins
        {
            get
            {
                return this._gbx_p2_ins;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._gbx_p2_ins = value;
            }
        }

        internal virtual Label lbl_p2_ins_limitdate
        {
            get
            {
                return this._lbl_p2_ins_limitdate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_ins_limitdate = value;
            }
        }

        internal virtual Label Label17
        {
            get
            {
                return this._Label17;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label17 = value;
            }
        }

        internal virtual Label lbl_p2_ins_no
        {
            get
            {
                return this._lbl_p2_ins_no;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_ins_no = value;
            }
        }

        internal virtual Label Label18
        {
            get
            {
                return this._Label18;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label18 = value;
            }
        }

        internal virtual Label Label20
        {
            get
            {
                return this._Label20;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label20 = value;
            }
        }

        internal virtual Label Label21
        {
            get
            {
                return this._Label21;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label21 = value;
            }
        }

        internal virtual Panel pnl_is_use_ins
        {
            get
            {
                return this._pnl_is_use_ins;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_is_use_ins = value;
            }
        }

        internal virtual NumericUpDown updown_p2_ins_inpatient_count
        {
            get
            {
                return this._updown_p2_ins_inpatient_count;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._updown_p2_ins_inpatient_count = value;
            }
        }

        internal virtual Panel pnl_p2_ins_setting
        {
            get
            {
                return this._pnl_p2_ins_setting;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_p2_ins_setting = value;
            }
        }

        internal virtual Label lbl_p2_none_ins_msg
        {
            get
            {
                return this._lbl_p2_none_ins_msg;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_none_ins_msg = value;
            }
        }

        internal virtual Panel pnl_p2_ins_setting_inpatient_count
        {
            get
            {
                return this._pnl_p2_ins_setting_inpatient_count;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_p2_ins_setting_inpatient_count = value;
            }
        }

        /// <summary>
        /// The outpatient and inpatient radio buttons each carry their own CheckedChanged handler.
        /// </summary>
        internal virtual RadioButton rbtn_p2_ins_outpatient
        {
            get
            {
                return this._rbtn_p2_ins_outpatient;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.rbtn_p2_ins_outpatient_CheckedChanged);
                if (this._rbtn_p2_ins_outpatient != null)
                {
                    this._rbtn_p2_ins_outpatient.CheckedChanged -= handler;
                }
                this._rbtn_p2_ins_outpatient = value;
                if (this._rbtn_p2_ins_outpatient != null)
                {
                    this._rbtn_p2_ins_outpatient.CheckedChanged += handler;
                }
            }
        }

        internal virtual RadioButton rbtn_p2_ins_inpatient
        {
            get
            {
                return this._rbtn_p2_ins_inpatient;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.rbtn_p2_ins_inpatient_CheckedChanged);
                if (this._rbtn_p2_ins_inpatient != null)
                {
                    this._rbtn_p2_ins_inpatient.CheckedChanged -= handler;
                }
                this._rbtn_p2_ins_inpatient = value;
                if (this._rbtn_p2_ins_inpatient != null)
                {
                    this._rbtn_p2_ins_inpatient.CheckedChanged += handler;
                }
            }
        }

        internal virtual Panel pnl_p2_est_total
        {
            get
            {
                return this._pnl_p2_est_total;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_p2_est_total = value;
            }
        }

        internal virtual Panel pnl_p2_total
        {
            get
            {
                return this._pnl_p2_total;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_p2_total = value;
            }
        }

        internal virtual Label lbl_p2_total
        {
            get
            {
                return this._lbl_p2_total;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_total = value;
            }
        }

        internal virtual Label Label24
        {
            get
            {
                return this._Label24;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label24 = value;
            }
        }

        internal virtual Panel pnl_p2_inspayment
        {
            get
            {
                return this._pnl_p2_inspayment;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_p2_inspayment = value;
            }
        }

        internal virtual Label lbl_p2_inspayment
        {
            get
            {
                return this._lbl_p2_inspayment;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_inspayment = value;
            }
        }

        internal virtual Label Label25
        {
            get
            {
                return this._Label25;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label25 = value;
            }
        }

        internal virtual Label lbl_p2_copayment
        {
            get
            {
                return this._lbl_p2_copayment;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_copayment = value;
            }
        }

        internal virtual Label Label23
        {
            get
            {
                return this._Label23;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label23 = value;
            }
        }

        internal virtual Label lbl_p2_ins_info2
        {
            get
            {
                return this._lbl_p2_ins_info2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_ins_info2 = value;
            }
        }

        internal virtual Label lbl_p2_disclaimer_warn1
        {
            get
            {
                return this._lbl_p2_disclaimer_warn1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_disclaimer_warn1 = value;
            }
        }

        internal virtual Label lbl_p2_disclaimer_warn2
        {
            get
            {
                return this._lbl_p2_disclaimer_warn2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_p2_disclaimer_warn2 = value;
            }
        }

        /// <summary>
        /// Runs once per type, before any instance exists, so every dialog shares the same captions
        /// and tax labels.
        /// </summary>
        static DialogEstimate()
        {
            TAB_PAGE1_TEXT = "見   積   情   報";
            TAB_PAGE2_TEXT = "見　　　　　積　　　　　　書";
            TAXNAME_KAZEI = "課　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　税";
            TAXNAME_KETSU = "税　　　　　　　　　　　　　　　込　　　　　　　　　　　　　　　　　　　　　　　　　　　　対　象　外";
        }

        /// <summary>
        /// Hooks Load, sets colours and empty state, then calls InitializeComponent, whose control
        /// assignments run the property setters that wire events. AppSize and UserInfo are stored
        /// only after InitializeComponent, so any code run during it cannot see them. Height is set
        /// last so it overrides the designer height.
        /// </summary>
        internal DialogEstimate(AppSize AppSize, UserInfo UserInfo)
        {
            // Load fires when the form is first shown, which is after this constructor returns, so
            // DialogEstimate_Load can rely on dpAppSize and dbUserInfo being set.
            this.Load += new EventHandler(this.DialogEstimate_Load);
            this.colLightMagenta1 = Color.FromArgb(255, 230, 255);
            this.colLightGreen1 = Color.FromArgb(238, 255, 238);
            this.colDarkGreen = Color.FromArgb(0, 0x60, 0);
            this.colLightMagenta2 = Color.FromArgb(255, 230, 255);
            this.colLightGreen2 = Color.FromArgb(238, 255, 238);
            this.colLightBlue = Color.FromArgb(240, 240, 255);
            // The tables and the dictionary are created empty here so that later Clear, Fill and
            // Select calls never see null, even if a load fails.
            this.dtAllRyokin = new DataTable();
            this.dtRyokinCategory = new DataTable();
            this.dicJyushin = new Dictionary<int, string>(); 
            this.dtConsultDates = new DataTable();
            this.bInitControles = false;
            this.dtRyokinPublicConsts = new DataTable();
            this.c1supertooltip1 = null;
            // -1 here, and in iSelectedRyokinCategory below, means nothing has been chosen yet.
            this.iBtnEstHistoryClicked = -1;
            this.sNewItem = "";
            // Becomes the fixed-row count when fnk_setEstGridStyle formats an estimate grid.
            this.iMouseRow = 1;
            this.iSelectedRyokinCategory = -1;
            this.sTabEstPageSafeMode = "";
            this.lstColor = new List<object[]>();
            this.sOldCellValue = "";
            this.iEstReturn = 0;
            this.sCurEstTitle = "";
            this.bCurEstIsOpen = false;
            this.iDragStartIndex = 0;
            this.c1supertooltip5 = null;
            this.c1supertooltip6 = null;
            this.FEE_ITEM_NAME = "傷病治療費";
            this.iCr_Fixed_premise = 1;
            this.bEnableEstCellToolTip = true;
            // Must come after the fields above are set: the setters it triggers build delegates on
            // this instance, and any handler fired during layout would read these fields.
            this.InitializeComponent();
            this.dpAppSize = AppSize;
            this.dbUserInfo = UserInfo;
            // Overrides whatever height the designer assigned; width and position are left to the
            // designer and the Load handler.
            this.Height = 700;
        }

        /// <summary>
        /// Reloads in this order: account settings, fee master, category master, insurance info,
        /// insurance plans. The two fee loads swallow their own exceptions and can leave their
        /// tables empty, while exceptions from the GlobalMethod calls are not caught here and reach
        /// the caller.
        /// </summary>
        private void LoadAccountInfo()
        {
            GlobalMethod.LoadSpecAccntSettingFromDB();
            this.LoadRyokinDBFromDB();
            this.LoadRyokinCategoryDBFromDB();
            GlobalMethod.LoadInsInfo();
            GlobalMethod.LoadInsPlan();
        }

        /// <summary>
        /// Cancelling while bInitControles is false keeps the user on the current tab until
        /// initialization marks the controls ready.
        /// </summary>
        private void TabControl1_Selecting(object sender, TabControlCancelEventArgs e)
        {
            if (!this.bInitControles)
            {
                e.Cancel = true;
            }
        }

        /// <summary>
        /// Trims a TextBox so its Shift_JIS byte count does not exceed MaxLength, which makes
        /// MaxLength a byte limit instead of a character limit. For example, with MaxLength 10, one
        /// half-width letter followed by five full-width characters is 11 bytes, so it is cut back.
        /// </summary>
        private void String_InputChar(object sender, EventArgs e)
        {
            TextBox box = (TextBox) sender;
            // Each CRLF is counted as a single LF before encoding, so a line break costs one byte
            // against the limit instead of two.
            string s = box.Text.Replace("\r\n", "\n");
            byte[] bytes = Encoding.GetEncoding("Shift_JIS").GetBytes(s);
            int maxLength = box.MaxLength;
            // Text that is at or under the byte limit is left untouched, so this handler does
            // nothing on most keystrokes.
            if (bytes.Length > box.MaxLength)
            {
                // Cutting at MaxLength bytes can split a two-byte character; in the 11-byte
                // example, the first 10 bytes end on a lone lead byte, which decodes to a trailing
                // "?".
                string str2 = Encoding.GetEncoding("Shift_JIS").GetString(bytes, 0, maxLength);
                // When the cut leaves a trailing "?", one byte fewer is decoded, so the example
                // keeps the letter and four full-width characters (9 bytes).
                if (str2.EndsWith("?"))
                {
                    str2 = Encoding.GetEncoding("Shift_JIS").GetString(bytes, 0, maxLength - 1);
                }
                // Setting Text raises TextChanged, so the handler is detached around the
                // assignment to avoid running again on its own change.
                box.TextChanged -= new EventHandler(this.String_InputChar);
                box.Text = str2;
                // Moves the caret to the end, because replacing Text would otherwise send it to
                // the start.
                box.SelectionStart = box.TextLength;
                box.TextChanged += new EventHandler(this.String_InputChar);
            }
        }

        /// <summary>
        /// ComboBox version of String_InputChar, with the same Shift_JIS byte cap and the same
        /// trailing "?" step. It places the caret from Text.Length because ComboBox has no
        /// TextLength property.
        /// </summary>
        private void String_InputChar2(object sender, EventArgs e)
        {
            ComboBox box = (ComboBox) sender;
            string s = box.Text.Replace("\r\n", "\n");
            byte[] bytes = Encoding.GetEncoding("Shift_JIS").GetBytes(s);
            int maxLength = box.MaxLength;
            if (bytes.Length > box.MaxLength)
            {
                string str2 = Encoding.GetEncoding("Shift_JIS").GetString(bytes, 0, maxLength);
                if (str2.EndsWith("?"))
                {
                    str2 = Encoding.GetEncoding("Shift_JIS").GetString(bytes, 0, maxLength - 1);
                }
                // Detached for the same reason as in String_InputChar: the Text assignment below
                // would otherwise raise this handler again.
                box.TextChanged -= new EventHandler(this.String_InputChar2);
                box.Text = str2;
                box.SelectionStart = box.Text.Length;
                box.TextChanged += new EventHandler(this.String_InputChar2);
            }
        }

        private void btn_close_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        /// <summary>
        /// Builds a query from the configured schema, the estimate table name and the key. It then
        /// refills the shared estimate buffer and passes it to fnk_showRows. Any exception,
        /// including the one fnk_showRows rethrows, ends in an exclamation message box with the
        /// exception text; a failure after Clear leaves the buffer without its earlier rows.
        /// </summary>
        private void fnk_loadEstRowsByKey(int key)
        {
            try
            {
                string[] textArray = new string[7];
                textArray[0] = "";
                textArray[1] = AppSettingInfo.DbSchema;
                textArray[2] = "";
                textArray[3] = AppSettingInfo.EstimateTable;
                textArray[4] = "";
                // The key enters the query text as its decimal digits, and a negative key keeps
                // its minus sign.
                textArray[5] = Conversions.ToString(key);
                textArray[6] = "";
                string str = string.Concat(textArray);
                // The using block disposes the adapter once Fill returns, whether or not Fill
                // throws; the connection itself is opened and closed by Fill.
                using (SqlDataAdapter adapter = new SqlDataAdapter(str, AppSettingInfo.HnkSQLConnector))
                {
                    // dtRyokinPublicConsts is cleared before Fill, so fnk_showRows sees only the
                    // rows of this call.
                    this.dtRyokinPublicConsts.Clear();
                    adapter.Fill(this.dtRyokinPublicConsts);
                }
                this.fnk_showRows(this.dtRyokinPublicConsts);
            }
            catch (Exception exception)
            {
                MessageBox.Show("" + exception.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        /// <summary>
        /// Performs the same query building, clear, fill and display as fnk_loadEstRowsByKey, with
        /// identical error handling.
        /// </summary>
        private void fnk_loadEstRowsByKey2(int key)
        {
            try
            {
                string[] textArray = new string[7];
                textArray[0] = "";
                textArray[1] = AppSettingInfo.DbSchema;
                textArray[2] = "";
                textArray[3] = AppSettingInfo.EstimateTable;
                textArray[4] = "";
                textArray[5] = Conversions.ToString(key);
                textArray[6] = "";
                string str = string.Concat(textArray);
                using (SqlDataAdapter adapter = new SqlDataAdapter(str, AppSettingInfo.HnkSQLConnector))
                {
                    this.dtRyokinPublicConsts.Clear();
                    adapter.Fill(this.dtRyokinPublicConsts);
                }
                this.fnk_showRows(this.dtRyokinPublicConsts);
            }
            catch (Exception exception)
            {
                MessageBox.Show("" + exception.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        /// <summary>
        /// Same flow as the keyed loaders but without a key in the query text, so the buffer
        /// receives whatever rows that query returns.
        /// </summary>
        private void fnk_loadEstRowsAll()
        {
            try
            {
                string[] textArray = new string[5];
                textArray[0] = "";
                textArray[1] = AppSettingInfo.DbSchema;
                textArray[2] = "";
                textArray[3] = AppSettingInfo.EstimateTable;
                textArray[4] = "";
                string str = string.Concat(textArray);
                using (SqlDataAdapter adapter = new SqlDataAdapter(str, AppSettingInfo.HnkSQLConnector))
                {
                    this.dtRyokinPublicConsts.Clear();
                    adapter.Fill(this.dtRyokinPublicConsts);
                }
                this.fnk_showRows(this.dtRyokinPublicConsts);
            }
            catch (Exception exception)
            {
                MessageBox.Show("" + exception.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        /// <summary>
        /// Keeps the first row for each distinct jushin_no and hands those rows, in their original
        /// order, to fnk_registEstNoToControl.
        /// </summary>
        private void fnk_showRows(DataTable dt)
        {
            // An empty table returns before fnk_registEstNoToControl is called, so the list
            // controls keep whatever they already showed.
            if (dt.Rows.Count == 0)
            {
                return;
            }
            try
            {
                List<DataRow> list = new List<DataRow>();
                List<int> list2 = new List<int>();
                // A null filter selects every row of the table.
                DataRow[] rowArray3 = dt.Select(null, "");
                int index = 0;
                while (index < rowArray3.Length)
                {
                    DataRow item = rowArray3[index];
                    // A jushin_no that cannot be converted to an integer, such as DBNull, throws
                    // here; the exception is caught below and rethrown.
                    int num3 = Conversions.ToInteger(item["jushin_no"]);
                    // For jushin_no values 5, 5, 7 the first row with 5 and the row with 7 are
                    // kept, which gives two rows; list2 is the set of numbers already seen.
                    if (!list2.Contains(num3))
                    {
                        list2.Add(num3);
                        list.Add(item);
                    }
                    index++;
                }
                this.fnk_registEstNoToControl(list.ToArray());
            }
            catch (Exception exception1)
            {
                Exception exception = exception1;
                // Rethrown as a plain Exception carrying only the message, which the calling
                // loader catches and shows in a message box.
                throw new Exception(exception.Message);
            }
        }

        /// <summary>
        /// Returns true when text drawn in fnt is wider than wid. The width is measured on a
        /// Graphics object borrowed from a temporary Label, and that Graphics is disposed right
        /// after the measurement.
        /// </summary>
        private bool fnk_sizeCheck(string text, Font fnt, int wid)
        {
            bool flag = false;
            Label label = new Label();
            Graphics graphics = label.CreateGraphics();            
            StringFormat stringFormat = new StringFormat();
            // 0x3e8 is a layout width of 1000; text wider than that wraps, so the measured width
            // stays near or below 1000, and wid values around that size will not be exceeded.
            SizeF ef = graphics.MeasureString(text, fnt, 0x3e8, stringFormat);
            graphics.Dispose();           
            flag = ef.Width > wid;
            bool flag2 = flag;
            return flag2;
        }

        /// <summary>
        /// Resets the history marker to -1 first, so c1tab_p1_est_history_Click(1) runs with no
        /// history entry marked as clicked.
        /// </summary>
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            this.iBtnEstHistoryClicked = -1;
            this.c1tab_p1_est_history_Click(1);
        }

        /// <summary>
        /// Sums, for every row whose valid flag is true, its ryokin minus that row's proportional
        /// share of actPrice, then turns the sum into an integer total using the tax type and the
        /// user's JtakuNo. For example, rows of 3000 and 1000 with ryokinSum 4000 and actPrice 400
        /// take shares of 300 and 100, leaving 2700 + 900 = 3600.
        /// </summary>
        private int fnk_totalRyokin(DataTable dt, decimal actPrice, decimal ryokinSum)
        {
            int num = 0;
            IEnumerator enumerator = null;
            DataRow current;
            decimal num2;
            decimal num3;
            decimal num4 = 0m;
            try
            {
                enumerator = dt.Rows.GetEnumerator();
                while (enumerator.MoveNext())
                {
                    current = (DataRow)enumerator.Current;
                    // Rows whose valid flag is false add nothing; a DBNull in valid or ryokin
                    // makes the conversion throw, and no catch block handles it here.
                    if (Conversions.ToBoolean(current["valid"]))
                    {
                        decimal num5;
                        num2 = Conversions.ToDecimal(current["ryokin"]);
                        // A zero ryokinSum would divide by zero, so in that case no share is taken
                        // and each valid row counts at its full ryokin.
                        if (ryokinSum.CompareTo(0) != 0)
                        {
                            // Each row's share is actPrice × ryokin / ryokinSum in decimal
                            // arithmetic, so fractional yen carry over into num4 until the final
                            // rounding.
                            num5 = ((actPrice * num2) / ryokinSum);
                        }
                        else
                        {
                            num5 = 0m;
                        }
                        num3 = num2 - num5;
                        num4 = num4 + num3;
                    }
                }
            }
            finally
            {
                // The enumerator is disposed only if it implements IDisposable, mirroring what
                // foreach does for non-generic collections.
                if (enumerator is IDisposable)
                {
                    (enumerator as IDisposable).Dispose();
                }
            }

            // Only the out-tax branch adds tax; for every other tax type the net sum is rounded
            // half away from zero, so 1234.5 becomes 1235.
            if (GlobalMethod.GetTaxType() == GlobalMethod.TaxType.OutTax)
            {
                //外税の場合
                string code = this.dbUserInfo.JtakuNo;
                // A JtakuNo that is null or only one character long skips the tax and converts the
                // net sum directly.
                if ((code != null) && (code.Length > 1))
                {
                    string Left = code.Substring(0, 1);
                    if ((Operators.CompareString(Left, "", false) == 0) || (Operators.CompareString(Left, "", false) == 0))
                    {
                        // For the leading characters matched here, the total is the net sum times
                        // (1 + tax rate), truncated toward zero by Fix. For example, 1234 at a
                        // rate of 0.1 gives 1357.4, which becomes 1357.
                        num = Convert.ToInt32(Microsoft.VisualBasic.Conversion.Fix(decimal.Multiply(num4, decimal.Add(1m, GlobalMethod.GetTaxRate()))));
                    }
                    else if (Operators.CompareString(Left, "5", false) == 0)
                    {
                        // For a leading "5", the net sum is rounded half away from zero and
                        // CommonFunc.fnk_hasu_edit's result for net × rate is added to it, so the
                        // tax amount gets its own fraction handling.
                        num = Convert.ToInt32(decimal.Add(Math.Round(num4, MidpointRounding.AwayFromZero), CommonFunc.fnk_hasu_edit(decimal.Multiply(num4, GlobalMethod.GetTaxRate()))));
                    }
                    else
                    {
                        // Convert.ToInt32 on a decimal rounds half to even, so 2.5 becomes 2 and
                        // 3.5 becomes 4; this differs from the away-from-zero rounding used in the
                        // other branches.
                        num = Convert.ToInt32(num4);
                    }
                }
                else
                {
                    num = Convert.ToInt32(num4);
                }
            }
            else
            {
                num = Convert.ToInt32((Math.Round(num4, MidpointRounding.AwayFromZero)));
            }
            int num7 = num;
            return num7;
        }

        //内訳項目合計値
        private int fnk_totalDetailRyokin(DataTable dt, decimal actPrice, decimal ryokinSum)
        {
            // Adds act_charge from every row whose ins_subtract_flg is false, so flagged rows stay
            // out of this total; the proportional share used by fnk_totalRyokin is not applied
            // here.
            IEnumerator enumerator = null;
            decimal decTotalPrice = 0m;
            try
            {
                DataRow dataRow;
                enumerator = dt.Rows.GetEnumerator();
                while (enumerator.MoveNext())
                {
                    dataRow = (DataRow)enumerator.Current;
                    // A DBNull in ins_subtract_flg or act_charge makes the conversion throw, and
                    // the exception passes straight to the caller.
                    if (!Conversions.ToBoolean(dataRow["ins_subtract_flg"]))
                    {
                        decTotalPrice = decimal.Add(decTotalPrice, Conversions.ToDecimal(dataRow["act_charge"]));
                    }
                }
            }
            finally
            {
                if (enumerator is IDisposable)
                {
                    (enumerator as IDisposable).Dispose();
                }
            }

            //小数点以下四捨五入
            decTotalPrice = Math.Round((decTotalPrice), MidpointRounding.AwayFromZero);

            // The value has already been rounded half away from zero, so this conversion has
            // nothing left to round: 1500.5 + 200.25 = 1700.75 becomes 1701.
            int num = Convert.ToInt32(decTotalPrice);
            return num;
        }

        /// <summary>
        /// Swallows the carriage return so the box neither beeps nor takes a newline, then sends a
        /// key sequence through SendKeys in place of the Enter key.
        /// </summary>
        private void Input_EnterKeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
                SendKeys.Send("");
            }
        }

        /// <summary>
        /// Saves the text present on entry so Leave can restore it if the new input is not a date.
        /// </summary>
        private void tbx_p2_est_issue_date_Enter(object sender, EventArgs e)
        {
            this.sNewItem = ((TextBox) sender).Text;
        }

        /// <summary>
        /// Blank text is accepted as it is. Text that VB's IsDate accepts is rewritten through
        /// ToString with a format. Anything else shows a DialogDefault warning, puts focus back in
        /// the box and restores the saved text.
        /// </summary>
        private void tbx_p2_est_issue_date_Leave(object sender, EventArgs e)
        {
            TextBox box = (TextBox) sender;
            string text = box.Text;
            if (Operators.CompareString(text, "", false) == 0)
            {
                return;
            }
            // IsDate and ToDate use the current culture's date parsing, so what counts as a date
            // depends on the machine's regional settings.
            if (Microsoft.VisualBasic.Information.IsDate(text))
            {
                box.Text = Conversions.ToDate(text).ToString("");
            }
            else
            {
                string[] textArray = new string[5];
                textArray[0] = "";
                textArray[1] = Microsoft.VisualBasic.DateAndTime.Today.ToString("");
                textArray[2] = "";
                textArray[3] = Microsoft.VisualBasic.DateAndTime.Today.ToString("");
                textArray[4] = "";
                // The warning text is assembled with today's date formatted twice.
                DialogDefault dialog = new DialogDefault(string.Concat(textArray), "", MessageBoxButtons.OK, SystemIcons.Exclamation);
                dialog.ShowDialog(this);
                // Focus is set before the old text is restored, so the user goes back into the box
                // holding the last good value.
                box.Focus();
                box.Text = this.sNewItem;
            }
        }

        /// <summary>
        /// Clears the fee master before filling it, so a failed query leaves it empty rather than
        /// holding stale rows; the exception is swallowed and callers see no error.
        /// </summary>
        private void LoadRyokinDBFromDB()
        {
            this.dtAllRyokin.Clear();
            try
            {
                SqlDataAdapter adapter = new SqlDataAdapter("" + AppSettingInfo.MST_RYOKIN + "", AppSettingInfo.MstSQLConnector);
                adapter.Fill(this.dtAllRyokin);
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Same clear-then-fill pattern as LoadRyokinDBFromDB, for the category master, with
        /// exceptions swallowed in the same way.
        /// </summary>
        private void LoadRyokinCategoryDBFromDB()
        {
            this.dtRyokinCategory.Clear();
            try
            {
                SqlDataAdapter adapter = new SqlDataAdapter("" + AppSettingInfo.MST_RYOKIN_CATEGORY, AppSettingInfo.MstSQLConnector);
                adapter.Fill(this.dtRyokinCategory);
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// List grids get one header row, whole-row selection and no merging, so a click always
        /// selects a complete estimate row.
        /// </summary>
        private void fnk_setListGridStyle(C1FlexGrid fg)
        {
            fg.Rows.Fixed = 1;
            fg.SelectionMode = SelectionModeEnum.Row;
            fg.AllowMerging = AllowMergingEnum.None;
        }

        /// <summary>
        /// Formats an estimate grid in which each item takes two rows. Backgrounds alternate in
        /// blocks of two rows, column 0 is merged over each row pair, and columns 1 to 4 are merged
        /// on odd data rows and drawn in dark green.
        /// </summary>
        private void fnk_setEstGridStyle(C1FlexGrid fg)
        {
            // The header count comes from iMouseRow, which is 1 unless other code changes it.
            fg.Rows.Fixed = this.iMouseRow;
            for (int i = fg.Rows.Fixed; i <= fg.Rows.Count - 1; i++)
            {
                // With one fixed row, row 1 takes the alternate colour, rows 2 and 3 the normal
                // colour, rows 4 and 5 the alternate colour, and so on, because i % 4 of 0 or 1
                // selects the alternate colour.
                if ((i % 4 == 0) | (i % 4 == 1))
                {
                    fg.Rows[i].StyleNew.BackColor = fg.Styles.Alternate.BackColor;
                }
                else
                {
                    fg.Rows[i].StyleNew.BackColor = fg.Styles.Normal.BackColor;
                }
            }
            // Only grids with more than four rows get row 3 selected and rows 2 and 3 painted
            // light magenta, which replaces the banding colour just applied to those rows.
            if (fg.Rows.Count > 4)
            {
                fg.Row = 3;
                fg.Rows[2].Style.BackColor = this.colLightMagenta1;
                fg.Rows[3].Style.BackColor = this.colLightMagenta1;
            }
            fg.AllowMerging = AllowMergingEnum.Custom;
            // Row 1, columns 1 to 4, is merged into one left-aligned cell and its data set from a
            // string.
            CellRange range = fg.GetCellRange(1, 1, 1, 4);
            fg.MergedRanges.Add(range);
            range.Data = "";
            range.StyleNew.TextAlign = TextAlignEnum.LeftCenter;
            for (int j = 0; j <= fg.Rows.Count - 1; j++)
            {
                // Column 0 is merged over rows (0,1), (2,3), (4,5) and so on; on the last even row
                // of a grid with an odd row count, the range reaches one row past the end.
                if (j % 2 == 0)
                {
                    range = fg.GetCellRange(j, 0, j + 1, 0);
                    fg.MergedRanges.Add(range);
                }
            }
            for (int k = fg.Rows.Fixed; k <= fg.Rows.Count - 1; k++)
            {
                // Every odd row from the fixed rows on gets columns 1 to 4 merged and dark green
                // text, including row 1, which was already merged above.
                if (k % 2 == 1)
                {
                    range = fg.GetCellRange(k, 1, k, 4);
                    fg.MergedRanges.Add(range);
                    range.StyleNew.ForeColor = this.colDarkGreen;
                }
            }
        }

        /// <summary>
        /// Returns 0 for the Light and Standard product types and the value unchanged for any other
        /// type.
        /// </summary>
        private decimal fnk_adjustByProductType(decimal value)
        {
            switch (CommonFunc.GetProductType())
            {
                case AppSettingInfo.ProductType.Light:
                case AppSettingInfo.ProductType.Standard:
                    value = 0m;
                    break;
            }
            decimal result = value;
            return result;
        }

        /// <summary>
        /// Redraws the contents grid only when the display-type dialog returns OK; cancelling
        /// leaves the grid as it is.
        /// </summary>
        private void btn_ryokin_disp_type_Click(object sender, EventArgs e)
        {
            DialogRyokinDispType dialog = new DialogRyokinDispType();
            if (dialog.ShowDialog(this) == DialogResult.OK)
            {
                this.fnk_showRyokinContents();
            }
        }

        /// <summary>
        /// Assigning a new popup detaches frm_item_FormClosed from the previous popup and attaches
        /// it to the new one, so only the latest popup reports its closing here.
        /// </summary>
        private DropDownItems frm_item
        {
            get
            {
                return this._frm_item;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FormClosedEventHandler handler = new FormClosedEventHandler(this.frm_item_FormClosed);
                if (this._frm_item != null)
                {
                    this._frm_item.FormClosed -= handler;
                }
                this._frm_item = value;
                if (this._frm_item != null)
                {
                    this._frm_item.FormClosed += handler;
                }
            }
        }

        /// <summary>
        /// A click in the right-hand 25 pixels of a category button opens a drop-down of that
        /// category's items; a click anywhere else filters the fee master by the category and shows
        /// the matching rows.
        /// </summary>
        private void dbtn_consult_category_MouseClick(object sender, MouseEventArgs e)
        {
            Button button = (Button) sender;
            // The Tag must hold integer text; a missing Tag or non-numeric Tag throws inside this
            // event handler.
            int category = Conversions.ToInteger(button.Tag.ToString());
            this.iSelectedRyokinCategory = category;
            // For a 120-pixel button, clicks at X 95 to 119 count as the drop-down arrow.
            if (e.X >= button.Width - 25)
            {
                // The screen point sits one pixel left of the button and two pixels above its
                // bottom edge, so the popup opens flush under the button and matches its width.
                Point location = button.PointToScreen(new Point(-1, button.Height - 2));
                List<string[]> items = this.fnk_getCategoryItems(category);
                List<string> names = new List<string>();
                List<string> values = new List<string>();
                for (int i = 0; i <= items.Count - 1; i++)
                {
                    names.Add(items[i][0]);
                    values.Add(items[i][1]);
                }
                // Assigned through the property rather than the field so the FormClosed handler is
                // attached before the popup is shown.
                this.frm_item = new DropDownItems(location, button.Width, names.ToArray(), values.ToArray());
                this.frm_item.Show();
            }
            else
            {
                // The filtered rows replace drSelected as a whole, and fnk_showContents draws only
                // those rows.
                this.drSelected = this.dtAllRyokin.Select("" + Conversions.ToString(category));
                this.fnk_showContents(this.drSelected);
            }
        }

        /// <summary>
        /// Queries the category master for one category. When the first row's flag is true, each
        /// row becomes a name/value pair; otherwise a single pair is returned with an empty name
        /// and a value taken from the first row.
        /// </summary>
        private List<string[]> fnk_getCategoryItems(int category)
        {
            List<string[]> list = new List<string[]>();
            string sql = "" + AppSettingInfo.MST_RYOKIN_CATEGORY + "" + Conversions.ToString(category);
            using (SqlDataAdapter adapter = new SqlDataAdapter(sql, AppSettingInfo.MstSQLConnector))
            {
                DataTable table = new DataTable();
                adapter.Fill(table);
                // Rows[0] throws when the query returns no rows, and no exception is caught in
                // this method or in its click-handler caller.
                if (Conversions.ToBoolean(table.Rows[0][""]))
                {
                    foreach (DataRow row in table.Rows)
                    {
                        string[] item = new string[2];
                        item[0] = Conversions.ToString(row[""]);
                        item[1] = Conversions.ToString(row[""]);
                        list.Add(item);
                    }
                }
                else
                {
                    string[] item = new string[2];
                    item[0] = "";
                    item[1] = Conversions.ToString(table.Rows[0][""]);
                    list.Add(item);
                }
            }
            return list;
        }

        /// <summary>
        /// Reads the same flag that fnk_getCategoryItems checks on the first result row; an empty
        /// result throws from Rows[0].
        /// </summary>
        private bool fnk_hasSubCategory(int category)
        {
            bool flag = false;
            string sql = "" + AppSettingInfo.MST_RYOKIN_CATEGORY + "" + Conversions.ToString(category);
            using (SqlDataAdapter adapter = new SqlDataAdapter(sql, AppSettingInfo.MstSQLConnector))
            {
                DataTable table = new DataTable();
                adapter.Fill(table);
                flag = Conversions.ToBoolean(table.Rows[0][""]);
            }
            return flag;
        }

        /// <summary>
        /// Filters the fee master to a code range built by joining the digits of category and
        /// subCategory with a fixed suffix. For category 3 and subCategory 4, codeFrom starts with
        /// the digits 34 and codeTo with 35. A subCategory of -1 means nothing was picked, and the
        /// method returns without changing the view.
        /// </summary>
        private void fnk_selectSubCategory(int category, int subCategory)
        {
            if (subCategory == -1)
            {
                return;
            }
            int codeFrom = Conversions.ToInteger(Conversions.ToString(category) + Conversions.ToString(subCategory) + "");
            int codeTo;
            // Sub-categories below 9 end their range at the next sub-category; sub-category 9 has
            // no single-digit successor, so its upper bound is built from the category alone.
            if (subCategory < 9)
            {
                codeTo = Conversions.ToInteger(Conversions.ToString(category) + Conversions.ToString(subCategory + 1) + "");
            }
            else
            {
                codeTo = Conversions.ToInteger(Conversions.ToString(category) + "");
            }
            if (subCategory < 9)
            {
                this.drSelected = this.dtAllRyokin.Select("" + Conversions.ToString(codeFrom) + "" + Conversions.ToString(codeTo));
            }
            else
            {
                this.drSelected = this.dtAllRyokin.Select("" + Conversions.ToString(codeFrom) + "" + Conversions.ToString(codeTo));
            }
            // drSelected is replaced even when the range matches nothing, in which case the
            // contents grid is shown empty.
            this.fnk_showContents(this.drSelected);
        }

        /// <summary>
        /// Reads one settings row, splits it into parts and sets four flags from the parts that
        /// carry each marker. It then builds sTabEstPageSafeMode for three cases (all flags set,
        /// none set, or a mix) and always appends a closing piece. An empty settings table throws
        /// from Rows[0].
        /// </summary>
        private void fnk_setSafeModeText()
        {
            string setting = "";
            using (SqlDataAdapter adapter = new SqlDataAdapter("" + AppSettingInfo.SettingTable + "", AppSettingInfo.HnkSQLConnector))
            {
                DataTable table = new DataTable();
                adapter.Fill(table);
                setting = Conversions.ToString(table.Rows[0][""]);
            }
            string[] parts = Microsoft.VisualBasic.Strings.Split(setting, "", -1, Microsoft.VisualBasic.CompareMethod.Binary);
            bool flag1 = false;
            bool flag2 = false;
            bool flag3 = false;
            bool flag4 = false;
            // Each part is checked against the four markers in turn, and a later part with the
            // same marker overwrites an earlier flag value, so the last matching part decides each
            // flag.
            foreach (string part in parts)
            {
                if (part.Contains(""))
                {
                    flag1 = part.Contains("");
                }
                else if (part.Contains(""))
                {
                    flag2 = part.Contains("");
                }
                else if (part.Contains(""))
                {
                    flag3 = part.Contains("");
                }
                else if (part.Contains(""))
                {
                    flag4 = part.Contains("");
                }
            }
            // When all four flags agree, one fixed text is used; mixed flags build the text piece
            // by piece in the order flag1, flag4, flag3, flag2.
            if (flag1 & flag2 & flag3 & flag4)
            {
                this.sTabEstPageSafeMode = "";
            }
            else if (!flag1 & !flag2 & !flag3 & !flag4)
            {
                this.sTabEstPageSafeMode = "";
            }
            else
            {
                this.sTabEstPageSafeMode = "";
                this.sTabEstPageSafeMode = this.sTabEstPageSafeMode + (!flag1 ? "" : "");
                this.sTabEstPageSafeMode = this.sTabEstPageSafeMode + (!flag4 ? "" : "");
                if (flag3)
                {
                    this.sTabEstPageSafeMode = this.sTabEstPageSafeMode + "";
                }
                if (flag2)
                {
                    this.sTabEstPageSafeMode = this.sTabEstPageSafeMode + "";
                }
            }
            // This closing piece is added in all three cases.
            this.sTabEstPageSafeMode = this.sTabEstPageSafeMode + "";
        }

        /// <summary>
        /// Filters keystrokes per column while a detail cell is being edited. ryokin_en and mark_xx
        /// accept digits, backspace and minus; resold2 accepts digits, backspace and percent. Each
        /// of those columns has a length cap, while memo is capped at 60 Shift_JIS bytes.
        /// </summary>
        private void c1fg_p2_est_detail_KeyPressEdit(object sender, KeyPressEditEventArgs e)
        {
            C1FlexGrid grid = (C1FlexGrid) sender;
            int col = e.Col;
            if (col == grid.Cols.IndexOf("ryokin_en"))
            {
                if ((e.KeyChar < '0') || (e.KeyChar > '9'))
                {
                    if ((e.KeyChar != '\b') && (e.KeyChar != '-'))
                    {
                        e.Handled = true;
                    }
                }
                // The cap allows 6 characters, or 7 when the text starts with a minus. For
                // example, "-12345" still accepts one more digit, while "123456" is full; a
                // non-empty selection lets typing replace it even when the cell is full.
                if (e.KeyChar != '\b')
                {
                    string text = grid.Editor.Text;
                    bool isFull = text.StartsWith("-") ? (text.Length >= 7) : (text.Length >= 6);
                    if (isFull && (((TextBox) grid.Editor).SelectionLength == 0))
                    {
                        e.Handled = true;
                    }
                }
            }
            else if (col == grid.Cols.IndexOf("mark_xx"))
            {
                if ((e.KeyChar < '0') || (e.KeyChar > '9'))
                {
                    if ((e.KeyChar != '\b') && (e.KeyChar != '-'))
                    {
                        e.Handled = true;
                    }
                }
                // mark_xx holds at most 3 digits, or 4 characters with a leading minus.
                if (e.KeyChar != '\b')
                {
                    string text = grid.Editor.Text;
                    bool isFull = text.StartsWith("-") ? (text.Length >= 4) : (text.Length >= 3);
                    if (isFull && (((TextBox) grid.Editor).SelectionLength == 0))
                    {
                        e.Handled = true;
                    }
                }
            }
            else if (col == grid.Cols.IndexOf("resold2"))
            {
                // resold2 accepts "%" instead of a minus, but the length cap still checks for a
                // leading minus, which the StartEdit handler strips from percent values.
                if ((e.KeyChar < '0') || (e.KeyChar > '9'))
                {
                    if ((e.KeyChar != '\b') && (e.KeyChar != '%'))
                    {
                        e.Handled = true;
                    }
                }
                if (e.KeyChar != '\b')
                {
                    string text = grid.Editor.Text;
                    bool isFull = text.StartsWith("-") ? (text.Length >= 7) : (text.Length >= 6);
                    if (isFull && (((TextBox) grid.Editor).SelectionLength == 0))
                    {
                        e.Handled = true;
                    }
                }
            }
            else if ((col == grid.Cols.IndexOf("memo")) && (e.KeyChar != '\b'))
            {
                // The current editor text plus the typed character must fit in 60 bytes; a
                // full-width character counts as two, so one more can be typed only while 58 or
                // fewer bytes are used.
                int byteCount = Encoding.GetEncoding("Shift_JIS").GetByteCount(grid.Editor.Text);
                Encoding encoding = Encoding.GetEncoding("Shift_JIS");
                int num3 = encoding.GetByteCount(e.KeyChar.ToString());
                if ((byteCount + num3) > 60)
                {
                    e.Handled = true;
                }
            }
        }

        /// <summary>
        /// Rejects edits outside the data rows, then records the cell's value and prepares the cell
        /// for its column: Hiragana input for memo, input method off for the numeric columns, and a
        /// numeric form of the value for the amount and discount columns.
        /// </summary>
        private void c1fg_p2_est_detail_StartEdit(object sender, RowColEventArgs e)
        {
            C1FlexGrid grid = (C1FlexGrid)sender;
            // A row above the fixed rows or past the row count cancels the edit and clears the
            // current row with -1.
            if ((grid.Row < grid.Rows.Fixed) || (grid.Row > grid.Rows.Count))
            {
                e.Cancel = true;
                grid.Row = -1;
            }
            else
            {
                // Saved before the conversions below, so an undo restores the value exactly as it
                // was displayed.
                this.sOldCellValue = Conversions.ToString(grid[e.Row, e.Col]);
                int col = e.Col;
                if (col == grid.Cols.IndexOf("memo"))
                {
                    grid.ImeMode = ImeMode.Hiragana;
                }
                else if (col == grid.Cols.IndexOf("ryokin_en"))
                {
                    grid.ImeMode = ImeMode.Off;
                    // The amount is shown as a whole number while editing, so a stored "1200.00"
                    // is edited as 1200.
                    grid[e.Row, e.Col] = Conversions.ToInteger(grid[e.Row, e.Col]);
                }
                else if (col == grid.Cols.IndexOf("resold2"))
                {
                    grid.ImeMode = ImeMode.Off;
                    string str = Conversions.ToString(grid[e.Row, e.Col]);
                    // A percentage discount loses its minus sign for editing; an amount discount
                    // is negated, so a stored -300 is edited as 300, and checked arithmetic throws
                    // on an integer overflow.
                    if (str.Contains("%"))
                    {
                        grid[e.Row, e.Col] = grid[e.Row, e.Col].ToString().Replace("-", "");
                    }
                    else
                    {
                        grid[e.Row, e.Col] = checked(Conversions.ToInteger(str) * -1);
                    }
                }
                else if (col == grid.Cols.IndexOf("mark_xx"))
                {
                    grid.ImeMode = ImeMode.Off;
                }
            }
        }

        /// <summary>
        /// Applies to every column whose editor is a TextBox, not only memo: once CommonFunc
        /// reports more than 60 bytes, the text is cut to 60 with GetLeftBString, which catches
        /// pasted text that slips past the per-key filter.
        /// </summary>
        private void c1fg_p2_est_detail_ChangeEdit(object sender, EventArgs e)
        {
            C1FlexGrid grid = (C1FlexGrid)sender;
            object objectValue = RuntimeHelpers.GetObjectValue(grid.Editor);
            TextBox box = objectValue as TextBox;
            if ((box != null) && (CommonFunc.GetByteSizeFromString(box.Text) > 60))
            {
                box.Text = CommonFunc.GetLeftBString(box.Text, 60);
            }
        }

        /// <summary>
        /// Validates the edited value of one cell and returns false after restoring sOldCellValue
        /// when the value is rejected. Columns other than ryokin_en, resold2 and mark_xx are always
        /// accepted.
        /// </summary>
        private bool fnk_checkEditValue(object sender, RowColEventArgs e)
        {
            bool flag = true;
            C1FlexGrid grid = (C1FlexGrid)sender;
            int col = e.Col;
            if (col == grid.Cols.IndexOf("ryokin_en"))
            {
                string value = Conversions.ToString(grid[e.Row, e.Col]);
                if (!Versioned.IsNumeric(value))
                {
                    MessageBox.Show(value + "は数値ではありません\t", "入力値エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    grid[e.Row, e.Col] = this.sOldCellValue;
                    flag = false;
                }
            }
            else if (col == grid.Cols.IndexOf("resold2"))
            {
                string text = grid[e.Row, e.Col].ToString();
                // A percentage is parsed as an integer, made positive and capped at 100, so
                // "-150%" becomes "100%" and "0%" stays "0%"; text such as "1.5%" fails TryParse
                // and is rejected.
                if (text.EndsWith("%"))
                {
                    int rate;
                    if (int.TryParse(text.Replace("%", ""), out rate))
                    {
                        rate = Math.Abs(rate);
                        if (rate == 0)
                        {
                            grid[e.Row, e.Col] = "0%";
                        }
                        else
                        {
                            if (rate > 100)
                            {
                                rate = 100;
                            }
                            grid[e.Row, e.Col] = rate.ToString() + "%";
                        }
                    }
                    else
                    {
                        MessageBox.Show(text + "は数値ではありません\t", "入力値エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        grid[e.Row, e.Col] = this.sOldCellValue;
                        flag = false;
                    }
                }
                else if (Versioned.IsNumeric(text))
                {
                    // An amount discount is made positive and capped at the absolute row price,
                    // then formatted with two decimals: "800" against a ryokin_en of -500 becomes
                    // "500.00".
                    int num = Math.Abs(Conversions.ToInteger(text));
                    int max = 0;
                    max = Math.Abs(Conversions.ToInteger(grid[e.Row, grid.Cols.IndexOf("ryokin_en")]));
                    if (num > max)
                    {
                        num = max;
                    }
                    grid[e.Row, e.Col] = num.ToString("0.00");
                }
                else
                {
                    MessageBox.Show(text + "は数値ではありません\t", "入力値エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    grid[e.Row, e.Col] = this.sOldCellValue;
                    flag = false;
                }
            }
            else if (col == grid.Cols.IndexOf("mark_xx"))
            {
                string Left = Conversions.ToString(grid[e.Row, e.Col]);
                // A null value is treated as empty text, which IsNumeric rejects, so an empty mark
                // cell produces the error box.
                if (Left == null)
                {
                    Left = "";
                }
                if (!Versioned.IsNumeric(Left))
                {
                    MessageBox.Show(Left + "は数値ではありません\t", "入力値エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    grid[e.Row, e.Col] = this.sOldCellValue;
                    flag = false;
                }
            }
            return flag;
        }

        /// <summary>
        /// Asks for confirmation only when the row's price is negative and it carries a non-zero
        /// discount, a negative mark or both. Answering No restores the edited cell to
        /// sOldCellValue.
        /// </summary>
        private void fnk_confirmDiscountValue(object sender, RowColEventArgs e)
        {
            C1FlexGrid grid = (C1FlexGrid)sender;
            int price = 0;
            // Non-numeric price or mark cells count as 0, so the price check below returns early
            // and nothing is asked.
            if (Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(grid[e.Row, grid.Cols.IndexOf("ryokin_en")])))
            {
                price = Conversions.ToInteger(grid[e.Row, grid.Cols.IndexOf("ryokin_en")]);
            }
            string discount = Conversions.ToString(grid[e.Row, grid.Cols.IndexOf("resold2")]);
            int mark = 0;
            if (Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(grid[e.Row, grid.Cols.IndexOf("mark_xx")])))
            {
                mark = Conversions.ToInteger(grid[e.Row, grid.Cols.IndexOf("mark_xx")]);
            }
            if (price >= 0)
            {
                return;
            }
            bool hasDiscount = false;
            // "0%" and the zero amount formatted as "0.00" both mean no discount; any other text,
            // including an empty cell, counts as a discount.
            if (Operators.CompareString(discount, "0%", false) != 0)
            {
                if (Operators.CompareString(discount, 0.ToString("0.00"), false) != 0)
                {
                    hasDiscount = true;
                }
            }
            bool hasMark = mark < 0;
            string[] textArray;
            // Example: price -1000, discount "10%" and mark 0 lead to the discount-only question;
            // adding a mark of -1 switches to the combined question.
            if (hasDiscount & hasMark)
            {
                textArray = new string[7];
                textArray[0] = "";
                textArray[1] = price.ToString("0.00");
                textArray[2] = "";
                textArray[3] = discount;
                textArray[4] = "";
                textArray[5] = Conversions.ToString(mark);
                textArray[6] = "";
                if (MessageBox.Show(string.Concat(textArray), "", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) != DialogResult.Yes)
                {
                    grid[e.Row, e.Col] = this.sOldCellValue;
                }
            }
            else if (hasDiscount)
            {
                textArray = new string[5];
                textArray[0] = "";
                textArray[1] = price.ToString("0.00");
                textArray[2] = "";
                textArray[3] = discount;
                textArray[4] = "";
                if (MessageBox.Show(string.Concat(textArray), "", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) != DialogResult.Yes)
                {
                    grid[e.Row, e.Col] = this.sOldCellValue;
                }
            }
            else if (hasMark)
            {
                textArray = new string[5];
                textArray[0] = "";
                textArray[1] = price.ToString("0.00");
                textArray[2] = "";
                textArray[3] = Conversions.ToString(mark);
                textArray[4] = "";
                if (MessageBox.Show(string.Concat(textArray), "", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) != DialogResult.Yes)
                {
                    grid[e.Row, e.Col] = this.sOldCellValue;
                }
            }
        }

        /// <summary>
        /// Shows the fee master rows matched by a fixed default filter and replaces drSelected with
        /// them.
        /// </summary>
        private void fnk_showDefaultContents()
        {
            this.drSelected = this.dtAllRyokin.Select("");
            this.fnk_showContents(this.drSelected);
        }

        /// <summary>
        /// Draws the button caption in black at offset (2, 1) using the button's own font, on top
        /// of the normal button painting.
        /// </summary>
        private void btn_p2_today_Paint(object sender, PaintEventArgs e)
        {
            e.Graphics.DrawString("", ((Button) sender).Font, Brushes.Black, 2f, 1f);
        }

        private void InsSetting_Changed(object sender, EventArgs e)
        {
            this.fnk_refreshInsSetting();
        }

        private void cbx_p2_ins_op_CheckedChanged(object sender, EventArgs e)
        {
            this.fnk_refreshInsSetting();
        }

        /// <summary>
        /// The insurance controls are refreshed first and the total is recalculated afterwards, so
        /// the total is computed after fnk_setInsControls has run.
        /// </summary>
        private void fnk_refreshInsSetting()
        {
            this.fnk_setInsControls();
            this.fnk_calcEstTotal();
        }

        /// <summary>
        /// Creates the contents-grid tooltip with a 500 ms show delay and a 7-second display time;
        /// c1supertooltip5_Popup runs each time it pops up.
        /// </summary>
        private void fnk_initContentsToolTip()
        {
            this.c1supertooltip5 = new C1.Win.C1SuperTooltip.C1SuperTooltip();
            this.c1supertooltip5.AutomaticDelay = 500;
            this.c1supertooltip5.AutoPopDelay = 7000;
            this.c1supertooltip5.Font = new Font("", 8f, FontStyle.Regular);
            this.c1supertooltip5.Popup += new C1.Win.C1SuperTooltip.PopupEventHandler(this.c1supertooltip5_Popup);
        }

        /// <summary>
        /// Hides the tooltip as soon as the mouse leaves a cell, so text from one cell never stays
        /// over another.
        /// </summary>
        private void c1fg_contents_MouseLeaveCell(object sender, RowColEventArgs e)
        {
            this.c1supertooltip5.Hide();
        }

        /// <summary>
        /// Creates the detail-grid tooltip with the same delays as the contents tooltip;
        /// c1supertooltip6_Popup runs each time it pops up.
        /// </summary>
        private void fnk_initEstDetailToolTip()
        {
            this.c1supertooltip6 = new C1.Win.C1SuperTooltip.C1SuperTooltip();
            this.c1supertooltip6.AutomaticDelay = 500;
            this.c1supertooltip6.AutoPopDelay = 7000;
            this.c1supertooltip6.Font = new Font("", 8f, FontStyle.Regular);
            this.c1supertooltip6.Popup += new C1.Win.C1SuperTooltip.PopupEventHandler(this.c1supertooltip6_Popup);
        }

        /// <summary>
        /// Shows a tooltip only over memo cells of data rows. It looks up the row's shinryo_name in
        /// dtAllRyokin and, when the first match has a non-empty jyushin_tensu, shows text
        /// containing the name, that value and a double-click search hint; every other case hides
        /// the tooltip.
        /// </summary>
        private void c1fg_p2_est_detail_MouseEnterCell(object sender, RowColEventArgs e)
        {
            if (this.bEnableEstCellToolTip)
            {
                C1FlexGrid grid = (C1FlexGrid) sender;
                int mouseRow = grid.MouseRow;
                int mouseCol = grid.MouseCol;
                // Uses MouseRow and MouseCol rather than the event's row and column, so the
                // tooltip follows the position actually under the pointer.
                if ((mouseRow >= grid.Rows.Fixed) && (mouseCol == grid.Cols.IndexOf("memo")))
                {
                    string text = Conversions.ToString(grid[mouseRow, grid.Cols.IndexOf("shinryo_name")]);
                    DataRow[] drKouseiSearchRow = this.dtAllRyokin.Select("" + text);
                    if (drKouseiSearchRow.Length > 0)
                    {
                        // Only the first matching master row is used, even when several rows match
                        // the name.
                        string str2 = Conversions.ToString(drKouseiSearchRow[0]["jyushin_tensu"]);
                        if (Operators.CompareString(str2, "", false) != 0)
                        {
                            string str3 = "";
                            str3 = "厚生省コード　";
                            string[] textArray1 = new string[] { str3, "　《", text, "", str2, "" };
                            str3 = string.Concat(textArray1);
                            str3 = str3 + "      (ダブルクリックで厚生コードでの検索が出来ます)";
                            // SetToolTip attaches the text to the whole grid, so the same text
                            // stays in place until another cell replaces or hides it.
                            this.c1supertooltip6.SetToolTip(grid, str3);
                        }
                        else
                        {
                            this.c1supertooltip6.Hide();
                        }
                    }
                    else
                    {
                        this.c1supertooltip6.Hide();
                    }
                }
                else
                {
                    this.c1supertooltip6.Hide();
                }
            }
            else
            {
                this.c1supertooltip6.Hide();
            }
        }

        /// <summary>
        /// Always hides on leaving a cell; MouseEnterCell decides whether to show the tooltip again
        /// for the next cell.
        /// </summary>
        private void c1fg_p2_est_detail_MouseLeaveCell(object sender, RowColEventArgs e)
        {
            this.c1supertooltip6.Hide();
        }
    }
}
