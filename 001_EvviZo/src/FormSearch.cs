/*
 * Searches customer and pet records, shows the hits in a C1FlexGrid and hands the selected record
 * to the MDI parent form by setting its mode. Search text from the text boxes passes through
 * GetSearchWord_like, GetSearchWord_equal or GetCaptionedCondition, which escape quotes and turn
 * leading and trailing markers into SQL fragments. Most of those fragments end with
 * strCheckingCanceledPetsConsult, which SetCondSpecifiedMaker builds from a condition table, so
 * that method has to run first or the suffix stays empty. Date boxes save their text on Enter, and
 * on Leave Fix_botanKyogyo rewrites it into a normal form or restores the saved text. Buttons
 * placed inside grid cells are tracked in arrHostedBtnCtrlsOnFlexGrid and moved on every grid
 * paint, and the enterKeyAccept flag links the grid's PreviewKeyDown to the form's Return-key
 * handling.
 */
using C1.Win.C1Command;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;
using w;

namespace EvviZo
{
	public partial class FormSearch : Form
	{
		/// <summary>
		/// Ties one Button to a grid cell. It keeps the Row and Column objects rather than their
		/// indexes, so after rows are sorted, inserted or removed, UpdateCtrlLocation reads the
		/// cell's current position from those objects.
		/// </summary>
		public class HostedButtonControl
		{
			/// <summary>
			/// The grid that owns the button as a child control and supplies the cell rectangles.
			/// </summary>
			internal C1.Win.C1FlexGrid.C1FlexGrid containerGrid;

			internal Button hostedButton;

			/// <summary>
			/// Held as an object so that its Index follows the row when the grid reorders; the
			/// index is -1 once the row has left the grid.
			/// </summary>
			internal C1.Win.C1FlexGrid.Row hostedRow;

			internal C1.Win.C1FlexGrid.Column hostedCol;

			/// <summary>
			/// The row and column are looked up before the try block, so an out-of-range iRow or
			/// iCol throws to the caller. Only a failure while adding the button to the grid's
			/// Controls is caught.
			/// </summary>
			internal HostedButtonControl(C1.Win.C1FlexGrid.C1FlexGrid newContainerGrid, Button newHostedBton, int iRow, int iCol)
			{
				containerGrid = newContainerGrid;
				hostedButton = newHostedBton;
				hostedRow = newContainerGrid.Rows[iRow];
				hostedCol = newContainerGrid.Cols[iCol];
				try
				{
					// As a child of the grid, the button scrolls and clips with the grid, and its
					// Bounds are in grid client coordinates, which is what GetCellRect returns.
					containerGrid.Controls.Add(newHostedBton);
				}
				catch (Exception ex)
				{
					// The exception is recorded and cleared at once, so a failed Add is ignored
					// and the object still exists without the button on the grid.
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
			}

			/// <summary>
			/// Takes the button off the grid and disposes it. After this call hostedButton is null,
			/// so UpdateCtrlLocation must not be called on the instance again; it has to leave the
			/// list that FlexGridResult_Paint walks.
			/// </summary>
			internal void RemoveHostedButton()
			{
				containerGrid.Controls.Remove(hostedButton);
				hostedButton.Dispose();
				hostedButton = null;
			}

			/// <summary>
			/// Returns false only when the row or the column is no longer in the grid. In every
			/// other case it returns true, whether the button ends up shown or hidden.
			/// </summary>
			internal bool UpdateCtrlLocation()
			{
				int iRow = hostedRow.Index;
				int iCol = hostedCol.Index;
				bool result;
				// A negative index means the Row or Column object was removed. The button is then
				// left as it is, neither moved nor hidden.
				if (iRow < 0 || iCol < 0)
				{
					result = false;
				}
				else
				{
					// The last argument is false, so the grid does not scroll to bring the cell
					// into view while painting.
					Rectangle cellRect = containerGrid.GetCellRect(iRow, iCol, false);
					// A hidden column or row gives zero width or height, and a cell scrolled out
					// of view does not intersect ClientRectangle. For example, a cell at Y = -40
					// with height 20 lies above the client area, so the button is hidden instead
					// of being drawn over the header.
					if (cellRect.Width > 0 && cellRect.Height > 0 && cellRect.IntersectsWith(containerGrid.ClientRectangle))
					{
						hostedButton.Bounds = cellRect;
						hostedButton.Visible = true;
						result = true;
					}
					else
					{
						hostedButton.Visible = false;
						result = true;
					}
				}
				return result;
			}
		}

		/// <summary>
		/// Signature of the FormHiding event declared further down.
		/// </summary>
		public delegate void FormHidingEventHandler(object sender, EventArgs e);

		/// <summary>
		/// Numbering starts at 1, so 0 is not a member. These integers are stored in panel Tag
		/// values (compared in IsCheckedPanel) and written to the registry by SaveCondition, so
		/// renumbering members would change the meaning of saved conditions.
		/// </summary>
		public enum SpecifiedItemIdx
		{
			CustNo = 1,
			CustName,
			Addr,
			Tel,
			CustMemo,
			KarteNo,
			PetName,
			Kind,
			Breed,
			Sex,
			InsNo,
			KyokenPermitNo,
			MicroChip,
			PetMemo,
			InsCorp,
			InsPlan,
			Taboo,
			KyokenInjectNo,
			ConsultComment
		}

		/// <summary>
		/// Disposed by the Dispose override when the form is disposed.
		/// </summary>
		private IContainer components;

		/// <summary>
		/// Like the fields below, this is written through a property (here ButtonReturn_Left) whose
		/// setter moves the event handlers from the old control to the new one. Assigning the field
		/// directly would leave the handlers unattached.
		/// </summary>
		[AccessedThroughProperty("btn_home")]
		private Button _btn_home;

		[AccessedThroughProperty("btn_search_simple")]
		private Button _btn_search_simple;

		[AccessedThroughProperty("tbx_searchword_simple")]
		private TextBox _tbx_searchword_simple;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("cbx_sex")]
		private CheckBox _cbx_sex;

		[AccessedThroughProperty("cbx_hedge_no")]
		private CheckBox _cbx_hedge_no;

		[AccessedThroughProperty("cbx_custmemo")]
		private CheckBox _cbx_custmemo;

		[AccessedThroughProperty("cbx_petmemo")]
		private CheckBox _cbx_petmemo;

		[AccessedThroughProperty("cbx_breed")]
		private CheckBox _cbx_breed;

		[AccessedThroughProperty("cbx_tel")]
		private CheckBox _cbx_tel;

		[AccessedThroughProperty("cbx_microchipid")]
		private CheckBox _cbx_microchipid;

		[AccessedThroughProperty("cbx_kind")]
		private CheckBox _cbx_kind;

		[AccessedThroughProperty("cbx_address")]
		private CheckBox _cbx_address;

		[AccessedThroughProperty("cbx_rabies_no")]
		private CheckBox _cbx_rabies_no;

		[AccessedThroughProperty("cbx_petname")]
		private CheckBox _cbx_petname;

		[AccessedThroughProperty("cbx_custname")]
		private CheckBox _cbx_custname;

		[AccessedThroughProperty("cbx_karte_no")]
		private CheckBox _cbx_karte_no;

		[AccessedThroughProperty("cbx_customer_no")]
		private CheckBox _cbx_customer_no;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("btn_enable_checkboxes")]
		private Button _btn_enable_checkboxes;

		[AccessedThroughProperty("pnl_checkboxes")]
		private Panel _pnl_checkboxes;

		[AccessedThroughProperty("btn_reserve_lefttab")]
		private Button _btn_reserve_lefttab;

		[AccessedThroughProperty("btn_reception_lefttab")]
		private Button _btn_reception_lefttab;

		[AccessedThroughProperty("btn_custinfo_lefttab")]
		private Button _btn_custinfo_lefttab;

		[AccessedThroughProperty("btn_search_lefttab")]
		private Button _btn_search_lefttab;

		[AccessedThroughProperty("tbx_specified_word_1")]
		private TextBox _tbx_specified_word_1;

		[AccessedThroughProperty("lbl_specified_cap_1")]
		private Label _lbl_specified_cap_1;

		[AccessedThroughProperty("btn_clear_specified")]
		private Button _btn_clear_specified;

		[AccessedThroughProperty("btn_search_specified")]
		private Button _btn_search_specified;

		[AccessedThroughProperty("lbl_info")]
		private Label _lbl_info;

		[AccessedThroughProperty("tbx_searchword_sp")]
		private TextBox _tbx_searchword_sp;

		[AccessedThroughProperty("Label12")]
		private Label _Label12;

		[AccessedThroughProperty("btn_search2")]
		private Button _btn_search2;

		[AccessedThroughProperty("Label13")]
		private Label _Label13;

		[AccessedThroughProperty("tbx_user2date")]
		private TextBox _tbx_user2date;

		[AccessedThroughProperty("tbx_user2")]
		private TextBox _tbx_user2;

		[AccessedThroughProperty("tbx_user1date")]
		private TextBox _tbx_user1date;

		[AccessedThroughProperty("tbx_user1")]
		private TextBox _tbx_user1;

		[AccessedThroughProperty("tbx_cust_lastvisit")]
		private TextBox _tbx_cust_lastvisit;

