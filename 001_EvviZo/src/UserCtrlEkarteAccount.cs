/*
 * A WinForms user control built around three C1FlexGrid lists: a price list filled from the ryokin
 * master tables, a set list, and an editable spec detail grid. The constructor only stores the
 * spec id, karte number and the customer and pet records. The Load event runs LoadData once, which
 * reads the price and category masters from SQL Server into DataTables, prepares grids and
 * tooltips, and fills the price list with the picked rows that the category buttons later narrow.
 * Each designer control sits in a private field behind a synchronized property whose setter moves
 * its event handlers from the old control to the new one. Any change to the spec passes
 * TryLockSpec first, which checks lock state, existence and permission before taking the lock and
 * raising EditSpecEv.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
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
using C1.Win.C1FlexGrid;
using C1.Win.C1SuperTooltip;

namespace EvviZo
{
    [DesignerGenerated()]
    public partial class UserCtrlEkarteAccount : UserControl
    {
        private IContainer components;
        /// <summary>
        /// Each control field carries AccessedThroughProperty naming the property that wraps it.
        /// Code goes through that property rather than the field, so the event wiring in the
        /// property's setter runs whenever a control is assigned.
        /// </summary>
        [AccessedThroughProperty("lbl_karte_no")]
        private Label _lbl_karte_no;
        [AccessedThroughProperty("pbx_discount_by_pet")]
        private PictureBox _pbx_discount_by_pet;
        [AccessedThroughProperty("gbx_ins")]
        private GroupBox _gbx_ins;
        [AccessedThroughProperty("lbl_ins_msg")]
        private Label _lbl_ins_msg;
        [AccessedThroughProperty("lbl_ins_limitdate")]
        private Label _lbl_ins_limitdate;
        [AccessedThroughProperty("Label1")]
        private Label _Label1;
        [AccessedThroughProperty("lbl_ins_no")]
        private Label _lbl_ins_no;
        [AccessedThroughProperty("Label2")]
        private Label _Label2;
        [AccessedThroughProperty("lbl_ins_corpname")]
        private Label _lbl_ins_corpname;
        [AccessedThroughProperty("Label15")]
        private Label _Label15;
        [AccessedThroughProperty("Label6")]
        private Label _Label6;
        [AccessedThroughProperty("Label12")]
        private Label _Label12;
        [AccessedThroughProperty("Label13")]
        private Label _Label13;
        [AccessedThroughProperty("lbl_consult_date")]
        private Label _lbl_consult_date;
        [AccessedThroughProperty("lbl_vet_name")]
        private Label _lbl_vet_name;
        [AccessedThroughProperty("lbl_pet_name")]
        private Label _lbl_pet_name;
        [AccessedThroughProperty("Label19")]
        private Label _Label19;
        [AccessedThroughProperty("Label17")]
        private Label _Label17;
        [AccessedThroughProperty("Label21")]
        private Label _Label21;
        [AccessedThroughProperty("Label16")]
        private Label _Label16;
        [AccessedThroughProperty("Label20")]
        private Label _Label20;
        [AccessedThroughProperty("Label14")]
        private Label _Label14;
        [AccessedThroughProperty("Panel4")]
        private Panel _Panel4;
        [AccessedThroughProperty("btn_sort_spec_detail")]
        private Button _btn_sort_spec_detail;
        [AccessedThroughProperty("btn_copy_spec_detail")]
        private Button _btn_copy_spec_detail;
        [AccessedThroughProperty("pnl_discount")]
        private Panel _pnl_discount;
        [AccessedThroughProperty("Label57")]
        private Label _Label57;
        [AccessedThroughProperty("tbx_discount_by_spec")]
        private TextBox _tbx_discount_by_spec;
        [AccessedThroughProperty("btn_change_discount_by_spec")]
        private Button _btn_change_discount_by_spec;
        [AccessedThroughProperty("FlowLayoutPanel1")]
        private FlowLayoutPanel _FlowLayoutPanel1;
        [AccessedThroughProperty("pnl_diagnosis_anicom_ipet")]
        private Panel _pnl_diagnosis_anicom_ipet;
        [AccessedThroughProperty("GroupBox13")]
        private GroupBox _GroupBox13;
        [AccessedThroughProperty("btn_do_last_diag_anicom_ipet")]
        private Button _btn_do_last_diag_anicom_ipet;
        [AccessedThroughProperty("btn_diagnosis")]
        private Button _btn_diagnosis;
        [AccessedThroughProperty("tbx_diagnosis2_anicom_ipet")]
        private TextBox _tbx_diagnosis2_anicom_ipet;
        [AccessedThroughProperty("tbx_diagnosis1_anicom_ipet")]
        private TextBox _tbx_diagnosis1_anicom_ipet;
        [AccessedThroughProperty("pnl_diagnosis_pf")]
        private Panel _pnl_diagnosis_pf;
        [AccessedThroughProperty("GroupBox4")]
        private GroupBox _GroupBox4;
        [AccessedThroughProperty("btn_do_last_diag2_pf")]
        private Button _btn_do_last_diag2_pf;
        [AccessedThroughProperty("tbx_diagnosis2_pf")]
        private TextBox _tbx_diagnosis2_pf;
        [AccessedThroughProperty("btn_set_today2")]
        private Button _btn_set_today2;
        [AccessedThroughProperty("btn_set_yesterday2")]
        private Button _btn_set_yesterday2;
        [AccessedThroughProperty("btn_diagnosis2_pf")]
        private Button _btn_diagnosis2_pf;
        [AccessedThroughProperty("btn_onsetdate2_calender")]
        private Button _btn_onsetdate2_calender;
        [AccessedThroughProperty("Label18")]
        private Label _Label18;
        [AccessedThroughProperty("Label22")]
        private Label _Label22;
        [AccessedThroughProperty("tbx_onsetdate2_pf")]
        private TextBox _tbx_onsetdate2_pf;
        [AccessedThroughProperty("GroupBox3")]
        private GroupBox _GroupBox3;
        [AccessedThroughProperty("btn_do_last_diag1_pf")]
        private Button _btn_do_last_diag1_pf;
        [AccessedThroughProperty("tbx_diagnosis1_pf")]
        private TextBox _tbx_diagnosis1_pf;
        [AccessedThroughProperty("btn_set_today1")]
        private Button _btn_set_today1;
        [AccessedThroughProperty("btn_set_yesterday1")]
        private Button _btn_set_yesterday1;
        [AccessedThroughProperty("btn_diagnosis1_pf")]
        private Button _btn_diagnosis1_pf;
        [AccessedThroughProperty("btn_onsetdate1_calender")]
        private Button _btn_onsetdate1_calender;
        [AccessedThroughProperty("Label23")]
        private Label _Label23;
        [AccessedThroughProperty("Label24")]
        private Label _Label24;
        [AccessedThroughProperty("tbx_onsetdate1_pf")]
        private TextBox _tbx_onsetdate1_pf;
        [AccessedThroughProperty("pnl_spec_detail")]
        private Panel _pnl_spec_detail;
        [AccessedThroughProperty("c1fg_spec_detail")]
        private C1FlexGrid _c1fg_spec_detail;
        [AccessedThroughProperty("Panel5")]
        private Panel _Panel5;
        [AccessedThroughProperty("lbl_detaillist_subtotal")]
        private Label _lbl_detaillist_subtotal;
        [AccessedThroughProperty("Label25")]
        private Label _Label25;
        [AccessedThroughProperty("Panel6")]
        private Panel _Panel6;
        [AccessedThroughProperty("lbl_detaillist_count")]
        private Label _lbl_detaillist_count;
        [AccessedThroughProperty("Label26")]
        private Label _Label26;
        [AccessedThroughProperty("btn_del_select")]
        private Button _btn_del_select;
        [AccessedThroughProperty("btn_del_all")]
        private Button _btn_del_all;
        [AccessedThroughProperty("Panel7")]
        private Panel _Panel7;
        [AccessedThroughProperty("Label27")]
        private Label _Label27;
        [AccessedThroughProperty("Label28")]
        private Label _Label28;
        [AccessedThroughProperty("tbx_search")]
        private TextBox _tbx_search;
        [AccessedThroughProperty("Label29")]
        private Label _Label29;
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
        [AccessedThroughProperty("btn_paste_spec")]
        private Button _btn_paste_spec;
        [AccessedThroughProperty("btn_do_lastspec")]
        private Button _btn_do_lastspec;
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
        [AccessedThroughProperty("btn_dummy_spec_detail")]
        private Button _btn_dummy_spec_detail;
        [AccessedThroughProperty("Label3")]
        private Label _Label3;
        [AccessedThroughProperty("Label4")]
        private Label _Label4;
        [AccessedThroughProperty("pnl_cap_spec_list")]
        private Panel _pnl_cap_spec_list;
        /// <summary>
        /// Colours used by SetupDetailGrid: the pink one paints rows 2 and 3 once the grid has more
        /// than four rows, and the dark green one is the fore colour of the merged cells on odd
        /// rows. The fields ending in 2 hold the same values as the first pink and light green.
        /// </summary>
        private readonly Color _pinkBackColor = Color.FromArgb(255, 230, 255);
        private readonly Color _lightGreenBackColor = Color.FromArgb(238, 255, 238);
        private readonly Color _darkGreenForeColor = Color.FromArgb(0, 96, 0);
        private readonly Color _pinkBackColor2 = Color.FromArgb(255, 230, 255);
        private readonly Color _lightGreenBackColor2 = Color.FromArgb(238, 255, 238);
        private readonly Color _lavenderBackColor = Color.FromArgb(240, 240, 255);
        /// <summary>
        /// One-character keys under which the detail grid's Styles collection is indexed by
        /// c1fg_spec_detail_OwnerDrawCell. Styles must already be present in the grid under these
        /// exact names for the owner-draw handler to apply them.
        /// </summary>
        private static readonly string StyleNameDiscount = (string)Conversions.ToString('@');
        private static readonly string StyleNameEven = (string)Conversions.ToString(';');
        private static readonly string StyleNameGroup = (string)Conversions.ToString('/');
        private static readonly string StyleNameEditable = (string)Conversions.ToString(',');
        /// <summary>
        /// A single carriage-return character, the same value the constructor stores in
        /// _lineSeparator; being internal and static, it is shared by every instance.
        /// </summary>
        internal static readonly string ReturnMark = (string)Conversions.ToString('\r');
        /// <summary>
        /// Popup list opened by the category buttons. It is set through the frm_item property so
        /// each new popup is subscribed to frm_item_FormClosed and the popup it replaces is
        /// unsubscribed.
        /// </summary>
        [AccessedThroughProperty("frm_item")]
        private DropDownItems _frm_item;

        /// <summary>
        /// Raised with _specId once TryLockSpec has succeeded and the spec is about to change:
        /// after the calendar closes with a new date, after all details are cleared, and before a
        /// detail row is dragged. The id passed can be -1.
        /// </summary>
        internal event EditSpecEventHandler EditSpecEv;

        internal delegate void EditSpecEventHandler(int spec_id);

        /// <summary>
        /// Raised without arguments by TryLockSpec when the spec row is no longer found or the
        /// permission check fails, after the user has closed the message box.
        /// </summary>
        internal event RefreshSpecEventHandler RefreshSpecEv;

        internal delegate void RefreshSpecEventHandler();
        /// <summary>
        /// Defaults to -1. For -1, SpecExists and HasEditPermission return true and GetSpecRank
        /// returns an empty string, all without touching the database.
        /// </summary>
        private int _specId = -1;
        private string _karteNo = "";
        private global::w.CustomerRecord _account;
        private global::w.PetRecord _settings;
        private string _extraText = "";
        /// <summary>
        /// In-memory copy of the price master filled by LoadRyokinMaster. Every filter here on
        /// pick_flg, ryokin_category, sort_code or ryokin_code runs DataTable.Select against this
        /// copy, so database changes are not seen until it is reloaded.
        /// </summary>
        private DataTable _ryokinTable = new DataTable();
        /// <summary>
        /// Category master rows used by GetCategoryName and GetSortName. GetCategorySortItems and
        /// IsCategoryUseSort do not read this copy; they query the same master table again each
        /// time.
        /// </summary>
        private DataTable _ryokinCategoryTable = new DataTable();
        private Dictionary<int, string> _categoryNames = new Dictionary<int, string>();
        /// <summary>
        /// Set true as the last step of LoadData. The Load handler checks it, so a load that
        /// already finished is not repeated when the control is shown; a LoadData that threw part
        /// way leaves it false.
        /// </summary>
        private bool _loaded = false;
        /// <summary>
        /// Subset of _ryokinTable currently offered in the price list. LoadData starts it with all
        /// pick_flg = 1 rows, a category button narrows it to one category, and SelectRyokinBySort
        /// narrows it to a sort_code range; the field keeps the last subset.
        /// </summary>
        private DataRow[] _pickedRows;
        /// <summary>
        /// Fixed-row count SetupDetailGrid gives the detail grid; the row banding and the odd-row
        /// merging there start counting at this index.
        /// </summary>
        private int _fixedRowCount = 1;
        /// <summary>
        /// Tag value of the last category button clicked. It is stored before either the popup list
        /// opens or the category filter runs, so both paths leave it set.
        /// </summary>
        private int _selectedCategory = -1;
        /// <summary>
        /// Script text built by BuildSearchScript: lines ended by a line-feed character, always
        /// finishing with a line that triggers a click on the element with id c1btn_Search.
        /// </summary>
        private string _searchScript = "";
        private List<object[]> _detailBuffer = new List<object[]>();
        private string _bufferText1;
        private string _bufferText2;
        private int _workCount = 0;
        private string _bufferText3 = "";
        private bool _workFlag = false;
        /// <summary>
        /// Clinic and vet masters cached by GetKarteTitle. Both are loaded together on the first
        /// call where either is null, and then reused for the life of the control.
        /// </summary>
        private DataTable _clinicTable = null;
        private DataTable _vetTable = null;
        /// <summary>
        /// Cell text captured by c1fg_spec_detail_StartEdit. ValidateEditCell and
        /// ConfirmQuantityChange write it back into the cell to undo a rejected or declined edit.
        /// </summary>
        private string _beforeEditValue = "";
        /// <summary>
        /// Built by CreateContentsTooltip and CreateDetailTooltip during LoadData. The grid mouse
        /// handlers call Hide on them with no null check, so they must exist before the mouse
        /// reaches either grid.
        /// </summary>
        private C1SuperTooltip _contentsTooltip = null;
        private C1SuperTooltip _detailTooltip = null;
        /// <summary>
        /// Readonly, so only the constructor can assign it; there it is set to a single carriage
        /// return.
        /// </summary>
        private readonly string _lineSeparator;
        private int _displayMode = 1;
        /// <summary>
        /// When false, c1fg_spec_detail_MouseEnterCell skips the remarks lookup and only hides the
        /// detail tooltip.
        /// </summary>
        private bool _showDetailTooltip = true;
        private string _fixedText1 = "";
        private string _fixedText2 = "";
        /// <summary>
        /// Cached spec row read by IsLockStateEditable (lock_flg, last_pc_name) and
        /// HasEditPermission (clinic_code). While it is null the lock state counts as editable, but
        /// for a spec id other than -1 reading clinic_code throws and the permission check returns
        /// false.
        /// </summary>
        private DataRow _specRow = null;
        private DataTable _specTable = null;
        /// <summary>
        /// Text a _pf diagnosis box held when it received focus. Both boxes share one Enter
        /// handler, so this holds the value of whichever box was entered last.
        /// </summary>
        private string _beforeDiagnosisText = "";
        /// <summary>
        /// Text an onset-date box held when it received focus; both onset boxes share the Enter
        /// handler that sets it, so the last entered box wins.
        /// </summary>
        private string _beforeOnsetDateText = "";
        /// <summary>
        /// Properties with no handlers simply store and return their field. The Synchronized
        /// attribute on each setter makes assignment take a lock on the control instance.
        /// </summary>
        internal virtual Label lbl_karte_no
        {
            get
            {
                Label label = _lbl_karte_no;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_karte_no = value;
            }
        }
        internal virtual PictureBox pbx_discount_by_pet
        {
            get
            {
                PictureBox pictureBox = _pbx_discount_by_pet;
                return pictureBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pbx_discount_by_pet = value;
            }
        }
        internal virtual GroupBox gbx_ins
        {
            get
            {
                GroupBox groupBox = _gbx_ins;
                return groupBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_ins = value;
            }
        }
        internal virtual Label lbl_ins_msg
        {
            get
            {
                Label label = _lbl_ins_msg;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ins_msg = value;
            }
        }
        internal virtual Label lbl_ins_limitdate
        {
            get
            {
                Label label = _lbl_ins_limitdate;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ins_limitdate = value;
            }
        }
        internal virtual Label Label1
        {
            get
            {
                Label label = _Label1;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }
        internal virtual Label lbl_ins_no
        {
            get
            {
                Label label = _lbl_ins_no;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ins_no = value;
            }
        }
        internal virtual Label Label2
        {
            get
            {
                Label label = _Label2;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }
        internal virtual Label lbl_ins_corpname
        {
            get
            {
                Label label = _lbl_ins_corpname;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ins_corpname = value;
            }
        }
        internal virtual Label Label15
        {
            get
            {
                Label label = _Label15;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label15 = value;
            }
        }
        internal virtual Label Label6
        {
            get
            {
                Label label = _Label6;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label6 = value;
            }
        }
        internal virtual Label Label12
        {
            get
            {
                Label label = _Label12;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label12 = value;
            }
        }
        internal virtual Label Label13
        {
            get
            {
                Label label = _Label13;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label13 = value;
            }
        }
        internal virtual Label lbl_consult_date
        {
            get
            {
                Label label = _lbl_consult_date;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_consult_date = value;
            }
        }
        internal virtual Label lbl_vet_name
        {
            get
            {
                Label label = _lbl_vet_name;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_vet_name = value;
            }
        }
        internal virtual Label lbl_pet_name
        {
            get
            {
                Label label = _lbl_pet_name;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_pet_name = value;
            }
        }
        internal virtual Label Label19
        {
            get
            {
                Label label = _Label19;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label19 = value;
            }
        }
        internal virtual Label Label17
        {
            get
            {
                Label label = _Label17;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label17 = value;
            }
        }
        internal virtual Label Label21
        {
            get
            {
                Label label = _Label21;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label21 = value;
            }
        }
        internal virtual Label Label16
        {
            get
            {
                Label label = _Label16;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label16 = value;
            }
        }
        internal virtual Label Label20
        {
            get
            {
                Label label = _Label20;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label20 = value;
            }
        }
        internal virtual Label Label14
        {
            get
            {
                Label label = _Label14;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label14 = value;
            }
        }
        internal virtual Panel Panel4
        {
            get
            {
                Panel panel = _Panel4;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel4 = value;
            }
        }
        internal virtual Button btn_sort_spec_detail
        {
            get
            {
                Button button = _btn_sort_spec_detail;
                return button;
            }
            // Removes the Click handler from the previous button and adds it to the new one. A
            // freshly built delegate still removes the old subscription because delegates compare
            // equal when target and method match, so reassigning never leaves the handler on two
            // buttons or twice on one.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_sort_spec_detail_Click);
                if ((_btn_sort_spec_detail != null))
                {
                    _btn_sort_spec_detail.Click -= handler;
                }
                _btn_sort_spec_detail = value;
                if ((_btn_sort_spec_detail != null))
                {
                    _btn_sort_spec_detail.Click += handler;
                }
            }
        }
        internal virtual Button btn_copy_spec_detail
        {
            get
            {
                Button button = _btn_copy_spec_detail;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_copy_spec_detail_Click);
                if ((_btn_copy_spec_detail != null))
                {
                    _btn_copy_spec_detail.Click -= handler;
                }
                _btn_copy_spec_detail = value;
                if ((_btn_copy_spec_detail != null))
                {
                    _btn_copy_spec_detail.Click += handler;
                }
            }
        }
        internal virtual Panel pnl_discount
        {
            get
            {
                Panel panel = _pnl_discount;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_discount = value;
            }
        }
        internal virtual Label Label57
        {
            get
            {
                Label label = _Label57;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label57 = value;
            }
        }
        internal virtual TextBox tbx_discount_by_spec
        {
            get
            {
                TextBox textBox = _tbx_discount_by_spec;
                return textBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Five handlers move together when the box is replaced. The KeyPress one swallows
                // the Enter key so pressing it inserts nothing into the discount text.
                KeyPressEventHandler keyPressHandler = new KeyPressEventHandler(tbx_discount_by_spec_KeyPress);
                EventHandler textChangedHandler = new EventHandler(tbx_discount_by_spec_TextChanged);
                MouseEventHandler mouseDownHandler = new MouseEventHandler(tbx_discount_by_spec_MouseDown);
                EventHandler leaveHandler = new EventHandler(tbx_discount_by_spec_Leave);
                EventHandler enterHandler = new EventHandler(tbx_discount_by_spec_Enter);
                if ((_tbx_discount_by_spec != null))
                {
                    _tbx_discount_by_spec.KeyPress -= keyPressHandler;
                    _tbx_discount_by_spec.TextChanged -= textChangedHandler;
                    _tbx_discount_by_spec.MouseDown -= mouseDownHandler;
                    _tbx_discount_by_spec.Leave -= leaveHandler;
                    _tbx_discount_by_spec.Enter -= enterHandler;
                }
                _tbx_discount_by_spec = value;
                if ((_tbx_discount_by_spec != null))
                {
                    _tbx_discount_by_spec.KeyPress += keyPressHandler;
                    _tbx_discount_by_spec.TextChanged += textChangedHandler;
                    _tbx_discount_by_spec.MouseDown += mouseDownHandler;
                    _tbx_discount_by_spec.Leave += leaveHandler;
                    _tbx_discount_by_spec.Enter += enterHandler;
                }
            }
        }
        internal virtual Button btn_change_discount_by_spec
        {
            get
            {
                Button button = _btn_change_discount_by_spec;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_change_discount_by_spec_Click);
                if ((_btn_change_discount_by_spec != null))
                {
                    _btn_change_discount_by_spec.Click -= handler;
                }
                _btn_change_discount_by_spec = value;
                if ((_btn_change_discount_by_spec != null))
                {
                    _btn_change_discount_by_spec.Click += handler;
                }
            }
        }
        internal virtual FlowLayoutPanel FlowLayoutPanel1
        {
            get
            {
                FlowLayoutPanel panel = _FlowLayoutPanel1;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _FlowLayoutPanel1 = value;
            }
        }
        internal virtual Panel pnl_diagnosis_anicom_ipet
        {
            get
            {
                Panel panel = _pnl_diagnosis_anicom_ipet;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_diagnosis_anicom_ipet = value;
            }
        }
        internal virtual GroupBox GroupBox13
        {
            get
            {
                GroupBox groupBox = _GroupBox13;
                return groupBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox13 = value;
            }
        }
        internal virtual Button btn_do_last_diag_anicom_ipet
        {
            get
            {
                Button button = _btn_do_last_diag_anicom_ipet;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_do_last_diag_anicom_ipet_Click);
                if ((_btn_do_last_diag_anicom_ipet != null))
                {
                    _btn_do_last_diag_anicom_ipet.Click -= handler;
                }
                _btn_do_last_diag_anicom_ipet = value;
                if ((_btn_do_last_diag_anicom_ipet != null))
                {
                    _btn_do_last_diag_anicom_ipet.Click += handler;
                }
            }
        }
        internal virtual Button btn_diagnosis
        {
            get
            {
                Button button = _btn_diagnosis;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_diagnosis_Click);
                if ((_btn_diagnosis != null))
                {
                    _btn_diagnosis.Click -= handler;
                }
                _btn_diagnosis = value;
                if ((_btn_diagnosis != null))
                {
                    _btn_diagnosis.Click += handler;
                }
            }
        }
        internal virtual TextBox tbx_diagnosis2_anicom_ipet
        {
            get
            {
                TextBox textBox = _tbx_diagnosis2_anicom_ipet;
                return textBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Each diagnosis box on this panel has its own Leave, Enter and TextChanged
                // handlers, unlike the two _pf diagnosis boxes, which share one pair.
                EventHandler leaveHandler = new EventHandler(tbx_diagnosis2_anicom_ipet_Leave);
                EventHandler enterHandler = new EventHandler(tbx_diagnosis2_anicom_ipet_Enter);
                EventHandler textChangedHandler = new EventHandler(tbx_diagnosis2_anicom_ipet_TextChanged);
                if ((_tbx_diagnosis2_anicom_ipet != null))
                {
                    _tbx_diagnosis2_anicom_ipet.Leave -= leaveHandler;
                    _tbx_diagnosis2_anicom_ipet.Enter -= enterHandler;
                    _tbx_diagnosis2_anicom_ipet.TextChanged -= textChangedHandler;
                }
                _tbx_diagnosis2_anicom_ipet = value;
                if ((_tbx_diagnosis2_anicom_ipet != null))
                {
                    _tbx_diagnosis2_anicom_ipet.Leave += leaveHandler;
                    _tbx_diagnosis2_anicom_ipet.Enter += enterHandler;
                    _tbx_diagnosis2_anicom_ipet.TextChanged += textChangedHandler;
                }
            }
        }
        internal virtual TextBox tbx_diagnosis1_anicom_ipet
        {
            get
            {
                TextBox textBox = _tbx_diagnosis1_anicom_ipet;
                return textBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler leaveHandler = new EventHandler(tbx_diagnosis1_anicom_ipet_Leave);
                EventHandler enterHandler = new EventHandler(tbx_diagnosis1_anicom_ipet_Enter);
                EventHandler textChangedHandler = new EventHandler(tbx_diagnosis1_anicom_ipet_TextChanged);
                if ((_tbx_diagnosis1_anicom_ipet != null))
                {
                    _tbx_diagnosis1_anicom_ipet.Leave -= leaveHandler;
                    _tbx_diagnosis1_anicom_ipet.Enter -= enterHandler;
                    _tbx_diagnosis1_anicom_ipet.TextChanged -= textChangedHandler;
                }
                _tbx_diagnosis1_anicom_ipet = value;
                if ((_tbx_diagnosis1_anicom_ipet != null))
                {
                    _tbx_diagnosis1_anicom_ipet.Leave += leaveHandler;
                    _tbx_diagnosis1_anicom_ipet.Enter += enterHandler;
                    _tbx_diagnosis1_anicom_ipet.TextChanged += textChangedHandler;
                }
            }
        }
        internal virtual Panel pnl_diagnosis_pf
        {
            get
            {
                Panel panel = _pnl_diagnosis_pf;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_diagnosis_pf = value;
            }
        }
        internal virtual GroupBox GroupBox4
        {
            get
            {
                GroupBox groupBox = _GroupBox4;
                return groupBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox4 = value;
            }
        }
        internal virtual Button btn_do_last_diag2_pf
        {
            get
            {
                Button button = _btn_do_last_diag2_pf;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_do_last_diag2_pf_Click);
                if ((_btn_do_last_diag2_pf != null))
                {
                    _btn_do_last_diag2_pf.Click -= handler;
                }
                _btn_do_last_diag2_pf = value;
                if ((_btn_do_last_diag2_pf != null))
                {
                    _btn_do_last_diag2_pf.Click += handler;
                }
            }
        }
        internal virtual TextBox tbx_diagnosis2_pf
        {
            get
            {
                TextBox textBox = _tbx_diagnosis2_pf;
                return textBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Wired to the same tbx_diagnosis_pf_Leave and tbx_diagnosis_pf_Enter handlers as
                // tbx_diagnosis1_pf, so those handlers tell the boxes apart only by sender.
                EventHandler leaveHandler = new EventHandler(tbx_diagnosis_pf_Leave);
                EventHandler enterHandler = new EventHandler(tbx_diagnosis_pf_Enter);
                if ((_tbx_diagnosis2_pf != null))
                {
                    _tbx_diagnosis2_pf.Leave -= leaveHandler;
                    _tbx_diagnosis2_pf.Enter -= enterHandler;
                }
                _tbx_diagnosis2_pf = value;
                if ((_tbx_diagnosis2_pf != null))
                {
                    _tbx_diagnosis2_pf.Leave += leaveHandler;
                    _tbx_diagnosis2_pf.Enter += enterHandler;
                }
            }
        }
        internal virtual Button btn_set_today2
        {
            get
            {
                Button button = _btn_set_today2;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_set_today2_Click);
                if ((_btn_set_today2 != null))
                {
                    _btn_set_today2.Click -= handler;
                }
                _btn_set_today2 = value;
                if ((_btn_set_today2 != null))
                {
                    _btn_set_today2.Click += handler;
                }
            }
        }
        internal virtual Button btn_set_yesterday2
        {
            get
            {
                Button button = _btn_set_yesterday2;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_set_yesterday2_Click);
                if ((_btn_set_yesterday2 != null))
                {
                    _btn_set_yesterday2.Click -= handler;
                }
                _btn_set_yesterday2 = value;
                if ((_btn_set_yesterday2 != null))
                {
                    _btn_set_yesterday2.Click += handler;
                }
            }
        }
        internal virtual Button btn_diagnosis2_pf
        {
            get
            {
                Button button = _btn_diagnosis2_pf;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_diagnosis2_pf_Click);
                if ((_btn_diagnosis2_pf != null))
                {
                    _btn_diagnosis2_pf.Click -= handler;
                }
                _btn_diagnosis2_pf = value;
                if ((_btn_diagnosis2_pf != null))
                {
                    _btn_diagnosis2_pf.Click += handler;
                }
            }
        }
        internal virtual Button btn_onsetdate2_calender
        {
            get
            {
                Button button = _btn_onsetdate2_calender;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_onsetdate2_calender_Click);
                if ((_btn_onsetdate2_calender != null))
                {
                    _btn_onsetdate2_calender.Click -= handler;
                }
                _btn_onsetdate2_calender = value;
                if ((_btn_onsetdate2_calender != null))
                {
                    _btn_onsetdate2_calender.Click += handler;
                }
            }
        }
        internal virtual Label Label18
        {
            get
            {
                Label label = _Label18;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label18 = value;
            }
        }
        internal virtual Label Label22
        {
            get
            {
                Label label = _Label22;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label22 = value;
            }
        }
        internal virtual TextBox tbx_onsetdate2_pf
        {
            get
            {
                TextBox textBox = _tbx_onsetdate2_pf;
                return textBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Both onset-date boxes share tbx_onsetdate_pf_Leave and tbx_onsetdate_pf_Enter;
                // the Enter handler stores the sender's text into _beforeOnsetDateText.
                EventHandler leaveHandler = new EventHandler(tbx_onsetdate_pf_Leave);
                EventHandler enterHandler = new EventHandler(tbx_onsetdate_pf_Enter);
                if ((_tbx_onsetdate2_pf != null))
                {
                    _tbx_onsetdate2_pf.Leave -= leaveHandler;
                    _tbx_onsetdate2_pf.Enter -= enterHandler;
                }
                _tbx_onsetdate2_pf = value;
                if ((_tbx_onsetdate2_pf != null))
                {
                    _tbx_onsetdate2_pf.Leave += leaveHandler;
                    _tbx_onsetdate2_pf.Enter += enterHandler;
                }
            }
        }
        internal virtual GroupBox GroupBox3
        {
            get
            {
                GroupBox groupBox = _GroupBox3;
                return groupBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox3 = value;
            }
        }
        internal virtual Button btn_do_last_diag1_pf
        {
            get
            {
                Button button = _btn_do_last_diag1_pf;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_do_last_diag1_pf_Click);
                if ((_btn_do_last_diag1_pf != null))
                {
                    _btn_do_last_diag1_pf.Click -= handler;
                }
                _btn_do_last_diag1_pf = value;
                if ((_btn_do_last_diag1_pf != null))
                {
                    _btn_do_last_diag1_pf.Click += handler;
                }
            }
        }
        internal virtual TextBox tbx_diagnosis1_pf
        {
            get
            {
                TextBox textBox = _tbx_diagnosis1_pf;
                return textBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler leaveHandler = new EventHandler(tbx_diagnosis_pf_Leave);
                EventHandler enterHandler = new EventHandler(tbx_diagnosis_pf_Enter);
                if ((_tbx_diagnosis1_pf != null))
                {
                    _tbx_diagnosis1_pf.Leave -= leaveHandler;
                    _tbx_diagnosis1_pf.Enter -= enterHandler;
                }
                _tbx_diagnosis1_pf = value;
                if ((_tbx_diagnosis1_pf != null))
                {
                    _tbx_diagnosis1_pf.Leave += leaveHandler;
                    _tbx_diagnosis1_pf.Enter += enterHandler;
                }
            }
        }
        internal virtual Button btn_set_today1
        {
            get
            {
                Button button = _btn_set_today1;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_set_today1_Click);
                if ((_btn_set_today1 != null))
                {
                    _btn_set_today1.Click -= handler;
                }
                _btn_set_today1 = value;
                if ((_btn_set_today1 != null))
                {
                    _btn_set_today1.Click += handler;
                }
            }
        }
        internal virtual Button btn_set_yesterday1
        {
            get
            {
                Button button = _btn_set_yesterday1;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_set_yesterday1_Click);
                if ((_btn_set_yesterday1 != null))
                {
                    _btn_set_yesterday1.Click -= handler;
                }
                _btn_set_yesterday1 = value;
                if ((_btn_set_yesterday1 != null))
                {
                    _btn_set_yesterday1.Click += handler;
                }
            }
        }
        internal virtual Button btn_diagnosis1_pf
        {
            get
            {
                Button button = _btn_diagnosis1_pf;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_diagnosis1_pf_Click);
                if ((_btn_diagnosis1_pf != null))
                {
                    _btn_diagnosis1_pf.Click -= handler;
                }
                _btn_diagnosis1_pf = value;
                if ((_btn_diagnosis1_pf != null))
                {
                    _btn_diagnosis1_pf.Click += handler;
                }
            }
        }
        internal virtual Button btn_onsetdate1_calender
        {
            get
            {
                Button button = _btn_onsetdate1_calender;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_onsetdate1_calender_Click);
                if ((_btn_onsetdate1_calender != null))
                {
                    _btn_onsetdate1_calender.Click -= handler;
                }
                _btn_onsetdate1_calender = value;
                if ((_btn_onsetdate1_calender != null))
                {
                    _btn_onsetdate1_calender.Click += handler;
                }
            }
        }
        internal virtual Label Label23
        {
            get
            {
                Label label = _Label23;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label23 = value;
            }
        }
        internal virtual Label Label24
        {
            get
            {
                Label label = _Label24;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label24 = value;
            }
        }
        internal virtual TextBox tbx_onsetdate1_pf
        {
            get
            {
                TextBox textBox = _tbx_onsetdate1_pf;
                return textBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler leaveHandler = new EventHandler(tbx_onsetdate_pf_Leave);
                EventHandler enterHandler = new EventHandler(tbx_onsetdate_pf_Enter);
                if ((_tbx_onsetdate1_pf != null))
                {
                    _tbx_onsetdate1_pf.Leave -= leaveHandler;
                    _tbx_onsetdate1_pf.Enter -= enterHandler;
                }
                _tbx_onsetdate1_pf = value;
                if ((_tbx_onsetdate1_pf != null))
                {
                    _tbx_onsetdate1_pf.Leave += leaveHandler;
                    _tbx_onsetdate1_pf.Enter += enterHandler;
                }
            }
        }
        internal virtual Panel pnl_spec_detail
        {
            get
            {
                Panel panel = _pnl_spec_detail;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_spec_detail = value;
            }
        }
        internal virtual C1FlexGrid c1fg_spec_detail
        {
            get
            {
                C1FlexGrid grid = _c1fg_spec_detail;
                return grid;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Fourteen handlers cover the detail grid. An edit runs StartEdit (saves the old
                // value, sets the IME, reshapes quantity and discount), then KeyPressEdit and
                // ChangeEdit per keystroke, then AfterEdit. BeforeSort turns a header-click sort
                // into SortDetailsByGroup, and BeforeDragRow takes the spec lock before
                // AfterDragRow fixes the moved row's group values.
                SortColEventHandler beforeSort = new SortColEventHandler(c1fg_spec_detail_BeforeSort);
                RowColEventHandler mouseLeaveCell = new RowColEventHandler(c1fg_spec_detail_MouseLeaveCell);
                RowColEventHandler mouseEnterCell = new RowColEventHandler(c1fg_spec_detail_MouseEnterCell);
                MouseEventHandler mouseDown = new MouseEventHandler(c1fg_spec_detail_MouseDown);
                EventHandler doubleClick = new EventHandler(c1fg_spec_detail_DoubleClick);
                BeforeMouseDownEventHandler beforeDoubleClick = new BeforeMouseDownEventHandler(c1fg_spec_detail_BeforeDoubleClick);
                RowColEventHandler afterEdit = new RowColEventHandler(c1fg_spec_detail_AfterEdit);
                EventHandler changeEdit = new EventHandler(c1fg_spec_detail_ChangeEdit);
                RowColEventHandler startEdit = new RowColEventHandler(c1fg_spec_detail_StartEdit);
                KeyPressEditEventHandler keyPressEdit = new KeyPressEditEventHandler(c1fg_spec_detail_KeyPressEdit);
                KeyEditEventHandler keyDownEdit = new KeyEditEventHandler(c1fg_spec_detail_KeyDownEdit);
                DragRowColEventHandler afterDragRow = new DragRowColEventHandler(c1fg_spec_detail_AfterDragRow);
                DragRowColEventHandler beforeDragRow = new DragRowColEventHandler(c1fg_spec_detail_BeforeDragRow);
                OwnerDrawCellEventHandler ownerDrawCell = new OwnerDrawCellEventHandler(c1fg_spec_detail_OwnerDrawCell);
                if ((_c1fg_spec_detail != null))
                {
                    _c1fg_spec_detail.BeforeSort -= beforeSort;
                    _c1fg_spec_detail.MouseLeaveCell -= mouseLeaveCell;
                    _c1fg_spec_detail.MouseEnterCell -= mouseEnterCell;
                    _c1fg_spec_detail.MouseDown -= mouseDown;
                    _c1fg_spec_detail.DoubleClick -= doubleClick;
                    _c1fg_spec_detail.BeforeDoubleClick -= beforeDoubleClick;
                    _c1fg_spec_detail.AfterEdit -= afterEdit;
                    _c1fg_spec_detail.ChangeEdit -= changeEdit;
                    _c1fg_spec_detail.StartEdit -= startEdit;
                    _c1fg_spec_detail.KeyPressEdit -= keyPressEdit;
                    _c1fg_spec_detail.KeyDownEdit -= keyDownEdit;
                    _c1fg_spec_detail.AfterDragRow -= afterDragRow;
                    _c1fg_spec_detail.BeforeDragRow -= beforeDragRow;
                    _c1fg_spec_detail.OwnerDrawCell -= ownerDrawCell;
                }
                _c1fg_spec_detail = value;
                if ((_c1fg_spec_detail != null))
                {
                    _c1fg_spec_detail.BeforeSort += beforeSort;
                    _c1fg_spec_detail.MouseLeaveCell += mouseLeaveCell;
                    _c1fg_spec_detail.MouseEnterCell += mouseEnterCell;
                    _c1fg_spec_detail.MouseDown += mouseDown;
                    _c1fg_spec_detail.DoubleClick += doubleClick;
                    _c1fg_spec_detail.BeforeDoubleClick += beforeDoubleClick;
                    _c1fg_spec_detail.AfterEdit += afterEdit;
                    _c1fg_spec_detail.ChangeEdit += changeEdit;
                    _c1fg_spec_detail.StartEdit += startEdit;
                    _c1fg_spec_detail.KeyPressEdit += keyPressEdit;
                    _c1fg_spec_detail.KeyDownEdit += keyDownEdit;
                    _c1fg_spec_detail.AfterDragRow += afterDragRow;
                    _c1fg_spec_detail.BeforeDragRow += beforeDragRow;
                    _c1fg_spec_detail.OwnerDrawCell += ownerDrawCell;
                }
            }
        }
        internal virtual Panel Panel5
        {
            get
            {
                Panel panel = _Panel5;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel5 = value;
            }
        }
        internal virtual Label lbl_detaillist_subtotal
        {
            get
            {
                Label label = _lbl_detaillist_subtotal;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_detaillist_subtotal = value;
            }
        }
        internal virtual Label Label25
        {
            get
            {
                Label label = _Label25;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label25 = value;
            }
        }
        internal virtual Panel Panel6
        {
            get
            {
                Panel panel = _Panel6;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel6 = value;
            }
        }
        internal virtual Label lbl_detaillist_count
        {
            get
            {
                Label label = _lbl_detaillist_count;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_detaillist_count = value;
            }
        }
        internal virtual Label Label26
        {
            get
            {
                Label label = _Label26;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label26 = value;
            }
        }
        internal virtual Button btn_del_select
        {
            get
            {
                Button button = _btn_del_select;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Deleting selected details is reached only through this Click subscription; the
                // button has no other handlers.
                EventHandler handler = new EventHandler(btn_del_select_Click);
                if ((_btn_del_select != null))
                {
                    _btn_del_select.Click -= handler;
                }
                _btn_del_select = value;
                if ((_btn_del_select != null))
                {
                    _btn_del_select.Click += handler;
                }
            }
        }
        internal virtual Button btn_del_all
        {
            get
            {
                Button button = _btn_del_all;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_del_all_Click);
                if ((_btn_del_all != null))
                {
                    _btn_del_all.Click -= handler;
                }
                _btn_del_all = value;
                if ((_btn_del_all != null))
                {
                    _btn_del_all.Click += handler;
                }
            }
        }
        internal virtual Panel Panel7
        {
            get
            {
                Panel panel = _Panel7;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel7 = value;
            }
        }
        internal virtual Label Label27
        {
            get
            {
                Label label = _Label27;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label27 = value;
            }
        }
        internal virtual Label Label28
        {
            get
            {
                Label label = _Label28;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label28 = value;
            }
        }
        internal virtual TextBox tbx_search
        {
            get
            {
                TextBox textBox = _tbx_search;
                return textBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler enterHandler = new EventHandler(tbx_search_Enter);
                KeyEventHandler keyDownHandler = new KeyEventHandler(tbx_search_KeyDown);
                EventHandler textChangedHandler = new EventHandler(tbx_search_TextChanged);
                if ((_tbx_search != null))
                {
                    _tbx_search.Enter -= enterHandler;
                    _tbx_search.KeyDown -= keyDownHandler;
                    _tbx_search.TextChanged -= textChangedHandler;
                }
                _tbx_search = value;
                if ((_tbx_search != null))
                {
                    _tbx_search.Enter += enterHandler;
                    _tbx_search.KeyDown += keyDownHandler;
                    _tbx_search.TextChanged += textChangedHandler;
                }
            }
        }
        internal virtual Label Label29
        {
            get
            {
                Label label = _Label29;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label29 = value;
            }
        }
        internal virtual DropDownButton dbtn_consult_category8
        {
            get
            {
                DropDownButton button = _dbtn_consult_category8;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // All eight category buttons share dbtn_consult_category_MouseClick. The handler
                // tells them apart only by each button's Tag, which must hold text that converts
                // to an integer category id.
                MouseEventHandler handler = new MouseEventHandler(dbtn_consult_category_MouseClick);
                if ((_dbtn_consult_category8 != null))
                {
                    _dbtn_consult_category8.MouseClick -= handler;
                }
                _dbtn_consult_category8 = value;
                if ((_dbtn_consult_category8 != null))
                {
                    _dbtn_consult_category8.MouseClick += handler;
                }
            }
        }
        internal virtual DropDownButton dbtn_consult_category7
        {
            get
            {
                DropDownButton button = _dbtn_consult_category7;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(dbtn_consult_category_MouseClick);
                if ((_dbtn_consult_category7 != null))
                {
                    _dbtn_consult_category7.MouseClick -= handler;
                }
                _dbtn_consult_category7 = value;
                if ((_dbtn_consult_category7 != null))
                {
                    _dbtn_consult_category7.MouseClick += handler;
                }
            }
        }
        internal virtual DropDownButton dbtn_consult_category6
        {
            get
            {
                DropDownButton button = _dbtn_consult_category6;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(dbtn_consult_category_MouseClick);
                if ((_dbtn_consult_category6 != null))
                {
                    _dbtn_consult_category6.MouseClick -= handler;
                }
                _dbtn_consult_category6 = value;
                if ((_dbtn_consult_category6 != null))
                {
                    _dbtn_consult_category6.MouseClick += handler;
                }
            }
        }
        internal virtual DropDownButton dbtn_consult_category5
        {
            get
            {
                DropDownButton button = _dbtn_consult_category5;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(dbtn_consult_category_MouseClick);
                if ((_dbtn_consult_category5 != null))
                {
                    _dbtn_consult_category5.MouseClick -= handler;
                }
                _dbtn_consult_category5 = value;
                if ((_dbtn_consult_category5 != null))
                {
                    _dbtn_consult_category5.MouseClick += handler;
                }
            }
        }
        internal virtual DropDownButton dbtn_consult_category4
        {
            get
            {
                DropDownButton button = _dbtn_consult_category4;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(dbtn_consult_category_MouseClick);
                if ((_dbtn_consult_category4 != null))
                {
                    _dbtn_consult_category4.MouseClick -= handler;
                }
                _dbtn_consult_category4 = value;
                if ((_dbtn_consult_category4 != null))
                {
                    _dbtn_consult_category4.MouseClick += handler;
                }
            }
        }
        internal virtual DropDownButton dbtn_consult_category3
        {
            get
            {
                DropDownButton button = _dbtn_consult_category3;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(dbtn_consult_category_MouseClick);
                if ((_dbtn_consult_category3 != null))
                {
                    _dbtn_consult_category3.MouseClick -= handler;
                }
                _dbtn_consult_category3 = value;
                if ((_dbtn_consult_category3 != null))
                {
                    _dbtn_consult_category3.MouseClick += handler;
                }
            }
        }
        internal virtual DropDownButton dbtn_consult_category2
        {
            get
            {
                DropDownButton button = _dbtn_consult_category2;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(dbtn_consult_category_MouseClick);
                if ((_dbtn_consult_category2 != null))
                {
                    _dbtn_consult_category2.MouseClick -= handler;
                }
                _dbtn_consult_category2 = value;
                if ((_dbtn_consult_category2 != null))
                {
                    _dbtn_consult_category2.MouseClick += handler;
                }
            }
        }
        internal virtual DropDownButton dbtn_consult_category1
        {
            get
            {
                DropDownButton button = _dbtn_consult_category1;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler handler = new MouseEventHandler(dbtn_consult_category_MouseClick);
                if ((_dbtn_consult_category1 != null))
                {
                    _dbtn_consult_category1.MouseClick -= handler;
                }
                _dbtn_consult_category1 = value;
                if ((_dbtn_consult_category1 != null))
                {
                    _dbtn_consult_category1.MouseClick += handler;
                }
            }
        }
        internal virtual Button btn_paste_spec
        {
            get
            {
                Button button = _btn_paste_spec;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_paste_spec_Click);
                if ((_btn_paste_spec != null))
                {
                    _btn_paste_spec.Click -= handler;
                }
                _btn_paste_spec = value;
                if ((_btn_paste_spec != null))
                {
                    _btn_paste_spec.Click += handler;
                }
            }
        }
        internal virtual Button btn_do_lastspec
        {
            get
            {
                Button button = _btn_do_lastspec;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_do_lastspec_Click);
                if ((_btn_do_lastspec != null))
                {
                    _btn_do_lastspec.Click -= handler;
                }
                _btn_do_lastspec = value;
                if ((_btn_do_lastspec != null))
                {
                    _btn_do_lastspec.Click += handler;
                }
            }
        }
        internal virtual Button btn_setspec
        {
            get
            {
                Button button = _btn_setspec;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_setspec_Click);
                if ((_btn_setspec != null))
                {
                    _btn_setspec.Click -= handler;
                }
                _btn_setspec = value;
                if ((_btn_setspec != null))
                {
                    _btn_setspec.Click += handler;
                }
            }
        }
        internal virtual Panel pnl_contentslist
        {
            get
            {
                Panel panel = _pnl_contentslist;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_contentslist = value;
            }
        }
        internal virtual C1FlexGrid c1fg_contents
        {
            get
            {
                C1FlexGrid grid = _c1fg_contents;
                return grid;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Leaving a contents cell hides _contentsTooltip, so CreateContentsTooltip must
                // have run before the mouse moves over this grid.
                RowColEventHandler mouseLeaveCell = new RowColEventHandler(c1fg_contents_MouseLeaveCell);
                RowColEventHandler mouseEnterCell = new RowColEventHandler(this.c1fg_contents_MouseEnterCell);
                MouseEventHandler mouseDoubleClick = new MouseEventHandler(c1fg_contents_MouseDoubleClick);
                KeyEventHandler keyDown = new KeyEventHandler(c1fg_contents_KeyDown);
                RangeEventHandler beforeSelChange = new RangeEventHandler(this.c1fg_contents_BeforeSelChange);
                if ((_c1fg_contents != null))
                {
                    _c1fg_contents.MouseLeaveCell -= mouseLeaveCell;
                    _c1fg_contents.MouseEnterCell -= mouseEnterCell;
                    _c1fg_contents.MouseDoubleClick -= mouseDoubleClick;
                    _c1fg_contents.KeyDown -= keyDown;
                    _c1fg_contents.BeforeSelChange -= beforeSelChange;
                }
                _c1fg_contents = value;
                if ((_c1fg_contents != null))
                {
                    _c1fg_contents.MouseLeaveCell += mouseLeaveCell;
                    _c1fg_contents.MouseEnterCell += mouseEnterCell;
                    _c1fg_contents.MouseDoubleClick += mouseDoubleClick;
                    _c1fg_contents.KeyDown += keyDown;
                    _c1fg_contents.BeforeSelChange += beforeSelChange;
                }
            }
        }
        internal virtual Panel pnl_contents_disptype
        {
            get
            {
                Panel panel = _pnl_contents_disptype;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_contents_disptype = value;
            }
        }
        internal virtual Label lbl_ryokin_disp_type
        {
            get
            {
                Label label = _lbl_ryokin_disp_type;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ryokin_disp_type = value;
            }
        }
        internal virtual Button btn_ryokin_disp_type
        {
            get
            {
                Button button = _btn_ryokin_disp_type;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_ryokin_disp_type_Click);
                if ((_btn_ryokin_disp_type != null))
                {
                    _btn_ryokin_disp_type.Click -= handler;
                }
                _btn_ryokin_disp_type = value;
                if ((_btn_ryokin_disp_type != null))
                {
                    _btn_ryokin_disp_type.Click += handler;
                }
            }
        }
        internal virtual RadioButton rbtn_disp_both
        {
            get
            {
                RadioButton radioButton = _rbtn_disp_both;
                return radioButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Each display-type radio button has its own CheckedChanged handler. When the
                // check moves within a container, CheckedChanged fires on both the newly checked
                // and the cleared button.
                EventHandler handler = new EventHandler(rbtn_disp_both_CheckedChanged);
                if ((_rbtn_disp_both != null))
                {
                    _rbtn_disp_both.CheckedChanged -= handler;
                }
                _rbtn_disp_both = value;
                if ((_rbtn_disp_both != null))
                {
                    _rbtn_disp_both.CheckedChanged += handler;
                }
            }
        }
        internal virtual RadioButton rbtn_disp_supplement
        {
            get
            {
                RadioButton radioButton = _rbtn_disp_supplement;
                return radioButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(rbtn_disp_supplement_CheckedChanged);
                if ((_rbtn_disp_supplement != null))
                {
                    _rbtn_disp_supplement.CheckedChanged -= handler;
                }
                _rbtn_disp_supplement = value;
                if ((_rbtn_disp_supplement != null))
                {
                    _rbtn_disp_supplement.CheckedChanged += handler;
                }
            }
        }
        internal virtual RadioButton rbtn_disp_normal
        {
            get
            {
                RadioButton radioButton = _rbtn_disp_normal;
                return radioButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(rbtn_disp_normal_CheckedChanged);
                if ((_rbtn_disp_normal != null))
                {
                    _rbtn_disp_normal.CheckedChanged -= handler;
                }
                _rbtn_disp_normal = value;
                if ((_rbtn_disp_normal != null))
                {
                    _rbtn_disp_normal.CheckedChanged += handler;
                }
            }
        }
        internal virtual Panel pnl_set_contents
        {
            get
            {
                Panel panel = _pnl_set_contents;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_set_contents = value;
            }
        }
        internal virtual C1FlexGrid c1fg_specset
        {
            get
            {
                C1FlexGrid grid = _c1fg_specset;
                return grid;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Double-click is the only event this control subscribes on the set grid.
                EventHandler handler = new EventHandler(c1fg_specset_DoubleClick);
                if ((_c1fg_specset != null))
                {
                    _c1fg_specset.DoubleClick -= handler;
                }
                _c1fg_specset = value;
                if ((_c1fg_specset != null))
                {
                    _c1fg_specset.DoubleClick += handler;
                }
            }
        }
        internal virtual Button btn_dummy_spec_detail
        {
            get
            {
                Button button = _btn_dummy_spec_detail;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_dummy_spec_detail = value;
            }
        }
        internal virtual Label Label3
        {
            get
            {
                Label label = _Label3;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }
        internal virtual Label Label4
        {
            get
            {
                Label label = _Label4;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }
        internal virtual Panel pnl_cap_spec_list
        {
            get
            {
                Panel panel = _pnl_cap_spec_list;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_cap_spec_list = value;
            }
        }
        /// <summary>
        /// Disposes the designer component container only when called with disposing true.
        /// base.Dispose runs in finally so the control itself is released even if a component
        /// throws while disposing.
        /// </summary>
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
        /// <summary>
        /// Subscribes the Load handler and sets _lineSeparator before InitializeComponent builds
        /// the child controls, then stores the arguments. No database access happens here; it
        /// starts with Load or a direct LoadData call.
        /// </summary>
        internal UserCtrlEkarteAccount(int specId, string karteNo, global::w.CustomerRecord account, global::w.PetRecord settings)
        {
            Load += new EventHandler(UserCtrlEkarteAccount_Load);
            this._lineSeparator = Conversions.ToString('\r');
            InitializeComponent();
            this._specId = specId;
            this._karteNo = karteNo;
            this._account = account;
            this._settings = settings;
        }
        /// <summary>
        /// Load can come after an internal caller has already run LoadData; the _loaded flag stops
        /// a second full load in that case.
        /// </summary>
        private void UserCtrlEkarteAccount_Load(object sender, EventArgs e)
        {
            if (!this._loaded)
            {
                this.LoadData();
            }
        }
        /// <summary>
        /// Order matters: the masters are filled first so the pick_flg select near the end runs on
        /// loaded rows, and both tooltips are built before RefreshRyokinList and before _loaded is
        /// set. Nothing here catches errors from the later steps, so an exception stops the rest
        /// and leaves _loaded false.
        /// </summary>
        internal void LoadData()
        {
            this.LoadMasters();
            this.ShowKarteAndPet();
            this.SetupLists();
            this.LoadSpecSets();
            this.LoadSpec();
            this.LoadSpecDetails();
            this.CreateContentsTooltip();
            this.CreateDetailTooltip();
            // Starts the price list with every row flagged pick_flg = 1 across all categories; the
            // category buttons later replace this array.
            this._pickedRows = this._ryokinTable.Select("pick_flg = 1");
            this.RefreshRyokinList();
            this._loaded = true;
        }
        /// <summary>
        /// Loads the price master before the category master. Each loader swallows its own errors,
        /// so a failure in the first does not stop the second.
        /// </summary>
        private void LoadMasters()
        {
            this.LoadRyokinMaster();
            this.LoadRyokinCategoryMaster();
        }
        private void LoadRyokinMaster()
        {
            // Clear removes rows but keeps columns, so a reload refills the same schema. Any
            // connection or SQL error below is caught and dropped, leaving whatever rows Fill had
            // added by then.
            this._ryokinTable.Clear();
            try
            {
                // Rows arrive ordered by category and then ryokin_code. Fill sets no primary key
                // here, so later Select calls without a sort return their subsets in this same
                // order.
                SqlDataAdapter adapter = new SqlDataAdapter(string.Concat("select * from ", global::w.ac.MST_RYOKIN, " order by ryokin_category, ryokin_code"), global::w.ac.ConnectionString2);
                adapter.Fill(this._ryokinTable);
            }
            catch (Exception ex)
            {
                // SetProjectError and ClearProjectError update the Visual Basic runtime's Err
                // state; calling the pair back to back records and then clears the error, so the
                // failure is not reported anywhere.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }
        private void LoadRyokinCategoryMaster()
        {
            this._ryokinCategoryTable.Clear();
            try
            {
                // Category rows are loaded without an order; every lookup in this table goes
                // through Select on category_id, so row order does not affect the results.
                SqlDataAdapter adapter = new SqlDataAdapter(string.Concat("select * from ", global::w.ac.MST_RYOKIN_CATEGORY), global::w.ac.ConnectionString2);
                adapter.Fill(this._ryokinCategoryTable);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }
        /// <summary>
        /// Gives a grid one fixed row, whole-row selection and no merging, independent of
        /// _fixedRowCount.
        /// </summary>
        private void SetupSimpleGrid(C1FlexGrid grid)
        {
            grid.Rows.Fixed = 1;
            grid.SelectionMode = SelectionModeEnum.Row;
            grid.AllowMerging = AllowMergingEnum.None;
        }
        /// <summary>
        /// Lays the detail grid out so each detail spans two rows: rows are banded in pairs, column
        /// 0 of each even row is merged with the row below, and on odd rows columns 1 to 4 become
        /// one cell in dark green. Only the rows present when it is called are styled and merged,
        /// so rows must be added first.
        /// </summary>
        private void SetupDetailGrid(C1FlexGrid grid)
        {
            grid.Rows.Fixed = this._fixedRowCount;
            int lastRow = grid.Rows.Count - 1;
            int row = grid.Rows.Fixed;
            while (row <= lastRow)
            {
                // Bands by pairs with row mod 4: remainder 0 or 1 gets the alternate colour, 2 or
                // 3 the normal colour. With one fixed row, row 1 is alternate, rows 2 and 3
                // normal, rows 4 and 5 alternate, and so on.
                if (row % 4 == 0 | row % 4 == 1)
                {
                    grid.Rows[row].StyleNew.BackColor = grid.Styles.Alternate.BackColor;
                }
                else
                {
                    grid.Rows[row].StyleNew.BackColor = grid.Styles.Normal.BackColor;
                }
                checked { row++; }
            }
            // With more than four rows the cursor moves to row 3 and rows 2 and 3 are painted pink
            // over the banding set above.
            if (grid.Rows.Count > 4)
            {
                grid.Row = 3;
                grid.Rows[2].Style.BackColor = this._pinkBackColor;
                grid.Rows[3].Style.BackColor = this._pinkBackColor;
            }
            // Custom merging makes the grid merge only the ranges added to MergedRanges below, not
            // cells that merely hold equal values.
            grid.AllowMerging = AllowMergingEnum.Custom;
            CellRange range = grid.GetCellRange(1, 1, 1, 4);
            grid.MergedRanges.Add(range);
            // The merged cell of row 1, columns 1 to 4, gets the item-name/service caption,
            // left-aligned and vertically centred.
            range.Data = "品名・サービス";
            range.StyleNew.TextAlign = TextAlignEnum.LeftCenter;
            int lastRow2 = checked(grid.Rows.Count - 1);
            int row2 = 0;
            // Starting at row 0, every even row has its column 0 merged with the next row; for
            // rows 2 and 3 column 0 shows as one tall cell.
            while (row2 <= lastRow2)
            {
                if (row2 % 2 == 0)
                {
                    range = grid.GetCellRange(row2, 0, checked(row2 + 1), 0);
                    grid.MergedRanges.Add(range);
                }
                checked { row2++; }
            }
            int lastRow3 = checked(grid.Rows.Count - 1);
            int row3 = grid.Rows.Fixed;
            // Odd rows from Rows.Fixed onward get columns 1 to 4 merged with the dark green fore
            // colour, e.g. range (3,1)-(3,4) for row 3. With one fixed row, row 1 receives this
            // range again after the caption step.
            while (row3 <= lastRow3)
            {
                if (row3 % 2 == 1)
                {
                    range = grid.GetCellRange(row3, 1, row3, 4);
                    grid.MergedRanges.Add(range);
                    range.StyleNew.ForeColor = this._darkGreenForeColor;
                }
                checked { row3++; }
            }
        }
        /// <summary>
        /// Returns zero when the switch value is ProductType.Light or ProductType.Standard, and the
        /// input unchanged for any other value; e.g. 1200m becomes 0m under Standard. The value is
        /// read afresh on every call.
        /// </summary>
        private decimal AdjustByProductType(decimal value)
        {
            switch (global::w.EtcFunction.xet())
            {
                case global::w.ac.ProductType.Light:
                case global::w.ac.ProductType.Standard:
                {
                    value = 0m;
                    break;
                }
            }
            return value;
        }
        /// <summary>
        /// Opens DialogRyokinDispType modally with this control as owner and rebuilds the price
        /// list only when it closes with OK; any other result leaves the list as it was.
        /// </summary>
        private void btn_ryokin_disp_type_Click(object sender, EventArgs e)
        {
            DialogRyokinDispType dialog = new DialogRyokinDispType();
            if (dialog.ShowDialog(this) == DialogResult.OK)
            {
                RefreshRyokinList();
            }
        }
        private DropDownItems frm_item
        {
            get
            {
                return this._frm_item;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The popup being replaced is only unsubscribed from frm_item_FormClosed here;
                // this setter does not close it.
                FormClosedEventHandler handler = new FormClosedEventHandler(frm_item_FormClosed);
                if ((this._frm_item != null))
                {
                    this._frm_item.FormClosed -= handler;
                }
                this._frm_item = value;
                if ((this._frm_item != null))
                {
                    this._frm_item.FormClosed += handler;
                }
            }
        }
        /// <summary>
        /// Handles a mouse click on any category drop-down button. The Tag gives the category id,
        /// kept in _selectedCategory. A click in the rightmost 25 pixels opens a popup of that
        /// category's sort entries; a click anywhere else narrows the price list to the category's
        /// picked rows. A non-numeric Tag makes the conversion throw.
        /// </summary>
        private void dbtn_consult_category_MouseClick(object sender, MouseEventArgs e)
        {
            Button button = (Button)sender;
            int category = Conversions.ToInteger(button.Tag.ToString());
            this._selectedCategory = category;
            // Example: on a 120-pixel-wide button an X of 95 or more counts as the arrow area,
            // while an X of 94 filters the list instead.
            if (e.X >= checked(button.Width - 25))
            {
                // Point (-1, Height - 2) in button coordinates puts the popup's top-left just
                // under the button's lower-left corner, overlapping the bottom edge by two pixels;
                // the popup gets the button's width.
                Point offset = new Point(-1, checked(button.Height - 2));
                Point location = button.PointToScreen(offset);
                List<string[]> sortItems = this.GetCategorySortItems(category);
                List<string> codes = new List<string>();
                List<string> names = new List<string>();
                // Splits the [code, name] pairs into two parallel arrays in the same order, so
                // index i of the codes belongs to index i of the names.
                int lastIndex = checked(sortItems.Count - 1);
                int index = 0;
                while (index <= lastIndex)
                {
                    codes.Add(sortItems[index][0]);
                    names.Add(sortItems[index][1]);
                    checked { index++; }
                }
                frm_item = new DropDownItems(location, button.Width, codes.ToArray(), names.ToArray());
                // The popup is shown modeless, so this handler returns at once; its closing
                // reaches frm_item_FormClosed through the subscription made by the frm_item
                // setter.
                frm_item.Show();
            }
            else
            {
                // The category is appended as an integer, e.g. category 3 gives the filter
                // pick_flg = 1 and ryokin_category = 3.
                this._pickedRows = this._ryokinTable.Select("pick_flg = 1 and ryokin_category = " + Conversions.ToString(category));
                this.ShowRyokinList(this._pickedRows);
            }
        }
        /// <summary>
        /// Queries the category master for one category_id and returns [code, name] pairs. No
        /// matching row makes Rows[0] throw; with only a finally here, the exception reaches the
        /// caller after the adapter is disposed.
        /// </summary>
        private List<string[]> GetCategorySortItems(int categoryId)
        {
            List<string[]> items = new List<string[]>();
            string sql = string.Concat("select * from ", global::w.ac.MST_RYOKIN_CATEGORY, " where category_id = ", Conversions.ToString(categoryId));
            SqlDataAdapter adapter = new SqlDataAdapter(sql, global::w.ac.ConnectionString2);
            DataTable table;
            try
            {
                table = new DataTable();
                adapter.Fill(table);
                // Only the first row's use_sort decides the shape of the result. When true, every
                // returned row becomes a pair of its sort_code and ryokin_name.
                if (Conversions.ToBoolean(table.Rows[0]["use_sort"]))
                {
                    IEnumerator enumerator = null;
                    try
                    {
                        enumerator = table.Rows.GetEnumerator();
                        while (enumerator.MoveNext())
                        {
                            DataRow row = (DataRow)enumerator.Current;
                            string[] item = new string[2];
                            item[0] = Conversions.ToString(row["sort_code"]);
                            item[1] = Conversions.ToString(row["ryokin_name"]);
                            items.Add(item);
                        }
                    }
                    finally
                    {
                        if (enumerator is IDisposable)
                        {
                            (enumerator as IDisposable).Dispose();
                        }
                    }
                }
                else
                {
                    // Without sorting, the result is a single pair of an empty code and the
                    // category name, so the popup lists one entry.
                    string[] item = new string[2];
                    item[0] = "";
                    item[1] = Conversions.ToString(table.Rows[0]["category_name"]);
                    items.Add(item);
                }
            }
            finally
            {
                if (adapter != null)
                {
                    adapter.Dispose();
                }
            }
            return items;
        }
        /// <summary>
        /// Runs the same query as GetCategorySortItems but returns only the first row's use_sort;
        /// an unknown id throws from Rows[0] the same way.
        /// </summary>
        private bool IsCategoryUseSort(int categoryId)
        {
            bool useSort = false;
            string sql = string.Concat("select * from ", global::w.ac.MST_RYOKIN_CATEGORY, " where category_id = ", Conversions.ToString(categoryId));
            SqlDataAdapter adapter = new SqlDataAdapter(sql, global::w.ac.ConnectionString2);
            DataTable table;
            try
            {
                table = new DataTable();
                adapter.Fill(table);
                useSort = Conversions.ToBoolean(table.Rows[0]["use_sort"]);
            }
            finally
            {
                if (adapter != null)
                {
                    adapter.Dispose();
                }
            }
            return useSort;
        }
        /// <summary>
        /// Narrows the price list to one sort group inside a category. A sortNo of -1 leaves
        /// _pickedRows and the list untouched.
        /// </summary>
        private void SelectRyokinBySort(int category, int sortNo)
        {
            if (sortNo != -1)
            {
                checked
                {
                    int lowerCode = Conversions.ToInteger(Conversions.ToString(category) + Conversions.ToString(sortNo) + "**");
                    int upperCode;
                    if (sortNo < 9)
                    {
                        upperCode = Conversions.ToInteger(Conversions.ToString(category) + Conversions.ToString(sortNo + 1) + "**");
                    }
                    else
                    {
                        upperCode = Conversions.ToInteger(Conversions.ToString(category) + "***");
                    }
                    // For sortNo below 9 the upper bound comes from sortNo + 1 and is compared
                    // with a strict less-than; sortNo 9 has no next group, so its bound is built
                    // from the category alone and compared with less-than-or-equal.
                    if (sortNo < 9)
                    {
                        this._pickedRows = this._ryokinTable.Select("pick_flg = 1 and sort_code > " + Conversions.ToString(lowerCode) + " and sort_code < " + Conversions.ToString(upperCode));
                    }
                    else
                    {
                        this._pickedRows = this._ryokinTable.Select("pick_flg = 1 and sort_code > " + Conversions.ToString(lowerCode) + " and sort_code <= " + Conversions.ToString(upperCode));
                    }
                    // _pickedRows keeps this subset after the list is shown.
                    this.ShowRyokinList(this._pickedRows);
                }
            }
        }
        /// <summary>
        /// Builds _searchScript from the format row with format_id = 4 read over ConnectionString1.
        /// Four display flags are read from its text; the script then either makes one all-flag
        /// call or fills a jsondata array, and always ends with the search click. A missing format
        /// row makes Rows[0] throw after the adapter is disposed.
        /// </summary>
        private void BuildSearchScript()
        {
            string formatText = "";
            SqlDataAdapter adapter = new SqlDataAdapter(string.Concat("select * from ", global::w.ac.w9, " where format_id = 4"), global::w.ac.ConnectionString1);
            DataTable table;
            try
            {
                table = new DataTable();
                adapter.Fill(table);
                formatText = Conversions.ToString(table.Rows[0]["format_text"]);
            }
            finally
            {
                if (adapter != null)
                {
                    adapter.Dispose();
                }
            }
            // Splits on CRLF and keeps every piece. Text joined with bare line feeds stays one
            // piece, and then only the first key in the check order found in it is read.
            string[] lines = Strings.Split(formatText, "\r\n", -1, CompareMethod.Binary);
            int index = 0;
            bool dispAppo = false;
            bool dispTreatReserve = false;
            bool dispTreatAppo = false;
            bool dispTreatFix = false;
            checked
            {
                // A flag becomes true when its line contains the character 1 anywhere, e.g. a line
                // ending in =1. A later line with the same key overwrites an earlier one, and a
                // key that never appears stays false.
                while (index < lines.Length)
                {
                    string line = lines[index];
                    if (line.Contains("disp_anicom_appo"))
                    {
                        dispAppo = line.Contains("1");
                    }
                    else if (line.Contains("disp_anicom_treat_reserve"))
                    {
                        dispTreatReserve = line.Contains("1");
                    }
                    else if (line.Contains("disp_anicom_treat_appo"))
                    {
                        dispTreatAppo = line.Contains("1");
                    }
                    else if (line.Contains("disp_anicom_treat_fix"))
                    {
                        dispTreatFix = line.Contains("1");
                    }

                    index++;
                }
            }
            // Uses the non-short-circuit & operator, so all four flags are evaluated; all true
            // selects the ungeshow call, all false the geshow call, and any mix falls through to
            // the jsondata form.
            if (dispAppo & dispTreatReserve & dispTreatAppo & dispTreatFix)
            {
                this._searchScript = "ungeshow('all_flg');" + Strings.Chr(10);
            }
            else if (!dispAppo & !dispTreatReserve & !dispTreatAppo & !dispTreatFix)
            {
                this._searchScript = "geshow('all_flg');" + Strings.Chr(10);
            }
            else
            {
                // Mixed case: entries '0' and '1' are always written, from dispAppo and
                // dispTreatFix as 1 or 0, while '2' and '3' appear only when dispTreatAppo or
                // dispTreatReserve is true. Example: dispAppo true, dispTreatFix false,
                // dispTreatAppo true, dispTreatReserve false give jsondata['0']=1, jsondata['1']=0
                // and jsondata['2']=1, each ended by a line feed.
                this._searchScript = "jsondata=new Array();" + Strings.Chr(10);
                if (!dispAppo)
                {
                    this._searchScript = this._searchScript + "jsondata['0']=0;" + Strings.Chr(10);
                }
                else
                {
                    this._searchScript = this._searchScript + "jsondata['0']=1;" + Strings.Chr(10);
                }
                if (!dispTreatFix)
                {
                    this._searchScript = this._searchScript + "jsondata['1']=0;" + Strings.Chr(10);
                }
                else
                {
                    this._searchScript = this._searchScript + "jsondata['1']=1;" + Strings.Chr(10);
                }
                if (dispTreatAppo)
                {
                    this._searchScript = this._searchScript + "jsondata['2']=1;" + Strings.Chr(10);
                }
                if (dispTreatReserve)
                {
                    this._searchScript = this._searchScript + "jsondata['3']=1;" + Strings.Chr(10);
                }
            }
            // Appended in every branch, so the click line always comes after the flag lines.
            this._searchScript = this._searchScript + "$(\"#c1btn_Search\").trigger( 'click' );" + Strings.Chr(10);
        }
        /// <summary>
        /// Returns the text of a numbered ryokin_c_name column for a sort code. The number comes
        /// from _settings.abd: 0 returns an empty string without a lookup, and e.g. 2 reads
        /// ryokin_c_name2 from the first row whose sort_code matches. No matching row, or DBNull in
        /// that cell, also gives an empty string.
        /// </summary>
        private string GetRyokinClinicName(int unusedValue, string sortCode)
        {
            int nameIndex = this._settings.abd;
            string name;
            if (nameIndex == 0)
            {
                name = "";
            }
            else
            {
                // sortCode goes into the filter as written, without quotes, so it is compared as a
                // number against sort_code.
                DataRow[] rows = this._ryokinTable.Select("sort_code = " + sortCode + "");
                if (rows.Length == 0)
                {
                    name = "";
                }
                else
                {
                    // The column name is built from the index, so the price table must have a
                    // ryokin_c_name column for that number; otherwise the row indexer throws.
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(rows[0]["ryokin_c_name" + Conversions.ToString(nameIndex)])))
                    {
                        name = Conversions.ToString(rows[0]["ryokin_c_name" + Conversions.ToString(nameIndex)]);
                    }
                    else
                    {
                        name = "";
                    }
                }
            }
            return name;
        }
        /// <summary>
        /// Reads category_name from the first category row with the id. An id with no row leaves an
        /// empty array, and the [0] index throws IndexOutOfRangeException to the caller.
        /// </summary>
        private string GetCategoryName(int categoryId)
        {
            string name = this._ryokinCategoryTable.Select("category_id = " + Conversions.ToString(categoryId))[0]["category_name"].ToString();
            return name;
        }
        /// <summary>
        /// Returns sort_name of a picked category row matching both the category id and the sort
        /// code. No match and any error, such as a filter naming a column the table lacks, both
        /// give an empty string.
        /// </summary>
        private string GetSortName(int categoryId, int sortCode)
        {
            string sortName = "";
            try
            {
                DataRow[] rows = this._ryokinCategoryTable.Select("pick_flg = 1 and category_id = " + Conversions.ToString(categoryId) + " and sort_code = " + Conversions.ToString(sortCode));
                if ((rows.Length == 0))
                {
                }
                else
                {
                    sortName = rows[0]["sort_name"].ToString();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            return sortName;
        }
        /// <summary>
        /// Measures the text in Shift_JIS bytes, so a full-width character counts two and an ASCII
        /// character one. Texts of 46 bytes or fewer give an empty string. Otherwise the pieces
        /// returned for byte positions 46, 48, 54 and 56 are joined in a pattern chosen by the
        /// length; which pieces appear depends on the range the length falls in.
        /// </summary>
        private string ShortenText(string text)
        {
            Encoding encoding = System.Text.Encoding.GetEncoding("shift_jis");
            byte[] bytes = encoding.GetBytes(text);
            int length = bytes.Length;
            string result = "";
            int firstPos = 46;
            int secondPos = 54;
            int thirdPos = 48;
            int fourthPos = 56;
            if ((length <= firstPos))
            {
                result = "";
            }
            else if ((length > fourthPos))
            {
                // This over-56 test comes before the upper-limit tests, so the branches below only
                // see lengths 47 through 56. Here all four pieces are joined with three ASCII
                // periods.
                result = Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, firstPos)) + "..." + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, thirdPos)) + "..." + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, secondPos)) + "..." + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, fourthPos));
            }
            else if ((length <= thirdPos))
            {
                // Up to 48 bytes: only the position-46 piece plus an ellipsis. A 50-byte text
                // skips this (50 > 48) and takes the next branch: piece 46, ellipsis, piece 48 and
                // a full stop. From 55 to 56 bytes the position-54 piece is added before the full
                // stop.
                result = Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, firstPos)) + "…";
            }
            else if ((length <= secondPos))
            {
                result = Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, firstPos)) + "…" + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, thirdPos)) + "。";
            }
            else if ((length <= fourthPos))
            {
                result = Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, firstPos)) + "…" + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, thirdPos)) + "…" + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, secondPos)) + "。";
            }
            return result;
        }
        private void NoOperation(int value)
        {
        }

        /// <summary>
        /// Returns at most one row of today's t_sales rows with uriage_no 'EK' and registered_flg
        /// false, with two counts: sales_count, the sales rows sharing its order_no and uriage_no,
        /// and detail_count, the sales-detail rows for the same karte and the given spec id where
        /// uncal_flg is 0, or uncal_flg is 1 with syohin_kbn 3.
        /// </summary>
        private DataTable GetTodaySales(int specId)
        {
            var ret = new DataTable();
            try
            {
                var sb = new StringBuilder();
                // Both counts are correlated subqueries evaluated per t_sales row and returned as
                // extra columns.
                sb.Append(string.Concat("select *     ,(select count(*) from ", global::w.ac.TBL_SALES, " sl where sl.order_no=p.order_no and sl.uriage_no=p.uriage_no) as sales_count "));
                sb.Append(string.Concat("     ,(select count(*) from ", global::w.ac.TBL_SALES_DETAIL, " sld where sld.karte_no=p.karte_no"));
                sb.Append(" and ((uncal_flg=1 and syohin_kbn=3) or (uncal_flg=0))");
                sb.Append(" and sld.spec_id=" + Conversions.ToString(specId));
                sb.Append(") as detail_count from t_sales p");
                sb.Append(" where uriage_no='EK' and registered_flg=false");
                // The date is today's local date inlined as text; the '/' in the format string is
                // the current culture's date separator, not a literal slash.
                sb.Append(" and uriage_date='" + DateAndTime.Today.ToString("yyyy/MM/dd") + "' ");
                sb.Append(" order by uriage_no desc");
                using (var dt = new DataTable())
                {
                    using (var cn = new SqlConnection(global::w.ac.ConnectionString1))
                    {
                        cn.Open();
                        var cmd = cn.CreateCommand();
                        cmd.CommandText = sb.ToString();
                        dt.Load(cmd.ExecuteReader());
                    }
                    // Clone copies only the columns; ImportRow then brings across just the first
                    // row, so callers get the schema even when no row matched.
                    ret = dt.Clone();
                    if (dt.Rows.Count > 0)
                    {
                        ret.ImportRow(dt.Rows[0]);
                    }
                }
            }
            catch (Exception ex)
            {
                // On any failure ret is still the table created at the start, with no columns, and
                // a copy of it is returned.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            return ret.Copy();
        }

        private void btn_onsetdate2_calender_Click(object sender, EventArgs e)
        {
        }
        /// <summary>
        /// Opens a FormCalendar under textBox and reacts when it closes: the box regains focus, the
        /// calendar is disposed, and a changed text must pass TryLockSpec. On failure the old text
        /// is put back; on success EditSpecEv is raised. The try covers only the opening; the close
        /// handler runs later, outside it.
        /// </summary>
        private void ShowCalendar(TextBox textBox)
        {
            try
            {
                var set_txt = textBox.Text;
                Point location = textBox.PointToScreen(new Point(-1, checked(textBox.Height - 2)));
                DateTime t_today;
                // Text DateTime.TryParse cannot read under the current culture, including empty
                // text, starts the calendar at today.
                if (!DateTime.TryParse(set_txt, out t_today))
                    t_today = DateTime.Today;
                // textBox is passed by ref, so the calendar may assign the variable; the closed
                // handler captures that same variable and works with whatever box it refers to
                // then.
                FormCalendar calendar1 = new FormCalendar(location, ref textBox, t_today);
                calendar1.FormClosed += new FormClosedEventHandler(OnCalendarClosed);
                // Shown modeless with the parent form as owner, so this method returns before the
                // user picks a date.
                calendar1.Show(ParentForm);

                void OnCalendarClosed(object sender, FormClosedEventArgs args)
                {
                    // Focus returns to the box before the change check, and the calendar that
                    // raised the event is disposed in its own FormClosed handler.
                    textBox.Focus();
                    ((FormCalendar)sender).Dispose();
                    // CompareString with false compares case-sensitively; only a real change of
                    // text leads to the lock attempt, so closing without a new date raises
                    // nothing.
                    if (Operators.CompareString(textBox.Text, set_txt, false) != 0)
                    {
                        if (!this.TryLockSpec())
                        {
                            textBox.Text = set_txt;
                        }
                        else
                        {
                            EditSpecEventHandler editSpecEventHandler = this.EditSpecEv;
                            if (editSpecEventHandler != null)
                            {
                                editSpecEventHandler(this._specId);
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }
        /// <summary>
        /// Marks the Enter key (carriage return) as handled so the discount box never receives it;
        /// every other key passes through.
        /// </summary>
        private void tbx_discount_by_spec_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
            }
        }
        /// <summary>
        /// Returns a title text for a clinic or vet code. The first call reads both masters over
        /// one ConnectionString2 connection and keeps them. A code equal to the first clinic row's
        /// clinic_code returns that row's karute_title; otherwise the first vet row with that code,
        /// by sort_no, supplies the title. An empty clinic table makes Rows[0] throw.
        /// </summary>
        private string GetKarteTitle(string titleHead)
        {
            var buf_ttl = "";
            if (this._clinicTable == null || this._vetTable == null)
            {
                this._clinicTable = new DataTable();
                this._vetTable = new DataTable();
                using (var cn = new SqlConnection(global::w.ac.ConnectionString2))
                {
                    cn.Open();
                    SqlCommand cd = cn.CreateCommand();
                    {
                        cd.CommandText = "select * from " + global::w.ac.MST_CLINIC + " order by clinic_code";
                        this._clinicTable.Load(cd.ExecuteReader());
                        cd.CommandText = "select * from " + global::w.ac.MST_VET + " order by vet_code";
                        this._vetTable.Load(cd.ExecuteReader());
                    }
                }
            }
            // Only the first clinic row is compared, case-sensitively; any other clinic code goes
            // on to the vet lookup.
            if (Operators.CompareString(titleHead, Conversions.ToString(this._clinicTable.Rows[0]["clinic_code"]), false) == 0)
            {
                buf_ttl = Conversions.ToString(this._clinicTable.Rows[0]["karute_title"]);
            }
            else
            {
                // The code is quoted in the filter and matches are ordered by sort_no, so when
                // several vet rows share a code the lowest sort_no wins.
                var rows = this._vetTable.Select("vet_code = '" + titleHead + "'", "sort_no");
                if (rows.Length > 0)
                {
                    buf_ttl = Conversions.ToString(rows[0]["sarute_title"]);
                }
                else
                {
                    // A code found in neither master falls back to the fixed honorific suffix.
                    buf_ttl = "殿";
                }
            }
            return buf_ttl;
        }
        /// <summary>
        /// Clears every detail once the lock succeeds and the user answers Yes. The lock check runs
        /// before the question, so a user who cannot edit never sees it. EditSpecEv is raised only
        /// after ClearDetails has run.
        /// </summary>
        private void btn_del_all_Click(object sender, EventArgs e)
        {
            if (!TryLockSpec())
                return;
            // The second button (No) is the default, so pressing Enter at the question cancels the
            // clearing.
            if (MessageBox.Show("スペック詳細一時リストを全て取消しますか？", "詳細削除", (MessageBoxButtons.YesNo), (MessageBoxIcon.Asterisk), (MessageBoxDefaultButton.Button2)) !=
               DialogResult.Yes) return;
            ClearDetails();
            var editSpecEventHandler = EditSpecEv;
            editSpecEventHandler?.Invoke(this._specId);
        }
        /// <summary>
        /// Picks a style for data cells by column name and leaves the drawing to the grid; fixed
        /// cells keep their own styles. The comparisons use the cursor row, flexGrid.Row, so moving
        /// the cursor changes which cells are marked.
        /// </summary>
        private void c1fg_spec_detail_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e)
        {
            C1FlexGrid flexGrid = (C1FlexGrid)sender;
            try
            {
                if (e.Row >= flexGrid.Rows.Fixed && e.Col >= flexGrid.Cols.Fixed)
                {
                    string name = flexGrid.Cols[e.Col].Name;
                    if (Operators.CompareString(name, "visit_flg", false) == 0)
                    {
                        // The merged range is taken around the cursor row, not e.Row. If the
                        // cursor's visit_flg cell spans rows 4 and 5, cells in those rows get
                        // Highlight and every other row gets the even style.
                        CellRange mergedRange = flexGrid.GetMergedRange(flexGrid.Row, flexGrid.Cols.IndexOf("visit_flg"));
                        if (e.Row < mergedRange.r1 || e.Row > mergedRange.r2)
                        {
                            e.Style = flexGrid.Styles[StyleNameEven];
                        }
                        else
                        {
                            e.Style = flexGrid.Styles.Highlight;
                        }
                    }
                    else if (Operators.CompareString(name, "spec_gr_flg", false) == 0)
                    {
                        // A spec_gr_flg cell whose value differs from the cursor row's gets the
                        // group style, which sets off rows of other groups; cells of the same
                        // group keep the default. details_rank below follows the same rule.
                        if (Operators.CompareString(Conversions.ToString(flexGrid[flexGrid.Row, "spec_gr_flg"]), Conversions.ToString(flexGrid[e.Row, "spec_gr_flg"]), false) != 0)
                        {
                            e.Style = flexGrid.Styles[StyleNameGroup];
                        }
                    }
                    else if (Operators.CompareString(name, "details_rank", false) == 0)
                    {
                        if (Operators.CompareString(Conversions.ToString(flexGrid[flexGrid.Row, "details_rank"]), Conversions.ToString(flexGrid[e.Row, "details_rank"]), false) != 0)
                        {
                            e.Style = flexGrid.Styles[StyleNameGroup];
                        }
                    }
                    else if (Operators.CompareString(name, "discount", false) == 0)
                    {
                        // Strips '%' before testing, so '10%' and '10' both get the discount style
                        // while '0', '0%' or empty text keep the default.
                        string discountText = Conversions.ToString(flexGrid[e.Row, e.Col]).Replace("%", "");
                        if (Versioned.IsNumeric(discountText) && Conversions.ToInteger(discountText) != 0)
                        {
                            e.Style = flexGrid.Styles[StyleNameDiscount];
                        }
                    }
                    else if (Operators.CompareString(name, "details_memo", false) == 0 && !global::w.ClinicSettings.IsUse_ByAtteingSpecDetail())
                    {
                        // The editable style goes on details_memo only when
                        // ClinicSettings.IsUse_ByAtteingSpecDetail() returns false.
                        e.Style = flexGrid.Styles[StyleNameEditable];
                    }
                }
            }
            catch (Exception ex)
            {
                // On any error the cell is drawn at once with whatever style had been set so far.
                ProjectData.SetProjectError(ex);
                e.DrawCell();
                ProjectData.ClearProjectError();
            }
        }
        /// <summary>
        /// Refuses the drag when the lock fails. Otherwise EditSpecEv is raised before the row
        /// moves, so listeners hear of the change even if the drop ends where it started.
        /// </summary>
        private void c1fg_spec_detail_BeforeDragRow(object sender, DragRowColEventArgs e)
        {
            if (!TryLockSpec())
            {
                e.Cancel = true;
                return;
            }
            EditSpecEventHandler editSpecEventHandler = EditSpecEv;
            editSpecEventHandler?.Invoke(_specId);
        }
        /// <summary>
        /// Gives the dropped row the visit_flg and details_rank of a neighbour so it joins that
        /// group: the row below, or the row above when dropped on the last row.
        /// </summary>
        private void c1fg_spec_detail_AfterDragRow(object sender, DragRowColEventArgs e)
        {
            C1FlexGrid flexGrid = (C1FlexGrid)sender;
            string visitFlag = "";
            string detailsRank = "";
            // Example: in a 10-row grid a drop at position 9 copies from row 8, while a drop at
            // position 4 copies from row 5.
            if ((e.Position == checked(flexGrid.Rows.Count - 1)))
            {
                visitFlag = Conversions.ToString(flexGrid[checked(e.Position - 1), "visit_flg"]);
                detailsRank = Conversions.ToString(flexGrid[checked(e.Position - 1), "details_rank"]);
            }
            else
            {
                visitFlag = Conversions.ToString(flexGrid[checked(e.Position + 1), "visit_flg"]);
                detailsRank = Conversions.ToString(flexGrid[checked(e.Position + 1), "details_rank"]);
            }
            flexGrid[e.Position, "visit_flg"] = visitFlag;
            flexGrid[e.Position, "details_rank"] = detailsRank;
        }
        /// <summary>
        /// Filters keystrokes in the cell editor per column. visit_flg and details_rank accept
        /// digits, backspace and '-'; discount accepts digits, backspace and '%'; details_memo is
        /// limited to 60 Shift_JIS bytes. Other columns are not filtered here.
        /// </summary>
        private void c1fg_spec_detail_KeyPressEdit(object sender, KeyPressEditEventArgs e)
        {
            var flexGrid = (C1FlexGrid)sender;
            var col = e.Col;
            if (col == flexGrid.Cols.IndexOf("visit_flg"))
            {
                if ((e.KeyChar < '0' || e.KeyChar > '9') && (e.KeyChar != '\b') && (e.KeyChar != '-'))
                {
                    e.Handled = true;
                }
                if (e.KeyChar != '\b')
                {
                    string editorText = flexGrid.Editor.Text;
                    // Six characters, or seven when the text starts with '-', so both 999999 and
                    // -999999 fit. A full editor still accepts a key while text is selected,
                    // because the key replaces the selection.
                    bool isFull = editorText.StartsWith("-") ? editorText.Length >= 7 : editorText.Length >= 6;
                    if (isFull)
                    {
                        var textBox = (TextBox)flexGrid.Editor;
                        if ((textBox.SelectionLength == 0))
                        {
                            e.Handled = true;
                        }
                    }
                }
            }
            else if (col == flexGrid.Cols.IndexOf("details_rank"))
            {
                if ((e.KeyChar < '0' || e.KeyChar > '9') && (e.KeyChar != '\b') && (e.KeyChar != '-'))
                {
                    e.Handled = true;
                }
                if (e.KeyChar != '\b')
                {
                    string editorText = flexGrid.Editor.Text;
                    // details_rank allows three characters, four with a leading '-', e.g. -999.
                    bool isFull = editorText.StartsWith("-") ? editorText.Length >= 4 : editorText.Length >= 3;
                    if (isFull)
                    {
                        var textBox = (TextBox)flexGrid.Editor;
                        if (textBox.SelectionLength == 0)
                        {
                            e.Handled = true;
                        }
                    }
                }
            }
            else if (col == flexGrid.Cols.IndexOf("discount"))
            {
                if ((e.KeyChar < '0' || e.KeyChar > '9') && (e.KeyChar != '\b') && (e.KeyChar != '%'))
                {
                    e.Handled = true;
                }
                if (e.KeyChar != '\b')
                {
                    string editorText = flexGrid.Editor.Text;
                    // Discount uses the same six/seven cap as the quantity, so 100% fits as four
                    // characters.
                    bool isFull = editorText.StartsWith("-") ? editorText.Length >= 7 : editorText.Length >= 6;
                    if (isFull)
                    {
                        var textBox = (TextBox)flexGrid.Editor;
                        if ((textBox.SelectionLength == 0))
                        {
                            e.Handled = true;
                        }
                    }
                }
            }
            else if (col == flexGrid.Cols.IndexOf("details_memo") && e.KeyChar != '\b')
            {
                // Adds the key's byte count to the editor's: at 59 bytes a full-width character (2
                // bytes) would reach 61 and is refused, while an ASCII character (1 byte) reaches
                // 60 and is allowed.
                var currentBytes = Encoding.GetEncoding("shift_jis").GetByteCount(flexGrid.Editor.Text);
                var encoding = Encoding.GetEncoding("shift_jis");
                var keyChar = e.KeyChar;
                var keyBytes = encoding.GetByteCount(keyChar.ToString());
                if ((checked(currentBytes + keyBytes) > 60))
                {
                    e.Handled = true;
                }
            }
        }
        /// <summary>
        /// Prepares a cell edit. An edit while the cursor row is outside the data rows is cancelled
        /// and the cursor cleared. Otherwise the cell text is saved for rollback and the IME is
        /// set: Hiragana for details_memo, off for the numeric columns.
        /// </summary>
        private void c1fg_spec_detail_StartEdit(object sender, RowColEventArgs e)
        {
            C1FlexGrid flexGrid = (C1FlexGrid)sender;
            if (flexGrid.Row < flexGrid.Rows.Fixed || flexGrid.Row > flexGrid.Rows.Count)
            {
                e.Cancel = true;
                flexGrid.Row = -1;
                return;
            }
            // Saved before any column-specific rewrite below, so a rollback restores the cell as
            // it was displayed, not the reshaped value.
            this._beforeEditValue = Conversions.ToString(flexGrid[e.Row, e.Col]);
            int col = e.Col;
            if (col == flexGrid.Cols.IndexOf("details_memo"))
            {
                flexGrid.ImeMode = ImeMode.Hiragana;
                return;
            }
            if (col == flexGrid.Cols.IndexOf("visit_flg"))
            {
                flexGrid.ImeMode = ImeMode.Off;
                // Rewrites the quantity as an integer before the editor opens, so the edit starts
                // from a plain whole number.
                flexGrid[e.Row, e.Col] = Conversions.ToInteger(flexGrid[e.Row, e.Col]);
                return;
            }
            if (col == flexGrid.Cols.IndexOf("discount"))
            {
                flexGrid.ImeMode = ImeMode.Off;
                string discountText = Conversions.ToString(flexGrid[e.Row, e.Col]);
                if (string.IsNullOrEmpty(discountText))
                {
                    return;
                }
                // A percentage keeps its form with any minus signs removed, e.g. '-10%' becomes
                // '10%'. A plain amount has its sign flipped, e.g. -300 becomes 300 and 300
                // becomes -300.
                if (discountText.Contains("%"))
                {
                    flexGrid[e.Row, e.Col] = flexGrid[e.Row, e.Col].ToString().Replace("-", "");
                    return;
                }
                flexGrid[e.Row, e.Col] = checked(Conversions.ToInteger(discountText) * -1);
                return;
            }
            else if (col == flexGrid.Cols.IndexOf("details_rank"))
            {
                flexGrid.ImeMode = ImeMode.Off;
                return;
            }
        }
        /// <summary>
        /// Cuts the editor text to 60 bytes as measured by EtcFunction.GetByteSizeFromString, for
        /// any column whose editor is a TextBox. This also trims text pasted in one go, which the
        /// per-key byte check does not measure.
        /// </summary>
        private void c1fg_spec_detail_ChangeEdit(object sender, EventArgs e)
        {
            var c1FlexGrid = (C1FlexGrid)sender;
            var textBox = c1FlexGrid.Editor as TextBox;
            if ((textBox != null))
            {
                if (global::w.EtcFunction.GetByteSizeFromString(textBox.Text) > 60)
                {
                    textBox.Text = global::w.EtcFunction.GetLeftBString(textBox.Text, 60);
                }
            }
        }
        /// <summary>
        /// Checks the edited cell and returns false after showing an error and restoring
        /// _beforeEditValue when the text is not accepted. visit_flg and details_rank must be
        /// numeric; columns other than these three always pass.
        /// </summary>
        private bool ValidateEditCell(object sender, RowColEventArgs e)
        {
            bool isValid = true;
            var flexGrid = (C1FlexGrid)sender;
            int col = e.Col;
            if (col == flexGrid.Cols.IndexOf("visit_flg"))
            {
                // Information.IsNumeric also accepts forms such as '1.5' or ' 3 ', so these pass
                // this check unchanged.
                string quantityText = Conversions.ToString(flexGrid[e.Row, e.Col]);
                if (!Information.IsNumeric(quantityText))
                {
                    MessageBox.Show(quantityText + " は不正な入力です", "エラー", (MessageBoxButtons.OK), (MessageBoxIcon.Exclamation));
                    flexGrid[e.Row, e.Col] = this._beforeEditValue;
                    isValid = false;
                }
            }
            else if (col == flexGrid.Cols.IndexOf("discount"))
            {
                string discountText = flexGrid[e.Row, e.Col].ToString();
                // Percent form: the number is made positive, 0 clears the cell and anything above
                // 100 is capped, e.g. '-150%' becomes '100%' and '0%' becomes empty. Text such as
                // 'a%' fails parsing and is rejected.
                if (discountText.EndsWith("%"))
                {
                    int percent;
                    if (int.TryParse(discountText.Replace("%", ""), out percent))
                    {
                        percent = Math.Abs(percent);
                        if (percent == 0)
                        {
                            flexGrid[e.Row, e.Col] = "";
                        }
                        else
                        {
                            if (percent > 100)
                            {
                                percent = 100;
                            }
                            flexGrid[e.Row, e.Col] = percent.ToString() + "%";
                        }
                    }
                    else
                    {
                        MessageBox.Show(discountText + " は不正な入力です", "エラー", (MessageBoxButtons.OK), (MessageBoxIcon.Exclamation));
                        flexGrid[e.Row, e.Col] = this._beforeEditValue;
                        isValid = false;
                    }
                }
                else if (Information.IsNumeric(discountText))
                {
                    // Amount form: the absolute value is capped at the absolute quantity of the
                    // row, e.g. discount 8 with quantity -5 is stored as '5'.
                    int discount = Math.Abs(Conversions.ToInteger(discountText));
                    int quantity = 0;
                    quantity = Math.Abs(Conversions.ToInteger(flexGrid[e.Row, flexGrid.Cols.IndexOf("visit_flg")]));
                    if (discount > quantity)
                    {
                        discount = quantity;
                    }
                    flexGrid[e.Row, e.Col] = discount.ToString("");
                }
                else
                {
                    MessageBox.Show(discountText + " は不正な入力です", "エラー", (MessageBoxButtons.OK), (MessageBoxIcon.Exclamation));
                    flexGrid[e.Row, e.Col] = this._beforeEditValue;
                    isValid = false;
                }
            }
            else if (col == flexGrid.Cols.IndexOf("details_rank"))
            {
                string rankText = Conversions.ToString(flexGrid[e.Row, e.Col]);
                // Conversions.ToString of an empty cell can give null, so it is turned into an
                // empty string, which then fails the numeric test and is rejected.
                if (rankText == null)
                {
                    rankText = "";
                }
                if (!Information.IsNumeric(rankText))
                {
                    MessageBox.Show(rankText + " は不正な入力です", "エラー", (MessageBoxButtons.OK), (MessageBoxIcon.Exclamation));
                    flexGrid[e.Row, e.Col] = this._beforeEditValue;
                    isValid = false;
                }
            }
            return isValid;
        }
        /// <summary>
        /// Asks for confirmation when a quantity edit leaves the row with a negative quantity while
        /// a discount is set or details_rank is negative; answering No writes _beforeEditValue back
        /// into the edited cell. A non-numeric quantity or rank counts as 0 and never triggers a
        /// question.
        /// </summary>
        private void ConfirmQuantityChange(object sender, RowColEventArgs e)
        {
            C1FlexGrid flexGrid = (C1FlexGrid)sender;
            int quantity = 0;
            if (Information.IsNumeric(RuntimeHelpers.GetObjectValue(flexGrid[e.Row, flexGrid.Cols.IndexOf("visit_flg")])))
            {
                quantity = Conversions.ToInteger(flexGrid[e.Row, flexGrid.Cols.IndexOf("visit_flg")]);
            }
            string discountText = Conversions.ToString(flexGrid[e.Row, flexGrid.Cols.IndexOf("discount")]);
            int rank = 0;
            if (Information.IsNumeric(RuntimeHelpers.GetObjectValue(flexGrid[e.Row, flexGrid.Cols.IndexOf("details_rank")])))
            {
                rank = Conversions.ToInteger(flexGrid[e.Row, flexGrid.Cols.IndexOf("details_rank")]);
            }
            // A zero or positive quantity returns without any question.
            if (quantity < 0)
            {
                bool discountChanges = false;
                // A discount counts as set unless it is empty or exactly '0'; so '0%' counts as
                // set.
                if (Operators.CompareString(discountText, "", false) != 0 & Operators.CompareString(discountText, 0.ToString(""), false) != 0)
                {
                    discountChanges = true;
                }
                bool rankChanges = rank < 0;
                // When both apply, one combined question names both values; otherwise the question
                // names only the one that applies.
                if (discountChanges & rankChanges)
                {
                    if ((MessageBox.Show(string.Concat(new string[] { "この詳細の数量を ", quantity.ToString(""), " にすると、\r\n値引業務の数量が ", discountText, " び、引率順序が ", Conversions.ToString(rank), " に変わります。\r\nよろしいですか？" }), "質問", (MessageBoxButtons.YesNo), (MessageBoxIcon.Asterisk))) != DialogResult.Yes)
                    {
                        flexGrid[e.Row, e.Col] = this._beforeEditValue;
                    }
                }
                else if (discountChanges)
                {
                    if ((MessageBox.Show(string.Concat(new string[] { "この詳細の数量を ", quantity.ToString(""), " にすると、値引業務の数量が ", discountText, " 変わります。\r\nよろしいですか？" }), "質問", (MessageBoxButtons.YesNo), (MessageBoxIcon.Asterisk))) != DialogResult.Yes)
                    {
                        flexGrid[e.Row, e.Col] = this._beforeEditValue;
                    }
                }
                else if (rankChanges)
                {
                    if ((MessageBox.Show(string.Concat(new string[] { "この詳細の数量を ", quantity.ToString(""), " にすると、引率順序が ", Conversions.ToString(rank), " に変わります。\r\nよろしいですか？" }), "質問", (MessageBoxButtons.YesNo), (MessageBoxIcon.Asterisk))) != DialogResult.Yes)
                    {
                        flexGrid[e.Row, e.Col] = this._beforeEditValue;
                    }
                }
            }
        }
        /// <summary>
        /// Returns spec_rank of a spec whose delete_flg is 0; -1 returns an empty string without a
        /// query. DBNull and any database error leave the result empty.
        /// </summary>
        private string GetSpecRank(int specId)
        {
            string specRank;
            if (specId == -1)
            {
                specRank = "";
            }
            else
            {
                string rankText = "";
                try
                {
                    using (var cn = new SqlConnection(global::w.ac.ConnectionString1))
                    {
                        cn.Open();
                        SqlCommand sqlCommand = new SqlCommand("select spec_rank from " + global::w.ac.TBL_SPEC + " where spec_id = " + Conversions.ToString(specId) + " and delete_flg = 0", cn);
                        object value = RuntimeHelpers.GetObjectValue(sqlCommand.ExecuteScalar());
                        // ExecuteScalar gives DBNull.Value for a NULL column; only a non-DBNull
                        // value is converted.
                        if (value != (object)DBNull.Value)
                        {
                            rankText = Conversions.ToString(value);
                        }
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    ProjectData.ClearProjectError();
                }
                specRank = rankText;
            }
            return specRank;
        }
        /// <summary>
        /// Builds the price-list tooltip: it appears after 500 ms, stays up to 7000 ms and uses an
        /// 8-point font, with Popup routed to ContentsTooltip_Popup. It is not shown until
        /// something sets content for it.
        /// </summary>
        private void CreateContentsTooltip()
        {
            var superTooltip = new C1SuperTooltip();
            superTooltip.AutomaticDelay = (500);
            superTooltip.AutoPopDelay = (7000);
            superTooltip.Font = (new Font("Meiryo UI", 8f, FontStyle.Regular));
            superTooltip.Popup += this.ContentsTooltip_Popup;
            this._contentsTooltip = superTooltip;
        }
        private void c1fg_contents_MouseLeaveCell(object sender, RowColEventArgs e)
        {
            this._contentsTooltip.Hide();
        }
        /// <summary>
        /// Same timings and font for the detail-grid tooltip, with Popup routed to
        /// DetailTooltip_Popup; c1fg_spec_detail_MouseEnterCell supplies its HTML.
        /// </summary>
        private void CreateDetailTooltip()
        {
            var superTooltip = new C1SuperTooltip();
            superTooltip.AutomaticDelay = (500);
            superTooltip.AutoPopDelay = (7000);
            superTooltip.Font = (new Font("Meiryo UI", 8f, FontStyle.Regular));
            superTooltip.Popup += this.DetailTooltip_Popup;
            this._detailTooltip = superTooltip;
        }
        /// <summary>
        /// Shows a remarks tooltip when the mouse enters a details_memo data cell. If the first
        /// price row with the cell's ryokin_code has non-empty remarks1, a 300-by-90 HTML table
        /// with a heading naming the code and the remarks below a rule is attached to the grid. Any
        /// other case hides the tooltip.
        /// </summary>
        private void c1fg_spec_detail_MouseEnterCell(object sender, RowColEventArgs e)
        {
            if (this._showDetailTooltip)
            {
                C1FlexGrid flexGrid = (C1FlexGrid)sender;
                int mouseRow = flexGrid.MouseRow;
                int mouseCol = flexGrid.MouseCol;
                if (mouseRow >= flexGrid.Rows.Fixed && mouseCol == flexGrid.Cols.IndexOf("details_memo"))
                {
                    var ryokinCode = Conversions.ToString(flexGrid[mouseRow, flexGrid.Cols.IndexOf("ryokin_code")]);
                    // The code is inserted unquoted, so it is compared as a number against
                    // ryokin_code.
                    DataRow[] rows = this._ryokinTable.Select("ryokin_code = " + ryokinCode);
                    if (rows.Length > 0)
                    {
                        string remarks = Conversions.ToString(rows[0]["remarks1"]);
                        if (Operators.CompareString(remarks, "", false) != 0)
                        {
                            string html = "";
                            html = "<table width=\"300\" height=\"90\" cellpadding=\"0\" cellspacing=\"0\" align=\"left\"><tbody><tr><td valign=\"middle\">";
                            html = string.Concat(new string[] { html, "<font color=\"purple\">(", ryokinCode, ")の詳細コメント</font><hr style=\"height: 1px\" /><font color=\"#000000\">", remarks, "</font>" });
                            html += "</td></tr></tbody></table>";
                            this._detailTooltip.SetToolTip(flexGrid, html);
                            return;
                        }
                        this._detailTooltip.Hide();
                        return;
                    }
                    else
                    {
                        this._detailTooltip.Hide();
                    }
                }
                else
                {
                    this._detailTooltip.Hide();
                }
                return;
            }
            this._detailTooltip.Hide();
        }
        private void c1fg_spec_detail_MouseLeaveCell(object sender, RowColEventArgs e)
        {
            this._detailTooltip.Hide();
        }
        private void btn_sort_spec_detail_Click(object sender, EventArgs e)
        {
            this.SortDetailsByGroup();
        }
        /// <summary>
        /// Cancels the grid's own sort on every header click and runs SortDetailsByGroup instead,
        /// so the order always follows the group sort whichever column was clicked.
        /// </summary>
        private void c1fg_spec_detail_BeforeSort(object sender, SortColEventArgs e)
        {
            e.Cancel = true;
            this.SortDetailsByGroup();
        }
        /// <summary>
        /// Lets the owner ask whether editing can start. It runs the full TryLockSpec, so true also
        /// means the lock was taken, and false means a message has already been shown.
        /// </summary>
        internal bool CanEditSpec()
        {
            bool canEdit = false;
            canEdit = this.TryLockSpec();
            return canEdit;
        }
        /// <summary>
        /// Runs four checks in order and stops at the first failure: the cached lock state in
        /// _specRow, whether the spec row still exists, edit permission, and finally
        /// EtcFunction.LockSpec. Each failure shows its own message and returns false; true comes
        /// only when all four pass.
        /// </summary>
        private bool TryLockSpec()
        {
            string message;
            bool result;
            if (!this.IsLockStateEditable())
            {
                // The message says another user has the same spec open.
                message = "他のユーザーが同じスペック情報を開いています。";
                MessageBox.Show(message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                result = false;
            }
            else
            {
                RefreshSpecEventHandler refreshSpecEventHandler;
                // A missing spec or a failed permission check also raises RefreshSpecEv after the
                // message, so the owner can reload; a lock-state or lock failure does not.
                if (!this.SpecExists(this._specId))
                {
                    MessageBox.Show("スペック情報が存在しません", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    refreshSpecEventHandler = RefreshSpecEv;
                    if (refreshSpecEventHandler != null)
                    {
                        refreshSpecEventHandler();
                    }
                    result = false;
                }
                else if (!this.HasEditPermission(this._specId))
                {
                    MessageBox.Show("このスペックを編集する権限はありません", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    refreshSpecEventHandler = RefreshSpecEv;
                    if (refreshSpecEventHandler != null)
                    {
                        refreshSpecEventHandler();
                    }
                    result = false;
                }
                else if (!global::w.EtcFunction.LockSpec(this._specId))
                {
                    // LockSpec is reached only after the three earlier checks pass. When it
                    // refuses, ShowSpecLockMessage names the PC that holds the lock if one is
                    // recorded.
                    this.ShowSpecLockMessage(this._specId);
                    result = false;
                }
                else
                {
                    result = true;
                }
            }
            return result;
        }
        /// <summary>
        /// Counts TBL_SPEC rows with the id regardless of delete_flg and treats -1 as existing
        /// without a query. A database error shows its message and returns false, which TryLockSpec
        /// then reports as a missing spec.
        /// </summary>
        private bool SpecExists(int specId)
        {
            bool exists = false;
            bool result;
            if (specId == -1)
            {
                result = true;
            }
            else
            {
                try
                {
                    using (var cn = new SqlConnection(global::w.ac.ConnectionString1))
                    {
                        cn.Open();
                        SqlCommand cmd = cn.CreateCommand();
                        {
                            cmd.CommandText = "select count(*) from " + global::w.ac.TBL_SPEC + " where spec_id = " + Conversions.ToString(specId) + "";
                            exists = (Conversions.ToInteger(cmd.ExecuteScalar()) > 0);
                        }
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    exists = false;
                    MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    ProjectData.ClearProjectError();
                }
                result = exists;
            }
            return result;
        }
        /// <summary>
        /// Decides from the cached _specRow only, with no new query; with no row it returns true.
        /// When ClinicSettings.xko() returns true and lock_flg is set, editing is allowed only if
        /// the value of ClinicSettings.i() equals last_pc_name exactly, case included. An unset
        /// lock_flg, or xko() returning false, allows editing.
        /// </summary>
        private bool IsLockStateEditable()
        {
            bool editable = false;
            bool result;
            if (this._specRow == null)
            {
                result = true;
            }
            else
            {
                if (global::w.ClinicSettings.xko())
                {
                    bool locked = Conversions.ToBoolean(this._specRow["lock_flg"]);
                    if (locked)
                    {
                        string lastPcName = Conversions.ToString(this._specRow["last_pc_name"]);
                        if (Operators.CompareString(global::w.ClinicSettings.i(), lastPcName, false) == 0)
                        {
                            editable = true;
                        }
                        else
                        {
                            editable = false;
                        }
                    }
                    else
                    {
                        editable = true;
                    }
                }
                else
                {
                    editable = true;
                }
                result = editable;
            }
            return result;
        }
        /// <summary>
        /// -1 is always permitted. Otherwise clinic_code from _specRow and the spec id are passed
        /// to EtcFunction.a, whose result decides. A null _specRow makes the read throw, and the
        /// catch returns false.
        /// </summary>
        private bool HasEditPermission(int specId)
        {
            bool permitted = false;
            if (specId != -1)
            {
                try
                {
                    string clinicCode = Conversions.ToString(this._specRow["clinic_code"]);
                    if (!global::w.EtcFunction.a(clinicCode, specId))
                    {
                        permitted = false;
                    }
                    else
                    {
                        permitted = true;
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    permitted = false;
                    ProjectData.ClearProjectError();
                }
            }
            else
            {
                permitted = true;
            }
            return permitted;
        }
        /// <summary>
        /// Builds the lock warning from the active TBL_SPEC_LOCK row of the spec. A found pc_name
        /// goes into the heading in parentheses; otherwise, or when the lookup fails, a generic
        /// heading is used. Two lines follow: the spec cannot be edited now, and the user should
        /// try again shortly.
        /// </summary>
        private void ShowSpecLockMessage(int specId)
        {
            string pcName = "";
            try
            {
                using (var cn = new SqlConnection(global::w.ac.ConnectionString1))
                {
                    cn.Open();
                    var cmd = cn.CreateCommand();
                    {
                        cmd.CommandText = "select * from " + global::w.ac.TBL_SPEC_LOCK + " where spec_id = " + Conversions.ToString(specId) + " and delete_flg = 0";
                        using (DataTable dataTable = new DataTable())
                        {
                            dataTable.Load(cmd.ExecuteReader());
                            if (dataTable.Rows.Count > 0)
                            {
                                pcName = Conversions.ToString(dataTable.Rows[0]["pc_name"]);
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                pcName = "";
                ProjectData.ClearProjectError();
            }
            string message = "";
            if (Operators.CompareString(pcName, "", false) != 0)
            {
                message = "スペック編集ロック(" + pcName + "）";
            }
            else
            {
                message = "スペックの編集ロック";
            }
            message = string.Concat(new string[] { message, "\r\n", "■現在このスペックは編集ができません。", "\r\n", "■少し待ってからもう一度お試しください。" });
            MessageBox.Show(message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
        }
        /// <summary>
        /// Stores the text a diagnosis box had on entry, read from sender so both _pf diagnosis
        /// boxes can share this handler.
        /// </summary>
        private void tbx_diagnosis_pf_Enter(object sender, EventArgs e)
        {
            this._beforeDiagnosisText = ((TextBox)sender).Text;
        }
        /// <summary>
        /// Stores the text an onset-date box had on entry; reading sender lets both onset boxes
        /// share this handler.
        /// </summary>
        private void tbx_onsetdate_pf_Enter(object sender, EventArgs e)
        {
            this._beforeOnsetDateText = ((TextBox)sender).Text;
        }
    }
}
