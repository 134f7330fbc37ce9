/*
 * A modal dialog that shows one customer's reception records and hospitalization records in two
 * grids on docking tabs, and lets a hospitalization record be edited. The constructor stores the
 * customer and pet ids and caches style names and cell texts. LoadHistory fills visitorTable and
 * hospTable from the database by customer id. The owner-draw handlers recolour rows by date, cell
 * text or a flag column. A double-click on the hospital grid goes through EditHosp to
 * DialogHospAddEdit, then UpdateHosp, then a reload. CellButton keeps buttons laid over grid
 * cells, and a super tooltip shows multi-part cell text on hover.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using C1.Win.C1Command;
using System.Data.SqlClient;
using System.Drawing;
using System.Data;
using System.Runtime.CompilerServices;
using C1.Win.C1SuperTooltip;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogReceptionHistory : Form
	{
		/// <summary>
		/// Holds the designer-created components, and Dispose releases them together with the form.
		/// </summary>
		private System.ComponentModel.IContainer components;
		
		/// <summary>
		/// Both ids start at -1 and the constructor replaces them with its arguments; LoadHistory
		/// filters only by customerId.
		/// </summary>
		private int customerId;
		private int petId;
		/// <summary>
		/// Set to an empty string at construction and not read anywhere in this file.
		/// </summary>
		private string currentFilter;
		/// <summary>
		/// Style names, looked up by name in each grid's Styles collection when a cell is
		/// owner-drawn, so a matching style must exist in that grid.
		/// </summary>
		private readonly string styleFood;
		private readonly string styleWater;
		private readonly string styleToiletBefore;
		private readonly string styleToiletAfter;
		private readonly string styleMood;
		private readonly string styleNotToday;
		/// <summary>
		/// Texts compared against visitor cell text to pick one of the matching styleFood to
		/// styleMood colours.
		/// </summary>
		private readonly string textFood;
		private readonly string textWater;
		private readonly string textToiletBefore;
		private readonly string textToiletAfter;
		private readonly string textMood;
		/// <summary>
		/// Filled by LoadHistory and cleared before each reload, so repeated loads replace rows
		/// instead of appending them.
		/// </summary>
		private DataTable visitorTable;
		private DataTable visitorView;
		private readonly string styleFlagged;
		/// <summary>
		/// hospView, not hospTable, is the table EditHosp searches for the row to edit.
		/// </summary>
		private DataTable hospTable;
		private DataTable hospView;
		/// <summary>
		/// Every button in this list is repositioned on each paint of the hospital grid.
		/// </summary>
		private List<CellButton> cellButtons;
		/// <summary>
		/// Null until SetupToolTip creates it, yet the hospital grid's mouse-cell handlers call it
		/// directly.
		/// </summary>
		private C1SuperTooltip superTooltip;
		
		// フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
		[System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// The finally block makes sure the base form is disposed even when disposing the
			// components throws.
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}
		
		internal virtual Panel Panel1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Panel1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
			}
		}
		private Panel _Panel1;
		
		internal virtual Button btn_close
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _btn_close;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The setter detaches the handler from the old control and attaches it to the new
				// one, so reassigning the control moves the Click subscription with it; removal
				// works because a new delegate for the same method on the same instance compares
				// equal.
				EventHandler obj = new EventHandler(btn_close_Click);
				
				if (_btn_close != null)
				{
					_btn_close.Click -= obj;
				}
				
				_btn_close = value;
				
				if (_btn_close != null)
				{
					_btn_close.Click += obj;
				}
			}
		}
		private Button _btn_close;
		
		internal virtual C1DockingTab C1DockingTab1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _C1DockingTab1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Only SelectedIndexChanging is wired, so the handler runs before the tab switch
				// is applied.
				SelectedIndexChangingEventHandler obj = new SelectedIndexChangingEventHandler(C1DockingTab1_SelectedIndexChanging);
				
				if (_C1DockingTab1 != null)
				{
					_C1DockingTab1.SelectedIndexChanging -= obj;
				}
				
				_C1DockingTab1 = value;
				
				if (_C1DockingTab1 != null)
				{
					_C1DockingTab1.SelectedIndexChanging += obj;
				}
			}
		}
		private C1DockingTab _C1DockingTab1;
		
		internal virtual C1DockingTabPage C1DockingTabPage1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _C1DockingTabPage1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1DockingTabPage1 = value;
			}
		}
		private C1DockingTabPage _C1DockingTabPage1;
		
		internal virtual C1DockingTabPage C1DockingTabPage2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _C1DockingTabPage2;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1DockingTabPage2 = value;
			}
		}
		private C1DockingTabPage _C1DockingTabPage2;
		
		internal virtual C1FlexGrid c1fg_visitor
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _c1fg_visitor;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Owner drawing lets c1fg_visitor_OwnerDrawCell replace the style of each cell as
				// it is painted.
				OwnerDrawCellEventHandler obj = new OwnerDrawCellEventHandler(c1fg_visitor_OwnerDrawCell);
				
				if (_c1fg_visitor != null)
				{
					_c1fg_visitor.OwnerDrawCell -= obj;
				}
				
				_c1fg_visitor = value;
				
				if (_c1fg_visitor != null)
				{
					_c1fg_visitor.OwnerDrawCell += obj;
				}
			}
		}
		private C1FlexGrid _c1fg_visitor;
		
		internal virtual Panel Panel2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Panel2;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel2 = value;
			}
		}
		private Panel _Panel2;
		
		internal virtual RadioButton rbtn_all
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _rbtn_all;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Both radio buttons are wired the same way, each to its own CheckedChanged
				// handler.
				EventHandler obj = new EventHandler(rbtn_all_CheckedChanged);
				
				if (_rbtn_all != null)
				{
					_rbtn_all.CheckedChanged -= obj;
				}
				
				_rbtn_all = value;
				
				if (_rbtn_all != null)
				{
					_rbtn_all.CheckedChanged += obj;
				}
			}
		}
		private RadioButton _rbtn_all;
		
		internal virtual RadioButton rbtn_pet_select
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _rbtn_pet_select;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(rbtn_pet_select_CheckedChanged);
				
				if (_rbtn_pet_select != null)
				{
					_rbtn_pet_select.CheckedChanged -= obj;
				}
				
				_rbtn_pet_select = value;
				
				if (_rbtn_pet_select != null)
				{
					_rbtn_pet_select.CheckedChanged += obj;
				}
			}
		}
		private RadioButton _rbtn_pet_select;
		
		internal virtual C1FlexGrid c1fg_hosp
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _c1fg_hosp;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// All five hospital grid handlers are built before the swap so the same delegates
				// can be removed from the old grid and added to the new one.
				RowColEventHandler obj = new RowColEventHandler(c1fg_hosp_MouseLeaveCell);
				RowColEventHandler obj2 = new RowColEventHandler(c1fg_hosp_MouseEnterCell);
				PaintEventHandler obj3 = new PaintEventHandler(c1fg_hosp_Paint);
				OwnerDrawCellEventHandler obj4 = new OwnerDrawCellEventHandler(c1fg_hosp_OwnerDrawCell);
				// The handler named c1fg_hosp_BeforeDoubleClick is attached to BeforeDoubleClick
				// and receives BeforeMouseDownEventArgs.
				BeforeMouseDownEventHandler obj5 = new BeforeMouseDownEventHandler(c1fg_hosp_BeforeDoubleClick);
				
				if (_c1fg_hosp != null)
				{
					_c1fg_hosp.MouseLeaveCell -= obj;
					_c1fg_hosp.MouseEnterCell -= obj2;
					_c1fg_hosp.Paint -= obj3;
					_c1fg_hosp.OwnerDrawCell -= obj4;
					_c1fg_hosp.BeforeDoubleClick -= obj5;
				}
				
				_c1fg_hosp = value;
				
				if (_c1fg_hosp != null)
				{
					_c1fg_hosp.MouseLeaveCell += obj;
					_c1fg_hosp.MouseEnterCell += obj2;
					_c1fg_hosp.Paint += obj3;
					_c1fg_hosp.OwnerDrawCell += obj4;
					_c1fg_hosp.BeforeDoubleClick += obj5;
				}
			}
		}
		private C1FlexGrid _c1fg_hosp;
		
		internal virtual Label Label1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}
		private Label _Label1;
		
		internal virtual Label lbl_pet_name
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _lbl_pet_name;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_pet_name = value;
			}
		}
		private Label _lbl_pet_name;
		
		internal virtual GroupBox GroupBox1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _GroupBox1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox1 = value;
			}
		}
		private GroupBox _GroupBox1;
		
		internal virtual Label Label2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label2;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}
		private Label _Label2;
		
		internal virtual ComboBox cbbx_range
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _cbbx_range;
			}
			[System.Diagnostics.DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Changing the range selection calls cbbx_range_SelectedIndexChanged through this
				// subscription.
				EventHandler obj = new EventHandler(cbbx_range_SelectedIndexChanged);
				
				if (_cbbx_range != null)
				{
					_cbbx_range.SelectedIndexChanged -= obj;
				}
				
				_cbbx_range = value;
				
				if (_cbbx_range != null)
				{
					_cbbx_range.SelectedIndexChanged += obj;
				}
			}
		}
		private ComboBox _cbbx_range;
		
		public DialogReceptionHistory(int customer_id, int pet_id)
		{
			// Load and Shown are subscribed directly in the constructor, not through a property
			// setter like the designer controls.
			Load += new EventHandler(DialogReceptionHistory_Load);
			Shown += new EventHandler(DialogReceptionHistory_Shown);
			// Fields get their defaults before InitializeComponent runs; the real ids are assigned
			// only after it, so designer code sees -1.
			customerId = -1;
			petId = -1;
			currentFilter = "";
			// The style names and texts come from a shared provider and are readonly, so they stay
			// fixed for the life of the form.
			styleFood = (string)global::g.kk.agku();
			styleWater = (string)global::g.kk.agkv();
			styleToiletBefore = (string)global::g.kk.agkw();
			styleToiletAfter = (string)global::g.kk.agkx();
			styleMood = (string)global::g.kk.agky();
			styleNotToday = (string)global::g.kk.auzf();
			textFood = (string)global::g.kk.agiz();
			textWater = (string)global::g.kk.agja();
			textToiletBefore = (string)global::g.kk.agjb();
			textToiletAfter = (string)global::g.kk.agjc();
			textMood = (string)global::g.kk.agjd();
			visitorTable = new DataTable();
			visitorView = null;
			styleFlagged = (string)global::g.kk.auzg();
			hospTable = new DataTable();
			hospView = null;
			cellButtons = new List<CellButton>();
			superTooltip = null;
			// この呼び出しはデザイナーで必要です。
			InitializeComponent();
			
			// InitializeComponent() 呼び出しの後で初期化を追加してください。
			
			
			customerId = customer_id;
			// petId is stored here, but LoadHistory filters only by customerId.
			petId = pet_id;
			
		}
		
		// 診療履歴の表示
		private void LoadHistory()
		{
			// Any exception is caught and discarded, so a failed load leaves the tables empty or
			// partly filled with no message.
			try
			{
				// Clearing first means the grids never show rows from an earlier load next to new
				// ones.
				visitorTable.Clear();
				hospTable.Clear();

				// Both queries share one open connection, which the using block closes when they
				// finish.
				using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
				{
					cn.Open();
					SqlCommand cmCommand = cn.CreateCommand();

					//// 受付テーブル
					cmCommand.CommandText = (string)global::g.kk.ypv() + global::w.ac.TBL_VISITOR + (string)global::g.kk.aaqf() + Conversions.ToString(customerId) + (string)global::g.kk.yqa();
					// The same command object is reused: its text is replaced for the second query
					// after the first reader has been loaded.
					visitorTable.Load(cmCommand.ExecuteReader());

					//// 入院テーブル
					cmCommand.CommandText = (string)global::g.kk.ypv() + global::w.ac.TBL_HOSP + (string)global::g.kk.aaqf() + Conversions.ToString(customerId) + (string)global::g.kk.yqa();
					hospTable.Load(cmCommand.ExecuteReader());
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ERR = ex;
				ProjectData.ClearProjectError();
			}

		}
		
		///<summary>閉じるイベントハンドラ</summary>
		private void btn_close_Click(object sender, EventArgs e)
		{
			Close();
			
		}
		
		///<summary>C1受付グリッドペイントイベント</summary>
		private void c1fg_visitor_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e)
		{
			C1FlexGrid flex = (C1FlexGrid)sender;
			// Fixed header rows and columns keep their normal drawing.
			if ((e.Row < flex.Rows.Fixed) || (e.Col < flex.Cols.Fixed))
			{
				return;
			}
			
			//// 入院当日は、着色する
			string sv = Conversions.ToString(flex[e.Row, (string)global::g.kk.arbj()]);
			string dt = DateAndTime.Today.ToString((string)global::g.kk.ydn());
			if (Operators.CompareString(sv, dt, false) == 0)
			{
				// Only one named column gets content-based colours; the comparison is binary, so
				// the text must match exactly, including case.
				if (Operators.CompareString(flex.Cols[e.Col].Name, (string)global::g.kk.agok(), false) == 0)
				{
					//// 食欲らしい着色
					string inv = e.Text;
					// The first matching text wins; text that matches none of the five keeps the
					// default style.
					if (Operators.CompareString(inv, textFood, false) == 0)
					{
						e.Style = flex.Styles[styleFood];
						
					}
					//// 飲水らしい着色
					else if (Operators.CompareString(inv, textWater, false) == 0)
					{
						e.Style = flex.Styles[styleWater];
						
					}
					//// 食事前のトイレ
					else if (Operators.CompareString(inv, textToiletBefore, false) == 0)
					{
						e.Style = flex.Styles[styleToiletBefore];
						
					}
					//// 食事後のトイレ
					else if (Operators.CompareString(inv, textToiletAfter, false) == 0)
					{
						e.Style = flex.Styles[styleToiletAfter];
						
					}
					//// 機嫌らしい着色
					else if (Operators.CompareString(inv, textMood, false) == 0)
					{
						e.Style = flex.Styles[styleMood];
						
					}
					
				}
				
			}
			else
			{
				//// 現在行はなにもしない
				if (e.Row != flex.Row)
				{
					//// 入院当日以外は、背景グレー
					e.Style = flex.Styles[styleNotToday];

				}
				
			}
			
		}
		
		///<summary>C1入院グリッドダブルクリックイベント</summary>
		private void c1fg_hosp_BeforeDoubleClick(object sender, BeforeMouseDownEventArgs e)
		{
			C1FlexGrid flex = (C1FlexGrid)sender;
			// MouseRow is the row under the pointer; header rows and positions outside any row are
			// below Rows.Fixed, so nothing is opened.
			int rr = flex.MouseRow;
			if (rr < flex.Rows.Fixed)
			{
				return;
			}
			
			// The record id is read from the id column of the clicked row and converted to an
			// integer before EditHosp looks it up.
			int id = Conversions.ToInteger(flex[rr, (string)global::g.kk.agmw()]);
			EditHosp(id);
			
		}

		///<summary>予定入院編集</summary>
		private void EditHosp(int id)
		{
			// The filter expression is built from the id; when no row matches, the method does
			// nothing.
			DataRow[] rows = hospView.Select((string)global::g.kk.agmx() + Conversions.ToString(id));

			if (rows.Length > 0)
			{
				// Only the first match is used.
				DataRow r = rows[0];

				DialogHospAddEdit.HospDataSet ds = new DialogHospAddEdit.HospDataSet();

				ds.hosp_id = id;
				ds.karte_no = Conversions.ToString(r[(string)global::g.kk.yhm()]);
				ds.cust_name = Conversions.ToString(r[(string)global::g.kk.agpq()]);
				ds.pet_name = Conversions.ToString(r[(string)global::g.kk.agph()]);
				ds.pet_kind = Conversions.ToString(r[(string)global::g.kk.agqd()]);
				
				// Nullable database columns become empty strings, so the dialog always receives
				// strings for them.
				if (!Information.IsDBNull(r[(string)global::g.kk.agqe()]))
				{
					ds.hosp_date = Conversions.ToString(r[(string)global::g.kk.agqe()]);
				}
				else
				{
					ds.hosp_date = "";
				}
				
				if (!Information.IsDBNull(r[(string)global::g.kk.agqf()]))
				{
					ds.dischg_date = Conversions.ToString(r[(string)global::g.kk.agqf()]);
				}
				else
				{
					ds.dischg_date = "";
				}
				
				// The plan and discharge flags are converted with ToBoolean.
				ds.is_plan = Conversions.ToBoolean(r[(string)global::g.kk.agqg()]);
				ds.hosp_type = Conversions.ToString(r[(string)global::g.kk.agqh()]);
				ds.cage_no = Conversions.ToString(r[(string)global::g.kk.agqi()]);
				
				if (!Information.IsDBNull(r[(string)global::g.kk.agqj()]))
				{
					ds.notes = Conversions.ToString(r[(string)global::g.kk.agqj()]);
				}
				else
				{
					ds.notes = "";
				}
				
				if (!Information.IsDBNull(r[(string)global::g.kk.agqk()]))
				{
					ds.deposits = Conversions.ToString(r[(string)global::g.kk.agqk()]);
				}
				else
				{
					ds.deposits = "";
				}
				
				ds.is_dischg = Conversions.ToBoolean(r[(string)global::g.kk.agql()]);
				
				// The same ds given to the dialog is what UpdateHosp writes back.
				DialogHospAddEdit dg = new DialogHospAddEdit(ds, true);
				DialogResult answer = dg.ShowDialog();
				if (answer == DialogResult.OK)
				{
					// The notice, reload and redraw happen only after OK and a successful update;
					// Cancel or a failed update leaves the grids unchanged.
					if (UpdateHosp(ds) == true)
					{
						global::w.EtcFunction.ShowNotice(ds.pet_name + (string)global::g.kk.agqm());
						LoadHistory();
						ShowHistory();
					}
					
				}

			}

		}

		///<summary>SQL文字列リテラル用に引用符をエスケープする</summary>
		private static string SqlText(string value)
		{
			// Null passes through unchanged.
			if (value == null)
			{
				return value;
			}
			// Doubling each quote keeps it inside a string literal, e.g. O'Neil becomes O''Neil.
			return value.Replace("'", "''");
		}

		///<summary>入院レコード変更</summary>
		private bool UpdateHosp(DialogHospAddEdit.HospDataSet hospDataSet)
		{
			// Stays false unless the statement runs without throwing.
			bool ans = false;
			try
			{
				using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
				{
					cn.Open();
					
					//入院レコード変更
					string str = (string)global::g.kk.yyj() + global::w.ac.TBL_HOSP;
					// Text fields go through SqlText and are closed by the same quoting fragment;
					// booleans are written as 1 or 0.
					str = str + (string)global::g.kk.agpu() + SqlText(hospDataSet.hosp_date) + (string)global::g.kk.ydw();
					str = str + (string)global::g.kk.agpv() + SqlText(hospDataSet.dischg_date) + (string)global::g.kk.ydw();
					str = str + (string)global::g.kk.agpw() + Conversions.ToString((hospDataSet.is_plan) ? 1 : 0);
					str = str + (string)global::g.kk.agpx() + SqlText(hospDataSet.hosp_type) + (string)global::g.kk.ydw();
					str = str + (string)global::g.kk.agpy() + SqlText(hospDataSet.cage_no) + (string)global::g.kk.ydw();
					str = str + (string)global::g.kk.agpz() + SqlText(hospDataSet.notes) + (string)global::g.kk.ydw();
					str = str + (string)global::g.kk.agqa() + SqlText(hospDataSet.deposits) + (string)global::g.kk.ydw();
					str = str + (string)global::g.kk.agqb() + Conversions.ToString((hospDataSet.is_dischg) ? 1 : 0);
					// The hosp id is appended last and selects the record to change.
					str = str + (string)global::g.kk.agmv() + Conversions.ToString(hospDataSet.hosp_id);
					
					SqlCommand cmd = new SqlCommand(str, cn);
					cmd.ExecuteNonQuery();
					cn.Close();
				}
				// Success means only that ExecuteNonQuery did not throw; the number of affected
				// rows is not checked.
				ans = true;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ERR = ex;
				// On failure the exception message is shown in a message box and the method
				// returns false.
				MessageBox.Show(ERR.Message, (string)global::g.kk.aaca());
				ans = false;
				ProjectData.ClearProjectError();
			}
			
			return ans;
		}

		///<summary>C1グリッドペイントイベント入院</summary>
		private void c1fg_hosp_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e)
		{
			C1FlexGrid flex = (C1FlexGrid)sender;
			if ((e.Row < flex.Rows.Fixed) || (e.Col < flex.Cols.Fixed))
			{
				return;
			}
			
			// Rows whose flag column converts to true get styleFlagged, except the current row,
			// which keeps its selection look.
			if ((Conversions.ToBoolean(flex[e.Row, (string)global::g.kk.agqo()]) == true) && (e.Row != flex.Row))
			{
				e.Style = flex.Styles[styleFlagged];
			}
		}
		
		///<summary>C1グリッドペイントイベント全般共通 ボタン処理の為</summary>
		private void c1fg_hosp_Paint(object sender, PaintEventArgs e)
		{
			// Repositioning every button on each paint keeps them over their cells as the grid
			// scrolls or resizes.
			foreach (CellButton rbtnHikae in cellButtons)
			{
				rbtnHikae.UpdatePosition();
			}
		}

		///<summary>コスト件名を表示するツールチップ機能追加</summary>
		private void SetupToolTip()
		{
			superTooltip = new C1SuperTooltip();
			
			// setup tooltip:
			superTooltip.AutomaticDelay = 500;
			superTooltip.AutoPopDelay = 7000;
			superTooltip.Font = new Font((string)global::g.kk.xmq(), 8, FontStyle.Regular);
			
			// when the mouse hovers over a cell, we need to figure out what cell is
			// under the mouse so that we can show that cell's tooltip.  
			// We do this by handling the Popup event:
			superTooltip.Popup += SuperTooltip_Popup;
			
		}
		
		///<summary>コスト件名を表示するツールチップ機能追加</summary>
		private void c1fg_hosp_MouseEnterCell(object sender, RowColEventArgs e)
		{
			C1FlexGrid flex = (C1FlexGrid)sender;
			// 現在行列
			int mr = flex.MouseRow;
			int mc = flex.MouseCol;
			// Only data rows in the two watched columns can show a tooltip; any other cell hides
			// it.
			if (mr >= flex.Rows.Fixed)
			{
				if ((mc == flex.Cols.IndexOf((string)global::g.kk.auyq())) || (mc == flex.Cols.IndexOf((string)global::g.kk.auyr())))
				{
					//// 表示する列テキスト
					string v = "";
					// Each watched column shows text taken from a different source column of the
					// same row.
					if (mc == flex.Cols.IndexOf((string)global::g.kk.auyq()))
					{
						v = Conversions.ToString(flex[mr, flex.Cols.IndexOf((string)global::g.kk.ahav())]);
					}
					else if (mc == flex.Cols.IndexOf((string)global::g.kk.auyr()))
					{
						v = Conversions.ToString(flex[mr, flex.Cols.IndexOf((string)global::g.kk.auys())]);
					}
					//// 表示する文字列
					string[] sb = Strings.Split(v, (string)global::g.kk.ypq(), -1, CompareMethod.Binary);
					// A tooltip appears only when the text splits into at least two parts; for two
					// parts it is the opening fragment, then each part between the item fragments,
					// then the closing fragment.
					if ((sb.Length >= 2))
					{
						string ss = "";
						ss = (string)global::g.kk.zal();
						int loopTo = sb.Length - 1;
						for (int i = 0; i <= loopTo; i++)
						{
							ss = ss + (string)global::g.kk.zam() + sb[i] + (string)global::g.kk.zao();
						}
						ss = ss + (string)global::g.kk.zap();
						superTooltip.SetToolTip(flex, ss);
					}
					else
					{
						superTooltip.Hide();
					}
					
					return;
				}
			}
			
			superTooltip.Hide();
			
		}
		
		///<summary>セルから離れたらツールチップを隠す</summary>
		private void c1fg_hosp_MouseLeaveCell(object sender, RowColEventArgs e)
		{
			// Leaving any cell hides the tooltip, and MouseEnterCell decides again for the next
			// cell.
			superTooltip.Hide();
		}
		
		/// <summary>
		/// Binds a Button to a grid cell by its Row and Column objects, not by fixed indexes, so
		/// the position is recomputed from their current Index on each call.
		/// </summary>
		private class CellButton
		{
			
			internal C1FlexGrid grid;
			internal Button button;
			internal Row row;
			internal Column col;
			
			internal CellButton(C1FlexGrid c1, Button btn, int row, int col)
			{
				grid = c1;
				button = btn;
				this.row = c1.Rows[row];
				this.col = c1.Cols[col];
				
				try
				{
					// Adding the button to the grid's Controls makes it a child drawn over the
					// grid; an exception here is ignored and the object is still created.
					grid.Controls.Add(btn);
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					Exception ERR = ex;
					// この方法で同じ行とセルに追加しようとすると、エラーになる
					ProjectData.ClearProjectError();
				}
			}
			
			internal void RemoveButton()
			{
				// Takes the button out of the grid and drops the reference.
				grid.Controls.Remove(button);
				button = null;
			}
			
			internal bool UpdatePosition()
			{
				int r = row.Index;
				int c = col.Index;
				
				// A negative row or column index returns false without touching the button.
				if ((r < 0) | (c < 0))
				{
					return false;
				}
				
				// Passing false asks for the rectangle without scrolling the grid to the cell.
				Rectangle rcCell = grid.GetCellRect(r, c, false);
				
				// The rectangle loses one pixel in width and height, e.g. an 80x20 cell gives a
				// 79x19 button.
				rcCell = new Rectangle(rcCell.Left, rcCell.Top, rcCell.Width - 1, rcCell.Height - 1);
				
				// A zero or negative size falls through to hiding the button, as does a cell
				// outside the visible client area; both paths still return true.
				if ((((rcCell.Width <= 0 | rcCell.Height <= 0))))
				{
				}
				else if (rcCell.IntersectsWith(grid.ClientRectangle))
				{
					button.Bounds = rcCell;
					button.Visible = true;
					return true;
				}
				button.Visible = false;
				return true;
			}
		}

		///<summary>グリッドの更新</summary>
		private static void RefreshGrid(System.Object sender, EventArgs e)
		{
			((C1FlexGrid)sender).Refresh();
		}
		
		///<summary>グリッドの更新</summary>
		private static void RefreshGridOnEvent(System.Object sender, EventArgs e)
		{
			((C1FlexGrid)sender).Refresh();
		}

		///<summary>グリッドの上に文字を表示する</summary>
		private static void DrawGridCaption(System.Object sender, PaintEventArgs e)
		{
			// Draws the fixed caption text in black at point (5, 2) in grid coordinates each time
			// the grid paints, with a 9-point font.
			Graphics gr = e.Graphics;
			string text = (string)global::g.kk.agiv();
			Font font = new System.Drawing.Font((string)global::g.kk.xmq(), 9, FontStyle.Regular);
			gr.DrawString(text, font, System.Drawing.Brushes.Black, new Point(5, 2));
		}
	}
}