		[AccessedThroughProperty("tbx_pet_firstvisit")]
		private TextBox _tbx_pet_firstvisit;

		[AccessedThroughProperty("tbx_custtype")]
		private TextBox _tbx_custtype;

		[AccessedThroughProperty("lbl_user2date")]
		private Label _lbl_user2date;

		[AccessedThroughProperty("lbl_user2")]
		private Label _lbl_user2;

		[AccessedThroughProperty("lbl_user1date")]
		private Label _lbl_user1date;

		[AccessedThroughProperty("lbl_user1")]
		private Label _lbl_user1;

		[AccessedThroughProperty("Label15")]
		private Label _Label15;

		[AccessedThroughProperty("Label16")]
		private Label _Label16;

		[AccessedThroughProperty("Label14")]
		private Label _Label14;

		[AccessedThroughProperty("btn_clear_sp")]
		private Button _btn_clear_sp;

		[AccessedThroughProperty("btn_search_sp")]
		private Button _btn_search_sp;

		/// <summary>
		/// Set through the Tab property, whose setter attaches Tab_SelectedIndexChanged and
		/// ChangingTab.
		/// </summary>
		[AccessedThroughProperty("C1DockingTab1")]
		private C1DockingTab _C1DockingTab1;

		[AccessedThroughProperty("C1DockingTabPage1")]
		private C1DockingTabPage _C1DockingTabPage1;

		[AccessedThroughProperty("C1DockingTabPage2")]
		private C1DockingTabPage _C1DockingTabPage2;

		[AccessedThroughProperty("C1DockingTabPage3")]
		private C1DockingTabPage _C1DockingTabPage3;

		[AccessedThroughProperty("C1SuperTooltip1")]
		private C1.Win.C1SuperTooltip.C1SuperTooltip _C1SuperTooltip1;

		[AccessedThroughProperty("gbx_db_regist")]
		private GroupBox _gbx_db_regist;

		[AccessedThroughProperty("btn_db_regist")]
		private Button _btn_db_regist;

		[AccessedThroughProperty("gbx_fileoutput")]
		private GroupBox _gbx_fileoutput;

		[AccessedThroughProperty("rbtn_fileoutput_csv")]
		private RadioButton _rbtn_fileoutput_csv;

		[AccessedThroughProperty("btn_fileoutput")]
		private Button _btn_fileoutput;

		[AccessedThroughProperty("rbtn_fileoutput_xls")]
		private RadioButton _rbtn_fileoutput_xls;

