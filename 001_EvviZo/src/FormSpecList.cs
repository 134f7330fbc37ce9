/*
 * Form that shows three C1FlexGrid lists on a docking tab: c1fg_specpend_all, c1fg_specpend_today
 * and c1fg_sales_today. Each grid is backed by its own DataTable and its own list of
 * HostedButtonControl overlays. Switching to tab 1 reloads the first grid, and switching to tab 0
 * reloads the other two; each reload fills the DataTable from SQL Server and then calls the
 * matching Show method. Grid Paint handlers reposition the overlay buttons, SelChange handlers
 * repaint them, and OwnerDrawCell handlers pick cell styles by column name and row parity.
 * ShowAccount and ShowCustInfo write the chosen row into MDIParentStart, set its mode, and call
 * msubReturnToMain. Query text, column names and style names are all read from ModCommon.Ahd
 * entries.
 */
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
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
using C1.Win.C1Sizer;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using ckm7 = w.ac;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class FormSpecList : Form
	{
		private IContainer components;

		[AccessedThroughProperty("btn_ltab_account")]
		private Button _btn_ltab_account;

		[AccessedThroughProperty("btn_ltab_speclist")]
		private Button _btn_ltab_speclist;

		[AccessedThroughProperty("btn_back")]
		private Button _btn_back;

		[AccessedThroughProperty("btn_home")]
		private Button _btn_home;

		[AccessedThroughProperty("C1DockingTab1")]
		private C1DockingTab _C1DockingTab1;

		[AccessedThroughProperty("C1DockingTabPage4")]
		private C1DockingTabPage _C1DockingTabPage4;

		[AccessedThroughProperty("C1DockingTabPage5")]
		private C1DockingTabPage _C1DockingTabPage5;

		[AccessedThroughProperty("c1fg_specpend_today")]
		private C1FlexGrid _c1fg_specpend_today;

		[AccessedThroughProperty("lbl_title")]
		private Label _lbl_title;

		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;

		[AccessedThroughProperty("c1fg_sales_today")]
		private C1FlexGrid _c1fg_sales_today;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("Label3")]
		private Label _Label3;

		[AccessedThroughProperty("c1fg_specpend_all")]
		private C1FlexGrid _c1fg_specpend_all;

		[AccessedThroughProperty("btn_dummy")]
		private Button _btn_dummy;

		[AccessedThroughProperty("C1SizerLight1")]
		private C1SizerLight _C1SizerLight1;

		/// <summary>
		/// The four STYLE_* names and the three row style names are set once in the static
		/// constructor. They are used as keys into a grid's Styles collection by the OwnerDrawCell
		/// handlers.
		/// </summary>
		private static readonly string STYLE_SALES_KIND1;

		private static readonly string STYLE_SALES_KIND2;

		private static readonly string STYLE_PEND_TODAY;

		private static readonly string STYLE_PEND_ALL;

		private string _screenName;

		private List<string> keyList;

		/// <summary>
		/// Backing delegate for FormHiding. Handlers are combined into it and removed from it by
		/// the synchronized event accessors.
		/// </summary>
		private FormHidingEventHandler FormHidingEvent;

		/// <summary>
		/// LoadSpecPendAll replaces this field with a new table, so a reference taken before a
		/// reload still points at the old rows.
		/// </summary>
		private DataTable dtSpecPendAll;

		/// <summary>
		/// Each button list belongs to one grid. Its Paint handler repositions every entry, and its
		/// SelChange handler, where one exists, repaints every entry.
		/// </summary>
		private List<HostedButtonControl> buttonsSpecPendAll;

		/// <summary>
		/// Both stay -1 until c1fg_specpend_all_BeforeSort stores the sorted column index and the
		/// SortFlags value cast to int.
		/// </summary>
		private int sortCol;

		private int sortOrder;

		private DataTable dtSpecPendToday;

		private List<HostedButtonControl> buttonsSpecPendToday;

		private DataTable dtSalesToday;

		private List<HostedButtonControl> buttonsSalesToday;

		private static readonly string STYLE_ROW_EVEN;

		private static readonly string STYLE_ROW_ODD;

		private static readonly string STYLE_ROW_SELECTED;

		private string ScreenName
		{
			get
			{
				string result = _screenName;
				return result;
			}
		}

		/// <summary>
		/// Each control property with handlers unhooks them from the old control and hooks them to
		/// the new one, so the handlers follow whichever instance InitializeComponent assigns. The
		/// Synchronized attribute makes the setter lock on the form instance.
		/// </summary>
		internal virtual Button btn_ltab_account
		{
			get
			{
				Button result = _btn_ltab_account;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_ltab_account_Click;
				if (_btn_ltab_account != null) _btn_ltab_account.Click -= value2;
				_btn_ltab_account = value;
				if (_btn_ltab_account != null) _btn_ltab_account.Click += value2;
			}
		}

		/// <summary>
		/// Unlike the other tab buttons, this setter attaches no Click handler.
		/// </summary>
		internal virtual Button btn_ltab_speclist
		{
			get
			{
				Button result = _btn_ltab_speclist;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_btn_ltab_speclist = value;
			}
		}

		internal virtual Button btn_back
		{
			get
			{
				Button result = _btn_back;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_back_Click;
				if (_btn_back != null) _btn_back.Click -= value2;
				_btn_back = value;
				if (_btn_back != null) _btn_back.Click += value2;
			}
		}

		internal virtual Button btn_home
		{
			get
			{
				Button result = _btn_home;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_home_Click;
				if (_btn_home != null) _btn_home.Click -= value2;
				_btn_home = value;
				if (_btn_home != null) _btn_home.Click += value2;
			}
		}

		internal virtual C1DockingTab C1DockingTab1
		{
			get
			{
				C1DockingTab result = _C1DockingTab1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				SelectedIndexChangingEventHandler value2 = C1DockingTab1_SelectedIndexChanging;
				if (_C1DockingTab1 != null) _C1DockingTab1.SelectedIndexChanging -= value2;
				_C1DockingTab1 = value;
				if (_C1DockingTab1 != null) _C1DockingTab1.SelectedIndexChanging += value2;
			}
		}

		internal virtual C1DockingTabPage C1DockingTabPage4
		{
			get
			{
				C1DockingTabPage result = _C1DockingTabPage4;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1DockingTabPage4 = value;
			}
		}

		internal virtual C1DockingTabPage C1DockingTabPage5
		{
			get
			{
				C1DockingTabPage result = _C1DockingTabPage5;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1DockingTabPage5 = value;
			}
		}

		/// <summary>
		/// Besides selection and owner drawing, this grid's Paint event drives Panel3_Paint, which
		/// repositions the buttons in buttonsSpecPendToday.
		/// </summary>
		internal virtual C1FlexGrid c1fg_specpend_today
		{
			get
			{
				C1FlexGrid result = _c1fg_specpend_today;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = c1fg_specpend_today_SelChange;
				OwnerDrawCellEventHandler value3 = c1fg_specpend_today_OwnerDrawCell;
				PaintEventHandler value4 = Panel3_Paint;
				if (_c1fg_specpend_today != null)
				{
					_c1fg_specpend_today.SelChange -= value2;
					_c1fg_specpend_today.OwnerDrawCell -= value3;
					_c1fg_specpend_today.Paint -= value4;
				}
				_c1fg_specpend_today = value;
				if (_c1fg_specpend_today != null)
				{
					_c1fg_specpend_today.SelChange += value2;
					_c1fg_specpend_today.OwnerDrawCell += value3;
					_c1fg_specpend_today.Paint += value4;
				}
			}
		}

		internal virtual Label lbl_title
		{
			get
			{
				Label result = _lbl_title;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_title = value;
			}
		}

		internal virtual Panel Panel2
		{
			get
			{
				Panel result = _Panel2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel2 = value;
			}
		}

		/// <summary>
		/// This grid gets no SelChange handler, so its buttons are only repositioned on paint and
		/// never repainted on a selection change.
		/// </summary>
		internal virtual C1FlexGrid c1fg_sales_today
		{
			get
			{
				C1FlexGrid result = _c1fg_sales_today;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				OwnerDrawCellEventHandler value2 = c1fg_sales_today_OwnerDrawCell;
				PaintEventHandler value3 = Panel4_Paint;
				if (_c1fg_sales_today != null)
				{
					_c1fg_sales_today.OwnerDrawCell -= value2;
					_c1fg_sales_today.Paint -= value3;
				}
				_c1fg_sales_today = value;
				if (_c1fg_sales_today != null)
				{
					_c1fg_sales_today.OwnerDrawCell += value2;
					_c1fg_sales_today.Paint += value3;
				}
			}
		}

		internal virtual Label Label1
		{
			get
			{
				Label result = _Label1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}

		internal virtual Label Label2
		{
			get
			{
				Label result = _Label2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}

		internal virtual Label Label3
		{
			get
			{
				Label result = _Label3;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label3 = value;
			}
		}

		/// <summary>
		/// This grid also raises BeforeSort, which rewrites the header captions before the sort
		/// runs.
		/// </summary>
		internal virtual C1FlexGrid c1fg_specpend_all
		{
			get
			{
				C1FlexGrid result = _c1fg_specpend_all;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = c1fg_specpend_all_SelChange;
				OwnerDrawCellEventHandler value3 = c1fg_specpend_all_OwnerDrawCell;
				PaintEventHandler value4 = Panel5_Paint;
				SortColEventHandler value5 = c1fg_specpend_all_BeforeSort;
				if (_c1fg_specpend_all != null)
				{
					_c1fg_specpend_all.SelChange -= value2;
					_c1fg_specpend_all.OwnerDrawCell -= value3;
					_c1fg_specpend_all.Paint -= value4;
					_c1fg_specpend_all.BeforeSort -= value5;
				}
				_c1fg_specpend_all = value;
				if (_c1fg_specpend_all != null)
				{
					_c1fg_specpend_all.SelChange += value2;
					_c1fg_specpend_all.OwnerDrawCell += value3;
					_c1fg_specpend_all.Paint += value4;
					_c1fg_specpend_all.BeforeSort += value5;
				}
			}
		}

		internal virtual Button btn_dummy
		{
			get
			{
				Button result = _btn_dummy;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_btn_dummy = value;
			}
		}

		internal virtual C1SizerLight C1SizerLight1
		{
			get
			{
				C1SizerLight result = _C1SizerLight1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1SizerLight1 = value;
			}
		}

		/// <summary>
		/// Disposes the designer container only when called from Dispose(), and always passes the
		/// call on to the base Form.
		/// </summary>
		[DebuggerNonUserCode]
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

		/// <summary>
		/// ConcatenateObject joins the object-typed Ahd entries as strings. The calls nest to the
		/// right, so the argument order is the order of the pieces in each style name.
		/// </summary>
		static FormSpecList()
		{
			STYLE_SALES_KIND1 = (string)Operators.ConcatenateObject(ModCommon.Ahd[1886], Operators.ConcatenateObject(ModCommon.Ahd[1887], Operators.ConcatenateObject(ModCommon.Ahd[1888], Operators.ConcatenateObject(ModCommon.Ahd[1889], Operators.ConcatenateObject(ModCommon.Ahd[1905], Operators.ConcatenateObject(ModCommon.Ahd[1906], Operators.ConcatenateObject(ModCommon.Ahd[2033], Operators.ConcatenateObject(ModCommon.Ahd[1907], Operators.ConcatenateObject(ModCommon.Ahd[1908], Operators.ConcatenateObject(ModCommon.Ahd[3654], ModCommon.Ahd[3655]))))))))));
			STYLE_SALES_KIND2 = (string)Operators.ConcatenateObject(ModCommon.Ahd[1886], Operators.ConcatenateObject(ModCommon.Ahd[3656], Operators.ConcatenateObject(ModCommon.Ahd[1888], Operators.ConcatenateObject(ModCommon.Ahd[3657], Operators.ConcatenateObject(ModCommon.Ahd[1905], Operators.ConcatenateObject(ModCommon.Ahd[1906], Operators.ConcatenateObject(ModCommon.Ahd[2033], Operators.ConcatenateObject(ModCommon.Ahd[1907], Operators.ConcatenateObject(ModCommon.Ahd[1908], Operators.ConcatenateObject(ModCommon.Ahd[3654], ModCommon.Ahd[3655]))))))))));
			STYLE_PEND_TODAY = (string)Operators.ConcatenateObject(ModCommon.Ahd[1886], Operators.ConcatenateObject(ModCommon.Ahd[1902], Operators.ConcatenateObject(ModCommon.Ahd[1887], Operators.ConcatenateObject(ModCommon.Ahd[1888], Operators.ConcatenateObject(ModCommon.Ahd[1889], Operators.ConcatenateObject(ModCommon.Ahd[1890], Operators.ConcatenateObject(ModCommon.Ahd[1891], Operators.ConcatenateObject(ModCommon.Ahd[1892], Operators.ConcatenateObject(ModCommon.Ahd[1893], Operators.ConcatenateObject(ModCommon.Ahd[1894], ModCommon.Ahd[1895]))))))))));
			STYLE_PEND_ALL = (string)Operators.ConcatenateObject(ModCommon.Ahd[1886], Operators.ConcatenateObject(ModCommon.Ahd[1902], Operators.ConcatenateObject(ModCommon.Ahd[3656], Operators.ConcatenateObject(ModCommon.Ahd[1888], Operators.ConcatenateObject(ModCommon.Ahd[1890], Operators.ConcatenateObject(ModCommon.Ahd[1891], Operators.ConcatenateObject(ModCommon.Ahd[1892], Operators.ConcatenateObject(ModCommon.Ahd[1893], Operators.ConcatenateObject(ModCommon.Ahd[1894], ModCommon.Ahd[1895])))))))));
			STYLE_ROW_EVEN = (string)ModCommon.Ahd[3658];
			STYLE_ROW_ODD = (string)ModCommon.Ahd[3659];
			STYLE_ROW_SELECTED = (string)ModCommon.Ahd[3660];
		}

		/// <summary>
		/// Load, Activated and Shown are wired before InitializeComponent runs. The DataTables and
		/// button lists are created empty, so the Paint handlers can walk the lists before any data
		/// is loaded.
		/// </summary>
		public FormSpecList()
		{
            Load += msubFormLoad;
            Activated += msubFormActivated;
            Shown += msubFormShown;
            keyList = new List<string>();
			dtSpecPendAll = new DataTable();
			buttonsSpecPendAll = new List<HostedButtonControl>();
			sortCol = -1;
			sortOrder = -1;
			dtSpecPendToday = new DataTable();
			buttonsSpecPendToday = new List<HostedButtonControl>();
			dtSalesToday = new DataTable();
			buttonsSalesToday = new List<HostedButtonControl>();
			InitializeComponent();
		}

		private void msubFormLoad(object sender, EventArgs e)
		{
			msubInitScreen();
		}

		/// <summary>
		/// The mode is set before msubReturnToMain is called.
		/// </summary>
		private void btn_home_Click(object sender, EventArgs e)
		{
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
			msubReturnToMain(RuntimeHelpers.GetObjectValue(sender), e);
		}

		/// <summary>
		/// Returns the Ahd[398] column of the last row that the query returns for key A_0, or -1
		/// when there are no rows or any exception occurs. A null key becomes an empty string, and
		/// single quotes are doubled before the key is placed in the SQL text.
		/// </summary>
		private int GetSpecId(string A_0)
		{
			int result = -1;
			string selectCommand = string.Concat((string)ModCommon.Ahd[3661], ckm7.TBL_SPEC, (string)ModCommon.Ahd[3662], (A_0 ?? "").Replace("'", "''"), (string)ModCommon.Ahd[3663] + (string)ModCommon.Ahd[3664]);
			try
			{
				SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(selectCommand, ckm7.ConnectionString);
				DataTable dataTable = new DataTable();
				sqlDataAdapter.Fill(dataTable);
				if (dataTable.Rows.Count > 0)
					result = Conversions.ToInteger(dataTable.Rows[checked(dataTable.Rows.Count - 1)][(string)ModCommon.Ahd[398]]);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}

			int result2 = result;
			return result2;
		}

		/// <summary>
		/// Accessors are synchronized on the instance, and Delegate.Combine and Delegate.Remove
		/// build a new delegate each time.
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

		/// <summary>
		/// Load must run before Show so the grid displays the freshly reloaded table.
		/// </summary>
		private void RefreshSpecPendAll()
		{
			LoadSpecPendAll();
			ShowSpecPendAll();
		}

		/// <summary>
		/// Fills a local table with one query, renumbers the Ahd[3687] column within each group,
		/// copies the rows into a new dtSpecPendAll, and then fills any empty Ahd[3685] values with
		/// one extra query per row.
		/// </summary>
		private void LoadSpecPendAll()
		{
			// This clears the old table, which is then replaced at the Clone below.
			dtSpecPendAll.Clear();
			StringBuilder stringBuilder = new StringBuilder();
			stringBuilder.Append(ModCommon.Ahd[3665]);
			stringBuilder.Append(ModCommon.Ahd[3666]);
			stringBuilder.Append(ModCommon.Ahd[3667]);
			stringBuilder.Append(ModCommon.Ahd[3668]);
			stringBuilder.Append(ModCommon.Ahd[3669]);
			stringBuilder.Append(ModCommon.Ahd[3670]);
			stringBuilder.Append(ModCommon.Ahd[3671]);
			stringBuilder.Append(ModCommon.Ahd[3672]);
			stringBuilder.Append(ModCommon.Ahd[1925] + ckm7.TBL_SPEC + ModCommon.Ahd[2033]);
			stringBuilder.Append(ModCommon.Ahd[855] + ckm7.TBL_SPEC_DETAIL + ModCommon.Ahd[2039]);
			stringBuilder.Append(ModCommon.Ahd[967]);
			stringBuilder.Append(ModCommon.Ahd[3673]);
			DataTable dataTable = new DataTable();
			SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(stringBuilder.ToString(), ckm7.ConnectionString);
			try
			{
				sqlDataAdapter.Fill(dataTable);
			}
			finally
			{
				if (sqlDataAdapter != null)
					sqlDataAdapter.Dispose();
			}

			// Clone copies only the schema, so rows are imported after the renumbering below has
			// been applied to the source table.
			dtSpecPendAll = dataTable.Clone();
			// Builds the distinct values of column Ahd[2585] in first-seen order, with DBNull
			// treated as an empty string.
			List<string> list = new List<string>();
			IEnumerator enumerator = default;
			DataRow dataRow;
			try
			{
				enumerator = dataTable.Rows.GetEnumerator();
				while (enumerator.MoveNext())
				{
					dataRow = (DataRow)enumerator.Current;
					object obj;
					if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[(string)ModCommon.Ahd[2585]])))
						obj = Conversions.ToString(dataRow[(string)ModCommon.Ahd[2585]]);
					else
						obj = "";
					string text = (string)obj;
					if (!list.Contains(text))
						list.Add(text);
				}
			}
			finally
			{
				if (enumerator is IDisposable)
					(enumerator as IDisposable).Dispose();
			}

			// For each distinct value, the matching rows are sorted by Ahd[3687] and renumbered 1
			// to n in that order. For example, stored values 2, 5 and 7 become 1, 2 and 3, and a
			// row is written only when its value differs from its new position.
			IEnumerator<string> enumerator2 = default;
			enumerator2 = list.GetEnumerator();
			while (enumerator2.MoveNext())
			{
				string pvID = enumerator2.Current;
				DataRow[] array = dataTable.Select(string.Concat((string)ModCommon.Ahd[3674], pvID, (string)ModCommon.Ahd[3663]), (string)ModCommon.Ahd[3687]);
				int num = 0;
				int num2 = checked(array.Length - 1);
				int num3 = num;
				while (num3 <= num2)
				{
					int num4 = Conversions.ToInteger(array[num3][(string)ModCommon.Ahd[3687]]);
					if (num4 != checked(num3 + 1))
						array[num3][(string)ModCommon.Ahd[3687]] = checked(num3 + 1);
					num3 = checked(num3 + 1);
				}
			}

			IEnumerator enumerator3 = default;
			try
			{
				enumerator3 = dataTable.Rows.GetEnumerator();
				while (enumerator3.MoveNext())
				{
					dataRow = (DataRow)enumerator3.Current;
					dtSpecPendAll.ImportRow(dataRow);
				}
			}
			finally
			{
				if (enumerator3 is IDisposable)
					(enumerator3 as IDisposable).Dispose();
			}

            // Collects the Ahd[398] ids of rows whose Ahd[3685] is DBNull, after the import, so
            // the writes below land in dtSpecPendAll.
            List<int> list2 = new List<int>();
            IEnumerator enumerator4 = default;
			try
			{
				enumerator4 = dtSpecPendAll.Rows.GetEnumerator();
				while (enumerator4.MoveNext())
				{
					DataRow dataRow2 = (DataRow)enumerator4.Current;
					if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow2[(string)ModCommon.Ahd[3685]])))
					{
						list2.Add(Conversions.ToInteger(dataRow2[(string)ModCommon.Ahd[398]]));
					}
				}
			}
			finally
			{
				if (enumerator4 is IDisposable)
					(enumerator4 as IDisposable).Dispose();
			}
			if (list2.Count > 0)
			{
				int num5 = 0;
				int num6 = checked(list2.Count - 1);
				int num7 = num5;
				while (num7 <= num6)
				{
					int num8 = list2[num7];
					StringBuilder stringBuilder2 = new StringBuilder();
					stringBuilder2.Append(ModCommon.Ahd[3675]);
					stringBuilder2.Append(ModCommon.Ahd[3676]);
					stringBuilder2.Append(ModCommon.Ahd[1925] + ckm7.TBL_SPEC + ModCommon.Ahd[2033]);
					stringBuilder2.Append(ModCommon.Ahd[855] + ckm7.TBL_SPEC_DETAIL + ModCommon.Ahd[3677]);
					stringBuilder2.Append(ModCommon.Ahd[3678] + Conversions.ToString(num8));
					stringBuilder2.Append(ModCommon.Ahd[3679]);
					DataTable dataTable2 = new DataTable();
					SqlDataAdapter sqlDataAdapter2 = new SqlDataAdapter(stringBuilder2.ToString(), ckm7.ConnectionString);
					try
					{
						sqlDataAdapter2.Fill(dataTable2);
					}
					finally
					{
						if (sqlDataAdapter2 != null)
							((IDisposable)sqlDataAdapter2).Dispose();
					}

					// The id came from a row of this same table, so the select finds at least one
					// row, and the first match is updated.
					DataRow dataRow3 = dtSpecPendAll.Select(string.Concat((string)ModCommon.Ahd[3680], Conversions.ToString(num8)))[0];
					// When the per-id query returns a row, its Ahd[3685] value is used; otherwise
					// the value is set to zero, so no DBNull remains in that column.
					if (dataTable2.Rows.Count > 0)
					{
						dataRow3[(string)ModCommon.Ahd[3685]] = Conversions.ToDecimal(dataTable2.Rows[0][(string)ModCommon.Ahd[3685]]);
					}
					else
					{
						dataRow3[(string)ModCommon.Ahd[3685]] = decimal.Zero;
					}
					num7 = checked(num7 + 1);
				}
			}
		}

		private void msubReserved()
		{
		}

		/// <summary>
		/// When sorting by one of the two columns Ahd[2585] or Ahd[3514], the other column's header
		/// is reset to its bare name. The sorted column's header then gets the Ahd[1880] suffix for
		/// ascending or the Ahd[1881] suffix for descending. For example, a descending sort on
		/// Ahd[2585] resets the Ahd[3514] header and sets the sorted header to Ahd[2585] +
		/// Ahd[1881]. Other SortFlags values add no suffix.
		/// </summary>
		private void c1fg_specpend_all_BeforeSort(object sender, SortColEventArgs e)
		{
			C1FlexGrid c1FlexGrid = (C1FlexGrid)sender;
			string text = (string)ModCommon.Ahd[2585];
			int col = e.Col;
			if (col == c1FlexGrid.Cols[(string)ModCommon.Ahd[2585]].Index)
			{
				text = (string)ModCommon.Ahd[2585];
				c1FlexGrid[0, c1FlexGrid.Cols[(string)ModCommon.Ahd[3514]].Index] = RuntimeHelpers.GetObjectValue(ModCommon.Ahd[3514]);
			}
			else
			{
				int col2 = e.Col;
				if (col2 == c1FlexGrid.Cols[(string)ModCommon.Ahd[3514]].Index)
				{
					text = (string)ModCommon.Ahd[3514];
					c1FlexGrid[0, c1FlexGrid.Cols[(string)ModCommon.Ahd[2585]].Index] = RuntimeHelpers.GetObjectValue(ModCommon.Ahd[2585]);
				}
			}
			SortFlags order = e.Order;
			if (order != SortFlags.Descending)
			{
				if (order == SortFlags.Ascending)
				{
					text = string.Concat(text, (string)ModCommon.Ahd[1880]);
				}
			}
			else
			{
				text = string.Concat(text, (string)ModCommon.Ahd[1881]);
			}
			c1FlexGrid[0, e.Col] = RuntimeHelpers.GetObjectValue(text);
			sortCol = e.Col;
			sortOrder = (int)e.Order;
		}

		/// <summary>
		/// Runs on each paint of c1fg_specpend_all, so scrolling, resizing or sorting moves every
		/// overlay button onto its cell's new rectangle.
		/// </summary>
		private void Panel5_Paint(object sender, PaintEventArgs e)
		{
			IEnumerator<HostedButtonControl> enumerator = default;
			try
			{
				enumerator = buttonsSpecPendAll.GetEnumerator();
				while (enumerator.MoveNext())
				{
					HostedButtonControl current = enumerator.Current;
					current.UpdatePosition();
				}
			}
			finally
			{
				enumerator.Dispose();
			}
		}

		/// <summary>
		/// Fixed header rows keep their default style. In the Ahd[3681] column, only cells whose
		/// text equals that same string get STYLE_PEND_ALL. In the Ahd[2585] column, the selected
		/// row gets the selected style and other rows alternate: row 3 gives 3 % 2 = 1, so it takes
		/// STYLE_ROW_ODD.
		/// </summary>
		private void c1fg_specpend_all_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e)
		{
			C1FlexGrid c1FlexGrid = (C1FlexGrid)sender;
			if (e.Row >= c1FlexGrid.Rows.Fixed)
			{
				string name = c1FlexGrid.Cols[e.Col].Name;
				if (Operators.CompareString(name, (string)ModCommon.Ahd[3681], false) == 0)
				{
					if (Operators.CompareString(e.Text, (string)ModCommon.Ahd[3681], false) == 0)
						e.Style = c1FlexGrid.Styles[STYLE_PEND_ALL];
				}
				else if (Operators.CompareString(name, (string)ModCommon.Ahd[2585], false) == 0)
				{
					if (e.Row == c1FlexGrid.Row)
					{
						e.Style = c1FlexGrid.Styles[STYLE_ROW_SELECTED];
					}
					else
					{
						switch (checked(e.Row % 2))
						{
						case 0:
							e.Style = c1FlexGrid.Styles[STYLE_ROW_EVEN];
							break;
						default:
							e.Style = c1FlexGrid.Styles[STYLE_ROW_ODD];
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Looks up A_0 in the Ahd[398] column, starting at the first non-fixed row, and selects
		/// that row. It reads the row's Ahd[2585] value, or an empty string when the id is not
		/// found.
		/// </summary>
		private void ShowAccount(int A_0, C1FlexGrid A_1)
		{
			int row = A_1.FindRow(A_0, A_1.Rows.Fixed, A_1.Cols[(string)ModCommon.Ahd[398]].Index, false);
			A_1.Row = row;
			string text;
			if (row != -1)
				text = Conversions.ToString(A_1[row, (string)ModCommon.Ahd[2585]]);
			else
				text = "";
			string text2 = text;
			// The visitor selection is cleared and the chosen id is stored before the account view
			// is set up.
			global::EvviZo.My.MyProject.Forms.MDIParentStart.visitor_id_selected = -1;
			global::EvviZo.My.MyProject.Forms.MDIParentStart.spec_id_selected = A_0;
			// An empty value falls back to the VersionName of MustBeChangedToVersionChoice, when
			// that object is set.
			if (Operators.CompareString(text2, "", false) == 0 && global::EvviZo.My.MyProject.Forms.MDIParentStart.MustBeChangedToVersionChoice != null)
				text2 = global::EvviZo.My.MyProject.Forms.MDIParentStart.MustBeChangedToVersionChoice.VersionName;
			// For the two values Ahd[1907] and Ahd[1908], only Change_On_SelectChanged is set. Any
			// other value also updates visit days, customer info, account visibility and
			// is_change_dispspec.
			if (Operators.CompareString(text2, (string)ModCommon.Ahd[1907], false) == 0 || Operators.CompareString(text2, (string)ModCommon.Ahd[1908], false) == 0)
			{
				global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormAccount.Change_On_SelectChanged = true;
			}
			else
			{
				global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormAccount.Change_On_SelectChanged = false;
				global::EvviZo.My.MyProject.Forms.MDIParentStart.SetVisitDays(text2);
				global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormCustInfo.ApplySpec(text2);
				Common.ControlAccountVisibleOfVersionWeb(text2);
				global::EvviZo.My.MyProject.Forms.MDIParentStart.is_change_dispspec = true;
			}
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_ACCOUNT;
			msubReturnToMain(this, null);
		}

		/// <summary>
		/// Same row lookup as ShowAccount. The row's Ahd[2585] value becomes m_karte_no before the
		/// mode changes to the customer-info view.
		/// </summary>
		private void ShowCustInfo(int A_0, C1FlexGrid A_1)
		{
			int row = A_1.FindRow(A_0, A_1.Rows.Fixed, A_1.Cols[(string)ModCommon.Ahd[398]].Index, false);
			A_1.Row = row;
			string text = Conversions.ToString(A_1[row, (string)ModCommon.Ahd[2585]]);
			global::EvviZo.My.MyProject.Forms.MDIParentStart.m_karte_no = text;
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_CUSTINFO;
			msubReturnToMain(this, null);
		}

		private void RefreshSpecPendToday()
		{
			LoadSpecPendToday();
			ShowSpecPendToday();
		}

		private void Panel3_Paint(object sender, PaintEventArgs e)
		{
			IEnumerator<HostedButtonControl> enumerator = default;
			try
			{
				enumerator = buttonsSpecPendToday.GetEnumerator();
				while (enumerator.MoveNext())
				{
					HostedButtonControl current = enumerator.Current;
					current.UpdatePosition();
				}
			}
			finally
			{
				enumerator.Dispose();
			}
		}

		private void c1fg_specpend_today_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e)
		{
			C1FlexGrid c1FlexGrid = (C1FlexGrid)sender;
			if (e.Row >= c1FlexGrid.Rows.Fixed)
			{
				string name = c1FlexGrid.Cols[e.Col].Name;
				if (Operators.CompareString(name, (string)ModCommon.Ahd[3681], false) == 0)
				{
					if (Operators.CompareString(e.Text, (string)ModCommon.Ahd[3681], false) == 0)
						e.Style = c1FlexGrid.Styles[STYLE_PEND_TODAY];
				}
				else if (Operators.CompareString(name, (string)ModCommon.Ahd[2585], false) == 0)
				{
					if (e.Row == c1FlexGrid.Row)
					{
						e.Style = c1FlexGrid.Styles[STYLE_ROW_SELECTED];
					}
					else
					{
						switch (checked(e.Row % 2))
						{
						case 0:
							e.Style = c1FlexGrid.Styles[STYLE_ROW_EVEN];
							break;
						default:
							e.Style = c1FlexGrid.Styles[STYLE_ROW_ODD];
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Returns true when the scalar count query for id A_0 gives a value above zero. Any
		/// failure to open the connection or run the query leaves the result false, and the
		/// connection is closed and disposed in both cases.
		/// </summary>
		private bool ExistsSpec(int A_0)
		{
			bool result = false;
			SqlConnection sqlConnection = new SqlConnection(ckm7.ConnectionString);
			try
			{
				string[] obj = new string[5]
                {
                    (string)ModCommon.Ahd[3682],
                    ckm7.TBL_SPEC,
                    (string)ModCommon.Ahd[3683],
                    Conversions.ToString(A_0),
                    (string)ModCommon.Ahd[3684]
                };
				SqlCommand sqlCommand = new SqlCommand(string.Concat(obj), sqlConnection);
				try
				{
					sqlConnection.Open();
					result = Conversions.ToInteger(sqlCommand.ExecuteScalar()) > 0;
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					Exception ex2 = ex;
					ProjectData.ClearProjectError();
				}
				finally
				{
					sqlConnection.Close();
				}
			}
			finally
			{
				if (sqlConnection != null)
					((IDisposable)sqlConnection).Dispose();
			}

			bool result2 = result;
			return result2;
		}

		private void RefreshSalesToday()
		{
			LoadSalesToday();
			ShowSalesToday();
		}

		/// <summary>
		/// Today's date, formatted with the Ahd[3690] pattern, is placed in the SQL text. Fill adds
		/// the rows to the table that was just cleared.
		/// </summary>
		private void LoadSalesToday()
		{
			dtSalesToday.Clear();
			string[] obj = new string[5]
            {
                (string)ModCommon.Ahd[3688],
                ckm7.TBL_SALES,
                (string)ModCommon.Ahd[3689],
                DateAndTime.Today.ToString((string)ModCommon.Ahd[3690]),
                (string)ModCommon.Ahd[3691]
            };
			string selectCommand = string.Concat(obj);
			SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(selectCommand, ckm7.ConnectionString);
			sqlDataAdapter.Fill(dtSalesToday);
		}

		private void Panel4_Paint(object sender, PaintEventArgs e)
		{
			IEnumerator<HostedButtonControl> enumerator = default;
			try
			{
				enumerator = buttonsSalesToday.GetEnumerator();
				while (enumerator.MoveNext())
				{
					HostedButtonControl current = enumerator.Current;
					current.UpdatePosition();
				}
			}
			finally
			{
				enumerator.Dispose();
			}
		}

		/// <summary>
		/// For fixed rows, only the header of column Ahd[3692] is custom-drawn. It fills the cell
		/// with the fixed back color, then draws three strings in red, black and blue at x offsets
		/// 9, 32 and 38 from the cell's left edge and 4 below its top. Setting Handled stops the
		/// grid drawing its own caption over them.
		/// </summary>
		private void c1fg_sales_today_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e)
		{
			C1FlexGrid c1FlexGrid = (C1FlexGrid)sender;
			if (e.Row < c1FlexGrid.Rows.Fixed)
			{
				if (e.Col == c1FlexGrid.Cols[(string)ModCommon.Ahd[3692]].Index)
				{
					Rectangle cellRect = c1FlexGrid.GetCellRect(e.Row, e.Col);
					SolidBrush solidBrush = new SolidBrush(c1FlexGrid.Styles.Fixed.BackColor);
					try
					{
						e.Graphics.FillRectangle(solidBrush, e.Bounds);
					}
					finally
					{
						if (solidBrush != null)
							((IDisposable)solidBrush).Dispose();
					}

					e.Graphics.DrawString((string)ModCommon.Ahd[3693], c1FlexGrid.Font, new SolidBrush(Color.Red), checked(new PointF((float)(cellRect.Left + 9), (float)(cellRect.Top + 4))));
					e.Graphics.DrawString((string)ModCommon.Ahd[3694], c1FlexGrid.Font, new SolidBrush(Color.Black), checked(new PointF((float)(cellRect.Left + 9 + 23), (float)(cellRect.Top + 4))));
					e.Graphics.DrawString((string)ModCommon.Ahd[3695], c1FlexGrid.Font, new SolidBrush(Color.Blue), checked(new PointF((float)(cellRect.Left + 9 + 29), (float)(cellRect.Top + 4))));
					e.Handled = true;
				}
			}
			else
			{
				string name = c1FlexGrid.Cols[e.Col].Name;
				if (Operators.CompareString(name, (string)ModCommon.Ahd[3692], false) == 0)
				{
					// In data rows, an Ahd[3696] value of 1 selects STYLE_SALES_KIND1 and 2
					// selects STYLE_SALES_KIND2. For example, a value of 2 gives 2 - 1 = 1, so the
					// second case applies; any other value keeps the default style.
					switch (checked(Conversions.ToInteger(c1FlexGrid[e.Row, (string)ModCommon.Ahd[3696]]) - 1))
					{
					case 0:
						e.Style = c1FlexGrid.Styles[STYLE_SALES_KIND1];
						break;
					case 1:
						e.Style = c1FlexGrid.Styles[STYLE_SALES_KIND2];
						break;
					}
				}
			}
		}

		/// <summary>
		/// Runs while the tab is changing, so the target page's grids are reloaded before it is
		/// shown. The operation is recorded first. Index 1 reloads the first grid, index 0 reloads
		/// both of today's grids, and any other index is only recorded.
		/// </summary>
		private void C1DockingTab1_SelectedIndexChanging(object sender, SelectedIndexChangingEventArgs e)
		{
			Common.recordOpe();
			switch (e.NewIndex)
			{
			case 1:
				RefreshSpecPendAll();
				break;
			case 0:
				RefreshSpecPendToday();
				RefreshSalesToday();
				break;
			}
		}

		/// <summary>
		/// Repaints each overlay button after the selection moves, so the buttons redraw on the
		/// re-styled cells. An exception ends the loop early and is discarded.
		/// </summary>
		private void c1fg_specpend_today_SelChange(object sender, EventArgs e)
		{
			IEnumerator<HostedButtonControl> enumerator = default;
			try
			{
				{
					enumerator = buttonsSpecPendToday.GetEnumerator();
					while (enumerator.MoveNext())
					{
						HostedButtonControl current = enumerator.Current;
						current.RefreshButton();
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Same as the today handler, applied to the buttons of c1fg_specpend_all.
		/// </summary>
		private void c1fg_specpend_all_SelChange(object sender, EventArgs e)
		{
			IEnumerator<HostedButtonControl> enumerator = default;
			try
			{
				{
					enumerator = buttonsSpecPendAll.GetEnumerator();
					while (enumerator.MoveNext())
					{
						HostedButtonControl current = enumerator.Current;
						current.RefreshButton();
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
		}
	}
}