		[AccessedThroughProperty("lbl_printsetting_warn")]
		private Label _lbl_printsetting_warn;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("lbl_fileoutput_xls_warning")]
		private Label _lbl_fileoutput_xls_warning;

		[AccessedThroughProperty("btn_back")]
		private Button _btn_back;

		[AccessedThroughProperty("lbl_title")]
		private Label _lbl_title;

		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;

		/// <summary>
		/// The results grid. Its property setter attaches six handlers, including Paint
		/// (repositions hosted buttons), OwnerDrawCell (row styles) and PreviewKeyDown (Return-key
		/// flag).
		/// </summary>
		[AccessedThroughProperty("c1fg_result")]
		private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_result;

		[AccessedThroughProperty("lbl_searchcount")]
		private Label _lbl_searchcount;

		[AccessedThroughProperty("Panel3")]
		private Panel _Panel3;

		[AccessedThroughProperty("pnl_specified_1")]
		private Panel _pnl_specified_1;

		[AccessedThroughProperty("btn_specified_del_1")]
		private Button _btn_specified_del_1;

		[AccessedThroughProperty("pnl_specified_add")]
		private Panel _pnl_specified_add;

		[AccessedThroughProperty("lbl_specified_open")]
		private Label _lbl_specified_open;

		[AccessedThroughProperty("lbl_specified_open_cap")]
		private Label _lbl_specified_open_cap;

		[AccessedThroughProperty("btn_specified_freq2")]
		private Button _btn_specified_freq2;

		[AccessedThroughProperty("btn_specified_freq1")]
		private Button _btn_specified_freq1;

		[AccessedThroughProperty("FlowLayoutPanel1")]
		private FlowLayoutPanel _FlowLayoutPanel1;

		[AccessedThroughProperty("pnl_specified_2")]
		private Panel _pnl_specified_2;

		[AccessedThroughProperty("btn_specified_del_2")]
		private Button _btn_specified_del_2;

		[AccessedThroughProperty("tbx_specified_word_2")]
		private TextBox _tbx_specified_word_2;

		[AccessedThroughProperty("lbl_specified_cap_2")]
		private Label _lbl_specified_cap_2;

		[AccessedThroughProperty("pnl_specified_3")]
		private Panel _pnl_specified_3;

		[AccessedThroughProperty("btn_specified_del_3")]
		private Button _btn_specified_del_3;

		[AccessedThroughProperty("tbx_specified_word_3")]
		private TextBox _tbx_specified_word_3;

		[AccessedThroughProperty("lbl_specified_cap_3")]
		private Label _lbl_specified_cap_3;

		[AccessedThroughProperty("pnl_specified_4")]
		private Panel _pnl_specified_4;

		[AccessedThroughProperty("btn_specified_del_4")]
		private Button _btn_specified_del_4;

		[AccessedThroughProperty("tbx_specified_word_4")]
		private TextBox _tbx_specified_word_4;

		[AccessedThroughProperty("lbl_specified_cap_4")]
		private Label _lbl_specified_cap_4;

		[AccessedThroughProperty("btn_specified_regist_cond")]
		private Button _btn_specified_regist_cond;

		[AccessedThroughProperty("lbl_msg_cond_change")]
		private Label _lbl_msg_cond_change;

		[AccessedThroughProperty("GroupBox1")]
		private GroupBox _GroupBox1;

		[AccessedThroughProperty("btn_dummy")]
		private Button _btn_dummy;

		[AccessedThroughProperty("cbx_tel_ignore_hyphon")]
		private CheckBox _cbx_tel_ignore_hyphon;

		[AccessedThroughProperty("lbl_tel_ignore_hyphon")]
		private Label _lbl_tel_ignore_hyphon;

		[AccessedThroughProperty("Label4")]
		private Label _Label4;

		[AccessedThroughProperty("Label3")]
		private Label _Label3;

		[AccessedThroughProperty("C1SizerLight1")]
		private C1.Win.C1Sizer.C1SizerLight _C1SizerLight1;

		/// <summary>
		/// Column indexes fixed by the static constructor: 2, 4, 5, 6, 10 and 19.
		/// </summary>
		private static readonly int COL_CONSULT_REM_START_ON;

		private static readonly int COL_CONSULT_REM_RAP_ON;

		private static readonly int COL_CONSULT_REM_STOP_ON;

		private static readonly int COL_INSPECTION_REM_START_ON;

		private static readonly int COL_SCAN_REM_RAP_ON;

		private static readonly int COL_SCAN_REM_STOP_ON;

		/// <summary>
		/// Cleared, and recreated first if it is null, by ClearResult. Clear keeps the column
		/// schema.
		/// </summary>
		private DataTable dtReferenceResult;

		private DataTable dtReferenceResultTab2;

		private DataTable dtReferenceResultTab3;

		/// <summary>
		/// Cleared alongside the main result table in ClearResult.
		/// </summary>
		private DataTable dtHypnoNoApps;

		/// <summary>
		/// Public so that other forms can read the selection. Starts as an empty string, not null.
		/// </summary>
		public string cust_no_selected;

		public string karte_no_selected;

		private string colorNameGridDefault;

		/// <summary>
		/// Text a date box held when it gained focus. ShowDateFormatWarning puts it back after
		/// rejected input.
		/// </summary>
		private string conditionTbxStyleOpen;

		/// <summary>
		/// Passed as the first argument to DialogDmRegist by ButtonDbRegist_Click.
		/// </summary>
		private string strSearchResultDatafilePath;

		/// <summary>
		/// Condition suffix built by SetCondSpecifiedMaker and appended to most fragments from
		/// GetCaptionedCondition, including each of the 16 telephone column tests.
		/// </summary>
		private string strCheckingCanceledPetsConsult;

		/// <summary>
		/// Starts at 19 in the constructor.
		/// </summary>
		private int endColOfFixedColumns;

		/// <summary>
		/// Set back to false by ClearResult.
		/// </summary>
		private bool bListedResultOnce;

		/// <summary>
		/// Every entry is repositioned on each grid paint, so entries whose button has been removed
		/// must be taken out of this list as well.
		/// </summary>
		private List<HostedButtonControl> arrHostedBtnCtrlsOnFlexGrid;

		private bool bEnableCheckboxes;

		private List<SpecifiedItemIdx> arrSpecifiedItemIndexList;

		/// <summary>
		/// Readonly reference filled by the constructor with four items: CustNo, CustName, KarteNo
		/// and PetName.
		/// </summary>
		private readonly List<SpecifiedItemIdx> listToRestorSpecifieds;

		private C1.Win.C1FlexGrid.CellRange currSelectedRangeOnFlexGrid;

		private ArrayList arrListForm;

		/// <summary>
		/// Set by OnPreKeyDown when the grid previews Return, and consumed by FormSearch_KeyDown so
		/// that this one key press does not also move focus.
		/// </summary>
		private bool enterKeyAccept;

		/// <summary>
		/// Backing delegate for the FormHiding event. The add and remove accessors combine and
		/// remove handlers on it.
		/// </summary>
		private FormHidingEventHandler FormHidingEvent;

		/// <summary>
		/// Style names looked up in the grid's Styles collection by FlexGridResult_OwnerDrawCell.
		/// They are read once in the static constructor.
		/// </summary>
		private static readonly string gridStyleDefault;

		private static readonly string gridStylePetAlternated;

		private static readonly string gridStyleActive;

		private bool bEnabling;

		/// <summary>
		/// ANSI Win32 call that reads a value from an INI-style file. The VBByRefStr strings are
		/// marshalled by reference, and the result is written into lpReturnedString, whose capacity
		/// must be passed as nSize. The return value is the number of characters copied.
		/// </summary>
		[DllImport("kernel32", EntryPoint = "GetPrivateProfileStringA", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
		public static extern uint GetPrivateProfileString([MarshalAs(UnmanagedType.VBByRefStr)] ref string lpApplicationName, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpKeyName, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpDefault, StringBuilder lpReturnedString, uint nSize, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpFileName);

		/// <summary>
		/// Runs once before the type is first used. If any of the style-name lookups throws, the
		/// type cannot initialize and every use of FormSearch fails with a
		/// TypeInitializationException.
		/// </summary>
		static FormSearch()
		{
			COL_CONSULT_REM_START_ON = 2;
			COL_CONSULT_REM_RAP_ON = 4;
			COL_CONSULT_REM_STOP_ON = 5;
			COL_INSPECTION_REM_START_ON = 6;
			COL_SCAN_REM_RAP_ON = 10;
			COL_SCAN_REM_STOP_ON = 19;
			gridStyleDefault = (string)global::g.kk.afqg();
			gridStylePetAlternated = (string)global::g.kk.afqh();
			gridStyleActive = (string)global::g.kk.afqi();
		}

		/// <summary>
		/// The Activated, Load and Shown handlers are attached first. Then every table, list and
		/// string is created before InitializeComponent, so handlers that run while the designer
		/// code assigns controls find these members non-null.
		/// </summary>
		public FormSearch()
		{
			Activated += FormSearch_Activated;
			Load += FormMdiChildForSearch_Load;
			Shown += FormMdiChildForSearch_Shown;
			dtReferenceResult = new DataTable();
			dtReferenceResultTab2 = new DataTable();
			dtReferenceResultTab3 = new DataTable();
			dtHypnoNoApps = new DataTable();
			cust_no_selected = "";
			karte_no_selected = "";
			colorNameGridDefault = "";
			conditionTbxStyleOpen = "";
			strSearchResultDatafilePath = "";
			strCheckingCanceledPetsConsult = "";
			endColOfFixedColumns = 19;
			bListedResultOnce = false;
			arrHostedBtnCtrlsOnFlexGrid = new List<HostedButtonControl>();
			bEnableCheckboxes = false;
			arrSpecifiedItemIndexList = new List<SpecifiedItemIdx>();
			// Default set of specified-search items: customer number, customer name, karte number
			// and pet name.
			listToRestorSpecifieds = new List<SpecifiedItemIdx>
			{
				SpecifiedItemIdx.CustNo,
				SpecifiedItemIdx.CustName,
				SpecifiedItemIdx.KarteNo,
				SpecifiedItemIdx.PetName
			};
			arrListForm = new ArrayList();
			enterKeyAccept = false;
			bEnabling = false;
			// Assigns every control through its property, which is the step that attaches the
			// control event handlers.
			InitializeComponent();
		}

		/// <summary>
		/// Reads one delimited value from the condition table (first row, one column) and turns it
		/// into the strCheckingCanceledPetsConsult suffix. If the query returns no rows, Rows[0]
		/// throws; the finally block still disposes the adapter, and the exception propagates.
		/// </summary>
		private void SetCondSpecifiedMaker()
		{
			string strCSVSpecifiedItemIdxAndCaptions = "";
			SqlDataAdapter sqlDsAdp = new SqlDataAdapter((string)global::g.kk.zir() + ac.TBL_CONDITION + (string)global::g.kk.yqa(), ac.sqlConnection);
			try
			{
				DataTable dataTable = new DataTable();
				sqlDsAdp.Fill(dataTable);
				strCSVSpecifiedItemIdxAndCaptions = Conversions.ToString(dataTable.Rows[0][(string)global::g.kk.zis()]);
			}
			finally
			{
				if (sqlDsAdp != null)
				{
					((IDisposable)sqlDsAdp).Dispose();
				}
			}
			// Each piece of the delimited value is checked for one of four markers, giving four
			// independent on/off settings.
			string[] strArrSpecifiedItemIdxAndCaptions = Strings.Split(strCSVSpecifiedItemIdxAndCaptions, (string)global::g.kk.ypq());
			bool bFlag1 = false;
			bool bFlag2 = false;
			bool bFlag3 = false;
			bool bFlag4 = false;
			// The else-if chain tests a piece only against the first marker it contains. Because
			// each flag is reassigned rather than ORed, the last piece carrying a given marker
			// decides that flag: a piece with the first marker and the ziu text, followed by a
			// later piece with the first marker but without ziu, leaves bFlag1 false.
			foreach (string curr in strArrSpecifiedItemIdxAndCaptions)
			{
				if (curr.Contains((string)global::g.kk.zit()))
				{
					bFlag1 = curr.Contains((string)global::g.kk.ziu());
				}
				else if (curr.Contains((string)global::g.kk.ziv()))
				{
					bFlag2 = curr.Contains((string)global::g.kk.ziu());
				}
				else if (curr.Contains((string)global::g.kk.ziw()))
				{
					bFlag3 = curr.Contains((string)global::g.kk.ziu());
				}
				else if (curr.Contains((string)global::g.kk.zix()))
				{
					bFlag4 = curr.Contains((string)global::g.kk.ziu());
				}
			}
			// All four on gives one fixed fragment and all four off gives another. Only mixed
			// settings are assembled piece by piece below.
			if (bFlag1 & bFlag2 & bFlag3 & bFlag4)
			{
				strCheckingCanceledPetsConsult = (string)global::g.kk.ziy();
			}
			else if (!bFlag1 & !bFlag2 & !bFlag3 & !bFlag4)
			{
				strCheckingCanceledPetsConsult = (string)global::g.kk.ziz();
			}
			else
			{
				// Mixed case: flags 1 and 4 each choose between two fragments, while flags 3 and 2
				// add a fragment only when they are true. The order is always 1, 4, 3, 2.
				strCheckingCanceledPetsConsult = (string)global::g.kk.zja();
				strCheckingCanceledPetsConsult += !bFlag1 ? (string)global::g.kk.zjb() : (string)global::g.kk.zjc();
				strCheckingCanceledPetsConsult += !bFlag4 ? (string)global::g.kk.zjd() : (string)global::g.kk.zje();
				if (bFlag3)
				{
					strCheckingCanceledPetsConsult += (string)global::g.kk.zjf();
				}
				if (bFlag2)
				{
					strCheckingCanceledPetsConsult += (string)global::g.kk.zjg();
				}
			}
			// Appended in all three branches, so the suffix always ends with this closing
			// fragment.
			strCheckingCanceledPetsConsult += (string)global::g.kk.xtr();
		}

		private void ButtonReturn_Click(object sender, EventArgs e)
		{
			// The mode is set before ReturnToMain runs, so the parent form already holds the home
			// mode when control returns to it.
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
			ReturnToMain(RuntimeHelpers.GetObjectValue(sender), e);
		}

		/// <summary>
		/// Resets the result view. Both tables are emptied but keep their columns, the buttons
		/// hosted in the grid are removed, and the grid is refreshed so the old rows and buttons
		/// disappear at once.
		/// </summary>
		public void ClearResult()
		{
			if (this.dtReferenceResult == null)
			{
				this.dtReferenceResult = new DataTable();
			}
			this.dtReferenceResult.Clear();
			this.dtHypnoNoApps.Clear();
			this.RemoveButtonInstanceAll();
			this.bListedResultOnce = false;
			this.C1FlexGrid2.Refresh();
			this.LabelSearchCount.Text = "";
		}

		private void Tab_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// On every paint, each hosted button is moved to its cell's current rectangle or hidden
		/// when the cell is out of view. This keeps buttons aligned after scrolling and resizing
		/// without a separate scroll handler. The true/false result is ignored here.
		/// </summary>
		private void FlexGridResult_Paint(object sender, PaintEventArgs e)
		{
			List<HostedButtonControl>.Enumerator enumerator = this.arrHostedBtnCtrlsOnFlexGrid.GetEnumerator();
			while (enumerator.MoveNext())
			{
				HostedButtonControl curr = enumerator.Current;
				curr.UpdateCtrlLocation();
			}
		}

		/// <summary>
		/// Handles a click on a button hosted in the grid. The karte number is the button text up
		/// to the first space: text "1234 Pochi" gives "1234", and text with no space is used
		/// whole. Tag must convert to an integer, or Conversions.ToInteger throws before
		/// validation.
		/// </summary>
		private void GotoCustInfo_Click(object sender, EventArgs e)
		{
			Button btn = (Button)sender;
			int iRow = Conversions.ToInteger(btn.Tag);
			string strReserveId = btn.Text.Split(' ')[0];
			// An invalid number shows a warning and leaves the mode and the stored selection
			// unchanged.
			if (!global::w.EtcFunction.IsValidKarteNo(strReserveId))
			{
				MessageBox.Show((string)global::g.kk.agae() + strReserveId + (string)global::g.kk.agaf(), (string)global::g.kk.agag(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			// The number is stored on the parent form and on its customer-info child before the
			// mode switch, so that form has the selection when ReturnToMain hands control back.
			global::EvviZo.My.MyProject.Forms.MDIParentStart.m_karte_no = strReserveId;
			global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormCustInfo.m_karte_no_selected = strReserveId;
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_CUSTINFO;
			ReturnToMain(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBoxSearchWord_Simple_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Return runs the same handler as the simple search button. Marking the key handled
			// stops the text box from processing it further.
			if (e.KeyChar == '\r')
			{
				ButtonSearch_Simple_Click(RuntimeHelpers.GetObjectValue(sender), e);
				e.Handled = true;
			}
		}

		/// <summary>
		/// Lets other code run a simple search: it fills the box first because the search handler
		/// reads its search word from the form, and it passes this form as the sender.
		/// </summary>
		public void SearchKeyword(string searchword)
		{
			TextBoxSearchWord_Simple.Text = searchword;
			ButtonSearch_Simple_Click(this, new EventArgs());
		}

		/// <summary>
		/// Turns the simple search word into a partial-match SQL fragment. After the replacements,
		/// EscapeSqlLiteral runs last, so any quote a replacement introduces is doubled as well. A
		/// word made only of ysb markers returns "" so the caller can skip the condition.
		/// </summary>
		private string GetSearchWord_like()
		{
			string searchword = EscapeSqlLiteral(GetSearchWord().Replace((string)global::g.kk.ysc(), (string)global::g.kk.ysb()).Replace((string)global::g.kk.zjk(), (string)global::g.kk.afvv()).Replace((string)global::g.kk.yzd(), (string)global::g.kk.afvw())
				.Replace((string)global::g.kk.aazi(), (string)global::g.kk.afvx()));
			if (Operators.CompareString(searchword.Replace((string)global::g.kk.ysb(), ""), "", false) == 0)
			{
				return "";
			}
			string retPhrase = "";
			// There are four shapes, each with its own prefix and suffix. Marker at both ends: one
			// character is cut from each end. Marker only at the start: the first character is
			// cut. Marker only at the end: the last character is cut. No marker: the word is used
			// whole. A leading marker always selects the afxs prefix, and a trailing marker always
			// selects the afxo suffix.
			retPhrase = ((!searchword.StartsWith((string)global::g.kk.ysb()) || !searchword.EndsWith((string)global::g.kk.ysb())) ? ((!searchword.StartsWith((string)global::g.kk.ysb())) ? ((!searchword.EndsWith((string)global::g.kk.ysb())) ? ((string)global::g.kk.afxu() + searchword + (string)global::g.kk.aarc()) : ((string)global::g.kk.afxt() + searchword.Substring(0, searchword.Length - 1) + (string)global::g.kk.afxo())) : ((string)global::g.kk.afxs() + searchword.Substring(1) + (string)global::g.kk.afxp()))
				: ((string)global::g.kk.afxs() + searchword.Substring(1, searchword.Length - 2) + (string)global::g.kk.afxo()));
			return retPhrase;
		}

		/// <summary>
		/// Same steps as GetSearchWord_like, but the text comes from GetSearchNo. The four shapes
		/// share the like version's suffixes but use their own prefixes, afxn, afxq and afxr.
		/// </summary>
		private string GetSearchWord_equal()
		{
			string searchword = EscapeSqlLiteral(GetSearchNo().Replace((string)global::g.kk.ysc(), (string)global::g.kk.ysb()).Replace((string)global::g.kk.zjk(), (string)global::g.kk.afvv()).Replace((string)global::g.kk.yzd(), (string)global::g.kk.afvw())
				.Replace((string)global::g.kk.aazi(), (string)global::g.kk.afvx()));
			if (Operators.CompareString(searchword.Replace((string)global::g.kk.ysb(), ""), "", false) == 0)
			{
				return "";
			}
			string retPhrase = "";
			retPhrase = ((!searchword.StartsWith((string)global::g.kk.ysb()) || !searchword.EndsWith((string)global::g.kk.ysb())) ? ((!searchword.StartsWith((string)global::g.kk.ysb())) ? ((!searchword.EndsWith((string)global::g.kk.ysb())) ? ((string)global::g.kk.afxr() + searchword + (string)global::g.kk.aarc()) : ((string)global::g.kk.afxq() + searchword.Substring(0, searchword.Length - 1) + (string)global::g.kk.afxo())) : ((string)global::g.kk.afxn() + searchword.Substring(1) + (string)global::g.kk.afxp()))
				: ((string)global::g.kk.afxn() + searchword.Substring(1, searchword.Length - 2) + (string)global::g.kk.afxo()));
			return retPhrase;
		}

		/// <summary>
		/// Prepares text for a single-quoted SQL literal: null becomes "" and each ' is doubled, so
		/// O'Neil becomes O''Neil. No other character is changed.
		/// </summary>
		private static string EscapeSqlLiteral(string value)
		{
			return (value ?? "").Replace("'", "''");
		}

		/// <summary>
		/// True only for a visible panel whose Tag converts to this item's number; for example, a
		/// visible panel tagged 4 matches Tel. A Tag that cannot convert to an integer throws.
		/// </summary>
		private bool IsCheckedPanel(Panel pnl, SpecifiedItemIdx specifiedItemIdx)
		{
			bool result;
			if (pnl.Visible && pnl.Tag != null && Conversions.ToInteger(pnl.Tag) == (int)specifiedItemIdx)
			{
				result = true;
			}
			else
			{
				result = false;
			}
			return result;
		}

		/// <summary>
		/// Builds the SQL condition for one specified item from its text box. The text is
		/// normalized and written back to the box, so the user sees the cleaned-up word. It returns
		/// "" for an empty word, and the bare ysb marker (not SQL) when the word holds only
		/// markers.
		/// </summary>
		private string GetCaptionedCondition(SpecifiedItemIdx specifiedItemIdx, TextBox tbxSearchWord)
		{
			string searchword = tbxSearchWord.Text.Replace((string)global::g.kk.ysc(), (string)global::g.kk.ysb());
			// When the text starts with afvu, every leading '*' is trimmed and exactly one ysb is
			// put in front, so "**abc" becomes ysb + "abc". The end of the word is handled the
			// same way below.
			if (searchword.StartsWith((string)global::g.kk.afvu()))
			{
				string text = searchword;
				char[] trimChars = new char[1]
				{
					'*'
				};
				searchword = (string)global::g.kk.ysb() + text.TrimStart(trimChars);
			}
			if (searchword.EndsWith((string)global::g.kk.afvu()))
			{
				string text2 = searchword;
				char[] trimChars = new char[1]
				{
					'*'
				};
				searchword = text2.TrimEnd(trimChars) + (string)global::g.kk.ysb();
			}
			// The box receives the word before the SQL replacements and escaping, so it never
			// shows doubled quotes.
			tbxSearchWord.Text = searchword;
			searchword = EscapeSqlLiteral(searchword.Replace((string)global::g.kk.zjk(), (string)global::g.kk.afvv()).Replace((string)global::g.kk.yzd(), (string)global::g.kk.afvw()).Replace((string)global::g.kk.aazi(), (string)global::g.kk.afvx()));
			if (Operators.CompareString(searchword, "", false) == 0)
			{
				return "";
			}
			// A word of markers only is reduced to a single marker, both in the box and in the
			// return value.
			if (Operators.CompareString(searchword.Replace((string)global::g.kk.ysb(), ""), "", false) == 0)
			{
				tbxSearchWord.Text = (string)global::g.kk.ysb();
				return (string)global::g.kk.ysb();
			}
			bool bExactMatch = false;
			// A marker at the start or end becomes the yzd wildcard on that side. A word with no
			// marker is matched exactly: "ysb + abc" becomes yzd + "abc", while plain "abc" sets
			// bExactMatch.
			if (searchword.StartsWith((string)global::g.kk.ysb()) && searchword.EndsWith((string)global::g.kk.ysb()))
			{
				searchword = (string)global::g.kk.yzd() + searchword.Substring(1, searchword.Length - 2) + (string)global::g.kk.yzd();
			}
			else if (searchword.StartsWith((string)global::g.kk.ysb()))
			{
				searchword = (string)global::g.kk.yzd() + searchword.Substring(1);
			}
			else if (searchword.EndsWith((string)global::g.kk.ysb()))
			{
				searchword = searchword.Substring(0, searchword.Length - 1) + (string)global::g.kk.yzd();
			}
			else
			{
				bExactMatch = true;
			}
			string retPhrase = "";
			switch (specifiedItemIdx)
			{
			case SpecifiedItemIdx.CustNo:
				// Customer number is the only item built with string.Format, so its two templates
				// must contain a {0} placeholder for the word.
				retPhrase = (string)global::g.kk.afvy() + string.Format(bExactMatch ? ((string)global::g.kk.afwa()) : ((string)global::g.kk.afvz()), searchword) + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.CustName:
				retPhrase = (string)global::g.kk.afwb() + (bExactMatch ? ((string)global::g.kk.afwd() + searchword + (string)global::g.kk.aarc()) : ((string)global::g.kk.afwc() + searchword + (string)global::g.kk.aarc())) + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.Addr:
				retPhrase = (string)global::g.kk.afwe() + (bExactMatch ? ((string)global::g.kk.afwd() + searchword + (string)global::g.kk.aarc()) : ((string)global::g.kk.afwc() + searchword + (string)global::g.kk.aarc())) + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.Tel:
			{
				// One match expression is reused for all 16 telephone columns. Exact matching uses
				// afwg here instead of the afwd used by name and address.
				string telMatch = bExactMatch ? ((string)global::g.kk.afwg() + searchword + (string)global::g.kk.aarc()) : ((string)global::g.kk.afwc() + searchword + (string)global::g.kk.aarc());
				string[] telColumns = new string[16]
				{
					(string)global::g.kk.afwf(),
					(string)global::g.kk.afwi(),
					(string)global::g.kk.afwj(),
					(string)global::g.kk.afwk(),
					(string)global::g.kk.afwl(),
					(string)global::g.kk.afwm(),
					(string)global::g.kk.afwn(),
					(string)global::g.kk.afwo(),
					(string)global::g.kk.afwp(),
					(string)global::g.kk.afwq(),
					(string)global::g.kk.afwr(),
					(string)global::g.kk.afws(),
					(string)global::g.kk.afwt(),
					(string)global::g.kk.afwu(),
					(string)global::g.kk.afwv(),
					(string)global::g.kk.afww()
				};
				retPhrase = (string)global::g.kk.afum();
				// The column tests are joined with afwh and wrapped by afum ... ycw, each with the
				// suffix appended. With 16 columns there are 15 separators, since the last column
				// gets none.
				for (int colNo = 0; colNo < telColumns.Length; colNo++)
				{
					retPhrase += telColumns[colNo] + telMatch + strCheckingCanceledPetsConsult + ((colNo < telColumns.Length - 1) ? ((string)global::g.kk.afwh()) : "");
				}
				retPhrase += (string)global::g.kk.ycw();
				break;
			}
			case SpecifiedItemIdx.CustMemo:
				retPhrase = (string)global::g.kk.afwx() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.ydw() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.KarteNo:
				retPhrase = (string)global::g.kk.afwz() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.yff() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.PetName:
				retPhrase = (string)global::g.kk.afxa() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.yff() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.Kind:
				retPhrase = (string)global::g.kk.afxb() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.yff() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.Breed:
				retPhrase = (string)global::g.kk.afxc() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.yff() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.Sex:
				// Sex ignores bExactMatch and the cancellation suffix. The word is turned into a
				// number by GetSexInt and closed with xtr.
				retPhrase = (string)global::g.kk.afxd() + Conversions.ToString(global::w.EtcFunction.GetSexInt(searchword)) + (string)global::g.kk.xtr();
				break;
			case SpecifiedItemIdx.InsNo:
				retPhrase = (string)global::g.kk.afxe() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.yff() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.KyokenPermitNo:
				retPhrase = (string)global::g.kk.afxf() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.yff() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.MicroChip:
				retPhrase = (string)global::g.kk.afxg() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.yff() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.PetMemo:
				retPhrase = (string)global::g.kk.afxh() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.yff() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.InsCorp:
				retPhrase = (string)global::g.kk.afxi() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.yff() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.InsPlan:
				retPhrase = (string)global::g.kk.afxj() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.yff() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.Taboo:
				// Taboo always matches partially: yzd is added to whichever end lacks it, so
				// bExactMatch has no effect for this item.
				if (!searchword.StartsWith((string)global::g.kk.yzd()))
				{
					searchword = (string)global::g.kk.yzd() + searchword;
				}
				if (!searchword.EndsWith((string)global::g.kk.yzd()))
				{
					searchword += (string)global::g.kk.yzd();
				}
				retPhrase = (string)global::g.kk.afxk() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.KyokenInjectNo:
				retPhrase = (string)global::g.kk.afxl() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.yff() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			case SpecifiedItemIdx.ConsultComment:
				// retPhrase is still "" at this point, so this builds the same shape as the other
				// pet fields.
				retPhrase = retPhrase + (string)global::g.kk.afxm() + (bExactMatch ? ((string)global::g.kk.aaak()) : ((string)global::g.kk.afwy())) + (string)global::g.kk.yff() + searchword + (string)global::g.kk.aarc() + strCheckingCanceledPetsConsult;
				break;
			}
			// A value outside the enum matches no case and gives "".
			return retPhrase;
		}

		/// <summary>
		/// Maps an item number to its display caption. 0, 20 and negative values give "". The
		/// KarteNo caption yiw is also one of the two column names that
		/// FlexGridResult_OwnerDrawCell styles.
		/// </summary>
		public string GetSpecifiedItemName_FormIndex(int idx)
		{
			string retStr = "";
			switch ((SpecifiedItemIdx)idx)
			{
			case SpecifiedItemIdx.CustNo:
				retStr = (string)global::g.kk.aauo();
				break;
			case SpecifiedItemIdx.CustName:
				retStr = (string)global::g.kk.aaur();
				break;
			case SpecifiedItemIdx.Addr:
				retStr = (string)global::g.kk.aauv();
				break;
			case SpecifiedItemIdx.Tel:
				retStr = (string)global::g.kk.aauw();
				break;
			case SpecifiedItemIdx.CustMemo:
				retStr = (string)global::g.kk.afvm();
				break;
			case SpecifiedItemIdx.KarteNo:
				retStr = (string)global::g.kk.yiw();
				break;
			case SpecifiedItemIdx.PetName:
				retStr = (string)global::g.kk.yjw();
				break;
			case SpecifiedItemIdx.Kind:
				retStr = (string)global::g.kk.ymj();
				break;
			case SpecifiedItemIdx.Breed:
				retStr = (string)global::g.kk.ymk();
				break;
			case SpecifiedItemIdx.Sex:
				retStr = (string)global::g.kk.yml();
				break;
			case SpecifiedItemIdx.InsNo:
				retStr = (string)global::g.kk.afrw();
				break;
			case SpecifiedItemIdx.KyokenPermitNo:
				retStr = (string)global::g.kk.afvn();
				break;
			case SpecifiedItemIdx.MicroChip:
				retStr = (string)global::g.kk.ymv();
				break;
			case SpecifiedItemIdx.PetMemo:
				retStr = (string)global::g.kk.afvo();
				break;
			case SpecifiedItemIdx.InsCorp:
				retStr = (string)global::g.kk.afvp();
				break;
			case SpecifiedItemIdx.InsPlan:
				retStr = (string)global::g.kk.afvq();
				break;
			case SpecifiedItemIdx.Taboo:
				retStr = (string)global::g.kk.afvr();
				break;
			case SpecifiedItemIdx.KyokenInjectNo:
				retStr = (string)global::g.kk.afvs();
				break;
			case SpecifiedItemIdx.ConsultComment:
				retStr = (string)global::g.kk.afvt();
				break;
			}
			return retStr;
		}

		/// <summary>
		/// Maps an item number to a database field name, in the same order as
		/// GetSpecifiedItemName_FormIndex. Numbers outside 1..19 give "".
		/// </summary>
		public string GetDbFieldName_FormIndex(int idx)
		{
			string retStr = "";
			switch ((SpecifiedItemIdx)idx)
			{
			case SpecifiedItemIdx.CustNo:
				retStr = (string)global::g.kk.aauf();
				break;
			case SpecifiedItemIdx.CustName:
				retStr = (string)global::g.kk.zqk();
				break;
			case SpecifiedItemIdx.Addr:
				retStr = (string)global::g.kk.aaui();
				break;
			case SpecifiedItemIdx.Tel:
				retStr = (string)global::g.kk.aauk();
				break;
			case SpecifiedItemIdx.CustMemo:
				retStr = (string)global::g.kk.advg();
				break;
			case SpecifiedItemIdx.KarteNo:
				retStr = (string)global::g.kk.afvj();
				break;
			case SpecifiedItemIdx.PetName:
				retStr = (string)global::g.kk.yhn();
				break;
			case SpecifiedItemIdx.Kind:
				retStr = (string)global::g.kk.yku();
				break;
			case SpecifiedItemIdx.Breed:
				retStr = (string)global::g.kk.ykv();
				break;
			case SpecifiedItemIdx.Sex:
				retStr = (string)global::g.kk.ykw();
				break;
			case SpecifiedItemIdx.InsNo:
				retStr = (string)global::g.kk.adur();
				break;
			case SpecifiedItemIdx.KyokenPermitNo:
				retStr = (string)global::g.kk.ylw();
				break;
			case SpecifiedItemIdx.MicroChip:
				retStr = (string)global::g.kk.ymb();
				break;
			case SpecifiedItemIdx.PetMemo:
				retStr = (string)global::g.kk.ykj();
				break;
			case SpecifiedItemIdx.InsCorp:
				retStr = (string)global::g.kk.abgm();
				break;
			case SpecifiedItemIdx.InsPlan:
				retStr = (string)global::g.kk.abgn();
				break;
			case SpecifiedItemIdx.Taboo:
				retStr = (string)global::g.kk.aduq();
				break;
			case SpecifiedItemIdx.KyokenInjectNo:
				retStr = (string)global::g.kk.afvk();
				break;
			case SpecifiedItemIdx.ConsultComment:
				retStr = (string)global::g.kk.afvl();
				break;
			}
			return retStr;
		}

		/// <summary>
		/// Stores the item list for one panel in a comma-split registry value. pnlIndex must be 0,
		/// 1 or 2, and the stored value must have at least three comma-separated parts, or the
		/// array indexing throws.
		/// </summary>
		private void SaveCondition(int pnlIndex, List<SpecifiedItemIdx> arrSpecifiedItemIndexList)
		{
			string strCurrentCondition = global::w.EtcFunction.GetRegValue((string)global::g.kk.zac(), ac.REG_NAME_SEARCHITEMS_APPT, (string)global::g.kk.afvc());
			string[] arrSearchItemsApptList = strCurrentCondition.Split(new char[1]
			{
				','
			});
			string strConcatenated = "";
			checked
			{
				// Always writes four slots: slot n gets the item's number, or the zho filler when
				// the list is shorter. For [CustNo, Tel] that is 1, 4, filler, filler, joined with
				// xpw. Items beyond the fourth are dropped.
				int tbxNo = 0;
				do
				{
					strConcatenated = strConcatenated + ((tbxNo != 0) ? ((string)global::g.kk.xpw()) : "") + ((tbxNo <= arrSpecifiedItemIndexList.Count - 1) ? Conversions.ToString((int)arrSpecifiedItemIndexList[tbxNo]) : ((string)global::g.kk.zho()));
					tbxNo++;
				}
				while (tbxNo <= 3);
				arrSearchItemsApptList[pnlIndex] = strConcatenated;
				// Only the first three parts are written back, joined with zae, with this panel's
				// part replaced and the other two kept as read.
				global::w.EtcFunction.SetRegValue((string)global::g.kk.zac(), ac.REG_NAME_SEARCHITEMS_APPT, arrSearchItemsApptList[0] + (string)global::g.kk.zae() + arrSearchItemsApptList[1] + (string)global::g.kk.zae() + arrSearchItemsApptList[2]);
			}
		}

		/// <summary>
		/// Shared by the four specified-word boxes. It swallows Return so the key does nothing in
		/// the box.
		/// </summary>
		private void TextBoxSpecifiedWord_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		/// <summary>
		/// Gives the box the focus colour. The matching Leave handler restores white.
		/// </summary>
		private void TextBoxSpecifiedWord1_Enter(object sender, EventArgs e)
		{
			LabelSearchWord_GotFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBoxSpecifiedWord1_Leave(object sender, EventArgs e)
		{
			LabelSearchWord_LostFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBoxSpecifiedWord1_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void TextBoxSpecifiedWord2_Enter(object sender, EventArgs e)
		{
			LabelSearchWord_GotFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBoxSpecifiedWord2_Leave(object sender, EventArgs e)
		{
			LabelSearchWord_LostFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBoxSpecifiedWord2_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void TextBoxSpecifiedWord3_Enter(object sender, EventArgs e)
		{
			LabelSearchWord_GotFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBoxSpecifiedWord3_Leave(object sender, EventArgs e)
		{
			LabelSearchWord_LostFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBoxSpecifiedWord3_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		/// <summary>
		/// Builds a date condition on the column named by menu_text_eng, chosen by text length.
		/// Length 10 is one plain date ("2020/01/01"). Length 11 and 12 put a one- or two-character
		/// comparison in front ("&lt;2020/01/01", "&gt;=2020/01/01"). Length 21 is a range
		/// "2020/01/01-2020/12/31", split at '-'. Any other length gives "".
		/// </summary>
		private string get_conditionPetFirstVisitDateBetweenSimpleOrSpecified(string tbxContent, string menu_text_eng)
		{
			string searchword = "";
			switch (tbxContent.Length)
			{
			case 10:
				searchword = searchword + (string)global::g.kk.yrw() + menu_text_eng + (string)global::g.kk.aful() + EscapeSqlLiteral(tbxContent) + (string)global::g.kk.ydw();
				return searchword;
			case 11:
			{
				string first = tbxContent.Substring(0, 1);
				searchword = searchword + (string)global::g.kk.yrw() + menu_text_eng + (string)global::g.kk.xtr() + EscapeSqlLiteral(first) + (string)global::g.kk.yff() + EscapeSqlLiteral(tbxContent.Substring(1)) + (string)global::g.kk.ydw();
				// The three comparison and range forms add a second clause, afum … afuo, that
				// names the column twice. The single-date form returns without it.
				searchword = searchword + (string)global::g.kk.afum() + menu_text_eng + (string)global::g.kk.afun() + menu_text_eng + (string)global::g.kk.afuo();
				return searchword;
			}
			case 12:
			{
				string first2 = tbxContent.Substring(0, 2);
				searchword = searchword + (string)global::g.kk.yrw() + menu_text_eng + (string)global::g.kk.xtr() + EscapeSqlLiteral(first2) + (string)global::g.kk.yff() + EscapeSqlLiteral(tbxContent.Substring(2)) + (string)global::g.kk.ydw();
				searchword = searchword + (string)global::g.kk.afum() + menu_text_eng + (string)global::g.kk.afun() + menu_text_eng + (string)global::g.kk.afuo();
				return searchword;
			}
			case 21:
			{
				string[] tbxEachResult = tbxContent.Split('-');
				string timeOpening = tbxEachResult[0];
				string timeClosing = tbxEachResult[1];
				searchword = searchword + (string)global::g.kk.yrw() + menu_text_eng + (string)global::g.kk.afup() + EscapeSqlLiteral(timeOpening) + (string)global::g.kk.afuq() + menu_text_eng + (string)global::g.kk.afur() + EscapeSqlLiteral(timeClosing) + (string)global::g.kk.ydw();
				searchword = searchword + (string)global::g.kk.afum() + menu_text_eng + (string)global::g.kk.afun() + menu_text_eng + (string)global::g.kk.afuo();
				return searchword;
			}
			default:
				return "";
			}
		}

		private void TextBoxSearchWord_Specified_Enter(object sender, EventArgs e)
		{
			LabelSearchWord_GotFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBoxSearchWord_Specified_Leave(object sender, EventArgs e)
		{
			LabelSearchWord_LostFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBoxCustType_Enter(object sender, EventArgs e)
		{
			LabelSearchWord_GotFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBoxCustType_Leave(object sender, EventArgs e)
		{
			LabelSearchWord_LostFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		/// <summary>
		/// Saves the current text so that ShowDateFormatWarning can restore it if the edit is
		/// rejected on Leave.
		/// </summary>
		private void TextBoxCustLastVisit_Enter(object sender, EventArgs e)
		{
			LabelSearchWord_GotFocus(RuntimeHelpers.GetObjectValue(sender), e);
			conditionTbxStyleOpen = ((TextBox)sender).Text;
		}

		private void TextBoxCustLastVisit_Leave(object sender, EventArgs e)
		{
			LabelSearchWord_LostFocus(RuntimeHelpers.GetObjectValue(sender), e);
			// The text is normalized or rejected when focus leaves, so a search always reads a
			// date in a form Fix_botanKyogyo accepts.
			Fix_botanKyogyo((TextBox)sender);
		}

		private void TextBoxCustLastVisit_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Allows only the characters that the date forms use.
			TextBox2_numbers_KeyPress(ref e);
		}

		private void TextBoxPetFirstVisit_Enter(object sender, EventArgs e)
		{
			LabelSearchWord_GotFocus(RuntimeHelpers.GetObjectValue(sender), e);
			conditionTbxStyleOpen = ((TextBox)sender).Text;
		}

		private void TextBoxPetFirstVisit_Leave(object sender, EventArgs e)
		{
			LabelSearchWord_LostFocus(RuntimeHelpers.GetObjectValue(sender), e);
			Fix_botanKyogyo((TextBox)sender);
		}

		private void TextBoxPetFirstVisit_KeyPress(object sender, KeyPressEventArgs e)
		{
			TextBox2_numbers_KeyPress(ref e);
		}

		private void TextBox2_enter(object sender, EventArgs e)
		{
			LabelSearchWord_GotFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBox2_Leave(object sender, EventArgs e)
		{
			LabelSearchWord_LostFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBox4_enter(object sender, EventArgs e)
		{
			LabelSearchWord_GotFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBox4_Leave(object sender, EventArgs e)
		{
			LabelSearchWord_LostFocus(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void TextBox1_enter(object sender, EventArgs e)
		{
			LabelSearchWord_GotFocus(RuntimeHelpers.GetObjectValue(sender), e);
			conditionTbxStyleOpen = ((TextBox)sender).Text;
		}

		private void TextBox1_Leave(object sender, EventArgs e)
		{
			LabelSearchWord_LostFocus(RuntimeHelpers.GetObjectValue(sender), e);
			Fix_botanKyogyo((TextBox)sender);
		}

		private void TextBox1_KeyPress(object sender, KeyPressEventArgs e)
		{
			TextBox2_numbers_KeyPress(ref e);
		}

		private void TextBox3_enter(object sender, EventArgs e)
		{
			LabelSearchWord_GotFocus(RuntimeHelpers.GetObjectValue(sender), e);
			conditionTbxStyleOpen = ((TextBox)sender).Text;
		}

		private void TextBox3_Leave(object sender, EventArgs e)
		{
			LabelSearchWord_LostFocus(RuntimeHelpers.GetObjectValue(sender), e);
			Fix_botanKyogyo((TextBox)sender);
		}

		private void TextBox3_KeyPress(object sender, KeyPressEventArgs e)
		{
			TextBox2_numbers_KeyPress(ref e);
		}

		/// <summary>
		/// Shows the warning and puts back the text saved by the Enter handler. Focus order runs
		/// Enter before Leave, so the saved text belongs to this box.
		/// </summary>
		private void ShowDateFormatWarning(string message, TextBox tbx)
		{
			MessageBox.Show(message, (string)global::g.kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			tbx.Text = conditionTbxStyleOpen;
		}

		/// <summary>
		/// Normalizes a date condition typed in a box. It accepts a year, a date, a date range, or
		/// a year or date with one- or two-character class prefixes. Empty text is left alone, and
		/// rejected text is restored through ShowDateFormatWarning.
		/// </summary>
		private void Fix_botanKyogyo(TextBox tbx)
		{
			string targetStr = tbx.Text;
			if (targetStr.Length == 0)
			{
				return;
			}
			// With at least four characters, the Substring(0, 2) calls below cannot run past the
			// end.
			if (targetStr.Length < 4)
			{
				ShowDateFormatWarning((string)global::g.kk.abmz() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.afua() + DateTime.Now.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), tbx);
				return;
			}
			string clsKind = targetStr.Substring(0, 1);
			if (Operators.CompareString(clsKind, (string)global::g.kk.zqs(), false) == 0 || Operators.CompareString(clsKind, (string)global::g.kk.zqq(), false) == 0)
			{
				// A two-character prefix is kept as typed. The rest becomes a formatted year (1 to
				// 9998) or a date in the ydn format.
				if (targetStr.Substring(0, 2).Equals((string)global::g.kk.afub()) | targetStr.Substring(0, 2).Equals((string)global::g.kk.afuc()))
				{
					string currentYearType = targetStr.Substring(0, 2);
					DateTime destDate2;
					if (Information.IsNumeric(targetStr.Substring(2)))
					{
						// A year outside 1..9998 is left as typed and no warning is shown: "12345"
						// gives 0 and "-5" gives -5, and neither passes the range test.
						int destYear2 = Math.Abs(Conversions.ToDouble(targetStr.Substring(2))) < 9999 ? Conversions.ToInteger(targetStr.Substring(2)) : 0;
						if (destYear2 > 0 & destYear2 < 9999)
						{
							tbx.Text = currentYearType + string.Format((string)global::g.kk.abnd(), destYear2);
						}
					}
					else if (DateTime.TryParse(targetStr.Substring(2), out destDate2))
					{
						tbx.Text = currentYearType + destDate2.ToString((string)global::g.kk.ydn());
					}
					else
					{
						ShowDateFormatWarning((string)global::g.kk.afud() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.afue() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.abnb() + DateTime.Now.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), tbx);
					}
				}
				else
				{
					// Single-character prefix: the same year or date handling on the text after
					// the first character.
					clsKind = targetStr.Substring(0, 1);
					DateTime destDate;
					if (Information.IsNumeric(targetStr.Substring(1)))
					{
						int destYear = Math.Abs(Conversions.ToDouble(targetStr.Substring(1))) < 9999 ? Conversions.ToInteger(targetStr.Substring(1)) : 0;
						if (destYear > 0 & destYear < 9999)
						{
							tbx.Text = clsKind + string.Format((string)global::g.kk.abnd(), destYear);
						}
					}
					else if (DateTime.TryParse(targetStr.Substring(1), out destDate))
					{
						tbx.Text = clsKind + destDate.ToString((string)global::g.kk.ydn());
					}
					else
					{
						ShowDateFormatWarning((string)global::g.kk.afuf() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.afug() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.abnb() + DateTime.Now.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), tbx);
					}
				}
			}
			else if (Operators.CompareString(clsKind, (string)global::g.kk.aaak(), false) == 0)
			{
				// Here the two-character prefix is only swapped when a date follows (afuh becomes
				// afuc, afui becomes afub); a year keeps the prefix as typed.
				if (targetStr.Substring(0, 2).Equals((string)global::g.kk.afuh()) || targetStr.Substring(0, 2).Equals((string)global::g.kk.afui()))
				{
					string currentYearType2 = targetStr.Substring(0, 2);
					DateTime destDate3;
					if (Information.IsNumeric(targetStr.Substring(2)))
					{
						int destYear3 = Math.Abs(Conversions.ToDouble(targetStr.Substring(2))) < 9999 ? Conversions.ToInteger(targetStr.Substring(2)) : 0;
						if (destYear3 > 0 & destYear3 < 9999)
						{
							tbx.Text = currentYearType2 + string.Format((string)global::g.kk.abnd(), destYear3);
						}
					}
					else if (DateTime.TryParse(targetStr.Substring(2), out destDate3))
					{
						currentYearType2 = currentYearType2.Replace((string)global::g.kk.afuh(), (string)global::g.kk.afuc());
						currentYearType2 = currentYearType2.Replace((string)global::g.kk.afui(), (string)global::g.kk.afub());
						tbx.Text = currentYearType2 + destDate3.ToString((string)global::g.kk.ydn());
					}
					else
					{
						ShowDateFormatWarning((string)global::g.kk.afud() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.afub() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.abnb() + DateTime.Now.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), tbx);
					}
				}
				else
				{
					DateTime destDate4;
					if (Information.IsNumeric(targetStr.Substring(1)))
					{
						int destYear4 = Math.Abs(Conversions.ToDouble(targetStr.Substring(1))) < 9999 ? Conversions.ToInteger(targetStr.Substring(1)) : 0;
						if (destYear4 > 0 & destYear4 < 9999)
						{
							// With a single aaak prefix, only the year is written back and the
							// prefix itself is dropped.
							tbx.Text = string.Format((string)global::g.kk.abnd(), destYear4);
						}
					}
					else if (DateTime.TryParse(targetStr.Substring(1), out destDate4))
					{
						tbx.Text = destDate4.ToString((string)global::g.kk.ydn());
					}
					else
					{
						ShowDateFormatWarning((string)global::g.kk.afud() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.afue() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.abnb() + DateTime.Now.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), tbx);
					}
				}
			}
			else if (Information.IsNumeric(targetStr))
			{
				// A number beyond the year range is not converted to int, so a long run of digits
				// cannot overflow.
				int destYear5 = Math.Abs(Conversions.ToDouble(targetStr)) < 9999 ? Conversions.ToInteger(targetStr) : 0;
				// "2024" passes the range test and is reformatted with abnd. Numbers outside the
				// range stay unchanged.
				if (destYear5 > 0 & destYear5 < 9999)
				{
					tbx.Text = string.Format((string)global::g.kk.abnd(), destYear5);
				}
			}
			else if (targetStr.Length >= 8 && targetStr.Length <= 10)
			{
				DateTime destDate5;
				if (DateTime.TryParse(targetStr, out destDate5))
				{
					tbx.Text = destDate5.ToString((string)global::g.kk.ydn());
				}
				else
				{
					ShowDateFormatWarning((string)global::g.kk.abmz() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.afua() + DateTime.Now.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), tbx);
				}
			}
			else if (targetStr.Length >= 17 && targetStr.Length <= 21)
			{
				// A range of 17 to 21 characters is split at '-'. Text with no '-' leaves the
				// closing part empty, which fails to parse and shows the warning.
				string[] tbxEachResult = targetStr.Split('-');
				string timeOpening = tbxEachResult[0];
				string timeClosing = (tbxEachResult.Length > 1) ? tbxEachResult[1] : "";
				DateTime destDateFrom2;
				DateTime destDateTo2;
				if (DateTime.TryParse(timeOpening, out destDateFrom2) && DateTime.TryParse(timeClosing, out destDateTo2))
				{
					tbx.Text = destDateFrom2.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.yif() + destDateTo2.ToString((string)global::g.kk.ydn());
				}
				else
				{
					ShowDateFormatWarning((string)global::g.kk.afuj() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.afuk() + DateTime.Now.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), tbx);
				}
			}
			else
			{
				ShowDateFormatWarning((string)global::g.kk.abmz() + DateTime.Now.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.afua() + DateTime.Now.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), tbx);
			}
		}

		/// <summary>
		/// Reads two values for one customer from a join of the customer and pet tables, with
		/// custNo quote-escaped. Index 0 holds openTime and index 1 strOpenTimes. No rows, or any
		/// exception, leaves both as "".
		/// </summary>
		private string[] GetOpenTimes(string custNo)
		{
			string openTime = "";
			string strOpenTimes = "";
			try
			{
				string strSQL = (string)global::g.kk.afty() + (string)global::g.kk.yos() + ac.TBL_CUSTDATA + (string)global::g.kk.aahi() + ac.TBL_PETDATA + (string)global::g.kk.afsg();
				strSQL += (string)global::g.kk.abhp();
				strSQL += (string)global::g.kk.aftz() + (custNo ?? "").Replace("'", "''") + (string)global::g.kk.aapp();
				SqlDataAdapter sqlDsAdp = new SqlDataAdapter(strSQL, ac.sqlConnection);
				DataTable dt = new DataTable();
				sqlDsAdp.Fill(dt);
				if (dt.Rows.Count > 0)
				{
					openTime = Conversions.ToString(dt.Rows[0][(string)global::g.kk.abrv()]);
					strOpenTimes = Conversions.ToString(dt.Rows[0][(string)global::g.kk.yha()]);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			string[] retVal = new string[2]
			{
				openTime,
				strOpenTimes
			};
			return retVal;
		}

		/// <summary>
		/// PreviewKeyDown fires before KeyDown. Marking Return as an input key lets the grid
		/// receive it, and the flag tells FormSearch_KeyDown to skip its focus move for this key
		/// press.
		/// </summary>
		private void OnPreKeyDown(object sender, PreviewKeyDownEventArgs e)
		{
			if (e.KeyCode == Keys.Return)
			{
				e.IsInputKey = true;
				enterKeyAccept = true;
			}
		}

		/// <summary>
		/// Focus highlight shared by the search boxes. Only a TextBox or ComboBox sender is
		/// coloured; any other sender is ignored.
		/// </summary>
		private void LabelSearchWord_GotFocus(object sender, EventArgs e)
		{
			Color clr = Color.LemonChiffon;
			if (sender is TextBox)
			{
				((TextBox)sender).BackColor = clr;
			}
			else if (sender is ComboBox)
			{
				((ComboBox)sender).BackColor = clr;
			}
		}

		private void LabelSearchWord_LostFocus(object sender, EventArgs e)
		{
			Color clr = Color.White;
			if (sender is TextBox)
			{
				((TextBox)sender).BackColor = clr;
			}
			else if (sender is ComboBox)
			{
				((ComboBox)sender).BackColor = clr;
			}
		}

		/// <summary>
		/// Digits, backspace and - / &gt; &lt; = pass, which are the characters the date,
		/// comparison and range forms use. Everything else is swallowed: 'a' is dropped, and '\r'
		/// is always marked handled.
		/// </summary>
		private void TextBox2_numbers_KeyPress(ref KeyPressEventArgs e)
		{
			if (e.KeyChar < '0' || e.KeyChar > '9')
			{
				if (e.KeyChar != '\b' && e.KeyChar != '-' && e.KeyChar != '/' && e.KeyChar != '>' && e.KeyChar != '<' && e.KeyChar != '=')
				{
					e.Handled = true;
				}
			}
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		/// <summary>
		/// The accessors are synchronized, so handlers can be added and removed from different
		/// threads without losing a combine.
		/// </summary>
		public event FormHidingEventHandler FormHiding
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				FormHidingEvent = (FormHidingEventHandler)Delegate.Combine(FormHidingEvent, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				FormHidingEvent = (FormHidingEventHandler)Delegate.Remove(FormHidingEvent, value);
			}
		}

		private void LefttabArea_simple_Click(object sender, EventArgs e)
		{
			// BeforeModeChange runs before the new mode is set. ReturnToMain then hands control
			// back with the reservation mode in place.
			global::w.EtcFunction.BeforeModeChange();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_RESERVE;
			ReturnToMain(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void LefttabArea_Reception_Click(object sender, EventArgs e)
		{
			global::w.EtcFunction.BeforeModeChange();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_RECEPTION;
			ReturnToMain(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void ButtonReturn_MouseLeave(object sender, EventArgs e)
		{
			Bitmap btnImage = global::EvviZo.My.Resources.Resources.home;
			// The home image is drawn at offset (7, 8) and scaled by APPSIZE; a 32-pixel image at
			// APPSIZE 1.25 is drawn 40 pixels wide. Leave and MouseMove make the same call with
			// the normal and on-mouse colours.
			global::w.EtcFunction.DrawImgGradBtn((Button)sender, btnImage, new RectangleF(new Point(7, 8), new Size((int)Math.Round((double)btnImage.Width * MDIParentStart.APPSIZE), (int)Math.Round((double)btnImage.Height * MDIParentStart.APPSIZE))), ac.colorsHomeBtnNormal, ac.colorsHomeBtnOnMouse);
		}

		private void ButtonReturn_MouseMove(object sender, MouseEventArgs e)
		{
			Bitmap btnImage = global::EvviZo.My.Resources.Resources.home;
			global::w.EtcFunction.DrawImgGradBtn((Button)sender, btnImage, new RectangleF(new Point(7, 8), new Size((int)Math.Round((double)btnImage.Width * MDIParentStart.APPSIZE), (int)Math.Round((double)btnImage.Height * MDIParentStart.APPSIZE))), ac.colorsHomeBtnNormal, ac.colorsHomeBtnOnMouse);
		}

		private void ButtonBack_MouseLeave(object sender, EventArgs e)
		{
			Bitmap btnImage = global::EvviZo.My.Resources.Resources.icon_return;
			// Same drawing as the home button, using the return icon.
			global::w.EtcFunction.DrawImgGradBtn((Button)sender, btnImage, new RectangleF(new Point(7, 8), new Size((int)Math.Round((double)btnImage.Width * MDIParentStart.APPSIZE), (int)Math.Round((double)btnImage.Height * MDIParentStart.APPSIZE))), ac.colorsHomeBtnNormal, ac.colorsHomeBtnOnMouse);
		}

		private void ButtonBack_MouseMove(object sender, MouseEventArgs e)
		{
			Bitmap btnImage = global::EvviZo.My.Resources.Resources.icon_return;
			global::w.EtcFunction.DrawImgGradBtn((Button)sender, btnImage, new RectangleF(new Point(7, 8), new Size((int)Math.Round((double)btnImage.Width * MDIParentStart.APPSIZE), (int)Math.Round((double)btnImage.Height * MDIParentStart.APPSIZE))), ac.colorsHomeBtnNormal, ac.colorsHomeBtnOnMouse);
		}

		private void LefttabArea_MouseLeave(object sender, EventArgs e)
		{
			// Tab buttons use four colours: normal and on-mouse, each in a plain and a selected
			// variant.
			global::w.EtcFunction.DrawGradTabBtn((Button)sender, ac.colorsChgBtnNormal, ac.colorsChgBtnOnMouse, ac.colorsChgBtnNormalSelect, ac.colorsChgBtnOnMouseSelect);
		}

		private void LefttabArea_MouseMove(object sender, MouseEventArgs e)
		{
			global::w.EtcFunction.DrawGradTabBtn((Button)sender, ac.colorsChgBtnNormal, ac.colorsChgBtnOnMouse, ac.colorsChgBtnNormalSelect, ac.colorsChgBtnOnMouseSelect);
		}

		private void ButtonDbRegist_Click(object sender, EventArgs e)
		{
			// The license check comes first. A failed check returns without opening the dialog.
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// Shown modally, so this handler waits until the dialog closes.
			DialogDmRegist dlgDmRegist = new DialogDmRegist(strSearchResultDatafilePath, (string)global::g.kk.aftq(), false);
			dlgDmRegist.ShowDialog();
		}

		private void getDmData_WriteTo_csv(string pathOutputTo, DataTable dtReferenceResult)
		{
		}

		private void TextBoxSearchWord_Specified_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void TextBoxCustType_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void TextBox2_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void TextBox4_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		/// <summary>
		/// Colours only the two named columns in scrollable rows. The grid's current row gets the
		/// active style. Other rows alternate: row 4 gives 4 % 2 = 0 and the default style, and row
		/// 3 gives the alternated style. Each style name must exist in the grid's Styles
		/// collection.
		/// </summary>
		private void FlexGridResult_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid c1FlexGrid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			if (e.Row >= c1FlexGrid.Rows.Fixed)
			{
				string colName = c1FlexGrid.Cols[e.Col].Name;
				if (Operators.CompareString(colName, (string)global::g.kk.afsb(), false) == 0 || Operators.CompareString(colName, (string)global::g.kk.yiw(), false) == 0)
				{
					if (e.Row == c1FlexGrid.Row)
					{
						e.Style = c1FlexGrid.Styles[gridStyleActive];
					}
					else
					{
						switch (e.Row % 2)
						{
						case 0:
							e.Style = c1FlexGrid.Styles[gridStyleDefault];
							break;
						case 1:
							e.Style = c1FlexGrid.Styles[gridStylePetAlternated];
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Return moves focus like Tab, and Shift+Return moves it backward, unless the grid's
		/// preview just set enterKeyAccept. In that case the flag is cleared and focus stays. The
		/// key is marked handled in both cases. The cast requires the caller to pass KeyEventArgs.
		/// </summary>
		private void FormSearch_KeyDown(object sender, EventArgs e)
		{
			KeyEventArgs keyEvent = (KeyEventArgs)e;
			if (keyEvent.KeyCode == Keys.Return)
			{
				if (enterKeyAccept)
				{
					enterKeyAccept = false;
				}
				else
				{
					ProcessTabKey(!keyEvent.Shift);
				}
				keyEvent.Handled = true;
			}
		}
	}
}
