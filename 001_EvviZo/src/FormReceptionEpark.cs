/*
 * Runs the data side of the reception screen. Visitor and hospital rows are loaded into cached
 * DataTables and shown in C1FlexGrid grids, where each entry takes a pair of rows: an even main
 * row and the odd row below it. Changes are written back through SqlClient statements built by
 * joining string fragments, with text values passed through SqlText. The left-tab buttons set
 * MDIParentStart.mode and raise FormHiding after resetChk has cleared edit state. Row edit mode is
 * one shared value, visitorListEditRowRepresentPetId, which is taken from a hosted button's Tag on
 * entry and reset to -1 on exit. Multi-row writes run inside one SqlTransaction, while single-row
 * updates open a connection per call and report errors in a message box.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class FormReceptionEpark
	{
		/// <summary>
		/// These five strings are what VisitorStatusToString returns. The status-column drawing
		/// code compares cell text against them, so a cell must show exactly one of them for its
		/// status style to apply.
		/// </summary>
		public static readonly string STATUS_WAITING = ((string)global::g.kk.agiz());
		public static readonly string STATUS_SKIP = ((string)global::g.kk.agja());
		public static readonly string STATUS_UNDER_EXAM = ((string)global::g.kk.agjb());
		public static readonly string STATUS_END_EXAM = ((string)global::g.kk.agjc());
		public static readonly string STATUS_OUT = ((string)global::g.kk.agjd());

		/// <summary>
		/// These are keys into the grids' Styles collection. The OwnerDrawCell handlers look styles
		/// up by these names, so each grid needs styles registered under them.
		/// </summary>
		private static readonly string VISITOR_ROW_STYLE_WAITING = ((string)global::g.kk.agst());
		private static readonly string VISITOR_ROW_STYLE_NORMAL = ((string)global::g.kk.agsu());
		private static readonly string VISITOR_ROW_STYLE_HIGHLIGHT = ((string)global::g.kk.agsv());
		private static readonly string VISITOR_ROW_STYLE_HIGHLIGHT_DATA = ((string)global::g.kk.agsw());
		private static readonly string VISITOR_ROW_STYLE_CHANGE_USER = ((string)global::g.kk.agsx());
		private static readonly string VISITOR_ROW_STYLE_CHANGE_USER_DATA = ((string)global::g.kk.agsy());

		/// <summary>
		/// The status column chooses among these six keys by text. The first five map by position
		/// to STATUS_WAITING, STATUS_SKIP, STATUS_UNDER_EXAM, STATUS_END_EXAM and STATUS_OUT. The
		/// last key is used for sub rows whose text matches one fixed fragment.
		/// </summary>
		private static readonly string VISITOR_ROW_STYLE_T_累_10分以上待ち = ((string)global::g.kk.agku());
		private static readonly string VISITOR_ROW_STYLE_T_累_20分以上待ち = ((string)global::g.kk.agkv());
		private static readonly string VISITOR_ROW_STYLE_T_累_30分以上待ち = ((string)global::g.kk.agkw());
		private static readonly string VISITOR_ROW_STYLE_T_累_40分以上待ち = ((string)global::g.kk.agkx());
		private static readonly string VISITOR_ROW_STYLE_T_累_Vｺｰﾅｰ = ((string)global::g.kk.agky());
		private static readonly string VISITOR_ROW_STYLE_T_累_従行 = ((string)global::g.kk.agkz());

		private List<string> visitorListVisibleKarteNoList;
		/// <summary>
		/// Holds the Tag of the hosted button whose pair is being edited, or -1 when no pair is.
		/// isRowEditMode tests only this value. resetChk and both init_editmode methods put it back
		/// to -1.
		/// </summary>
		private int visitorListEditRowRepresentPetId;
		/// <summary>
		/// When false, the mouse-down and double-click handlers return at once and OwnerDrawCell
		/// only highlights the current pair. SetVisitorRepresentCellColor also uses this flag to
		/// choose which pair to highlight.
		/// </summary>
		private bool visitorListSerialMode;
		/// <summary>
		/// Collects the karte numbers created by the most recent add. When IsUseSugodaseCR is on,
		/// the add methods clear it first and then pass it to OutputSugodaseCR after the add
		/// succeeds.
		/// </summary>
		private List<string> AddedKarteNoList_at_AddButton;
		/// <summary>
		/// Cache of visitor rows that the id, karte and status lookups search with
		/// DataTable.Select. Lookups that do not call RefreshVisitorTable first see whatever the
		/// last load left here.
		/// </summary>
		private DataTable m_vTblVisitorList_All;
		private DataTable m_vTblVisitorList;
		/// <summary>
		/// Holds today's reservation rows that have no matching karte number in
		/// m_vTblVisitorList_All. It is rebuilt by VisitorListReload_at_AddButton.
		/// </summary>
		private DataTable m_vTblVisitorList_AddButton;
		/// <summary>
		/// Hosted buttons that sit over cells of c1fg_visitor. The grid's Paint and SelChange
		/// handlers walk this list to place and repaint the buttons, and the edit-mode methods
		/// search it for the button in the selected pair.
		/// </summary>
		private ArrayList m_oHostedButtonControlListVisitorList;
		/// <summary>
		/// m_vTblHospList keeps every loaded hospital row, and m_vTblHospListFilter keeps the
		/// subset that get_HospList lets through. All hospital lookups in this class read the
		/// filtered table.
		/// </summary>
		private DataTable m_vTblHospList;
		private DataTable m_vTblHospListFilter;
		private ArrayList m_oHostedButtonControlListHospList;
		/// <summary>
		/// Stays null until PetCheckerIn creates it, which is why resetChk checks for null before
		/// disabling it.
		/// </summary>
		private System.Windows.Forms.Timer Wait_Timer_VisitorList;
		/// <summary>
		/// FormCalendar_FormClosed reads this box's Text as a date. Empty text leaves the visitor
		/// list unchanged.
		/// </summary>
		private System.Windows.Forms.TextBox TextBox1;
		/// <summary>
		/// The matching hosted-button list for c1fg_visitor_epark. It is used by the _Epark
		/// handlers and edit-mode methods in the same way the visitor list above is used.
		/// </summary>
		private ArrayList m_oHostedButtonControlListVisitorListEpark;

		/// <summary>
		/// The hosted-button lists that the Paint and SelChange handlers iterate are created here,
		/// before InitializeComponent builds the grids. m_vTblVisitorList, m_vTblHospListFilter and
		/// the add-button table stay null until their loaders run.
		/// </summary>
		public FormReceptionEpark()
		{
			this.Activated += FormReceptionEpark_Activated;
			this.Load += FormReceptionEpark_Load;
			this.Shown += FormReceptionEpark_Shown;
			visitorListVisibleKarteNoList = new List<string>();
			// -1 means the form starts outside row edit mode.
			visitorListEditRowRepresentPetId = -1;
			visitorListSerialMode = true;
			AddedKarteNoList_at_AddButton = new List<string>();
			m_vTblVisitorList_All = new DataTable();
			m_oHostedButtonControlListVisitorList = new ArrayList();
			m_vTblHospList = new DataTable();
			m_oHostedButtonControlListHospList = new ArrayList();
			Wait_Timer_VisitorList = null;
			TextBox1 = new System.Windows.Forms.TextBox();
			m_oHostedButtonControlListVisitorListEpark = new ArrayList();
			InitializeComponent();
		}

		/// <summary>
		/// Doubles every single quote so the value can sit inside a quoted SQL literal; for example
		/// it's becomes it''s. Null comes back as null, and C# string concatenation then adds
		/// nothing for it, so the statement gets an empty literal.
		/// </summary>
		private static string SqlText(string value)
		{
			if (value == null)
			{
				return value;
			}
			return value.Replace("'", "''");
		}

		#region FormHidingEvent
		public delegate void FormHidingEventHandler(object sender, System.EventArgs e);
		public event FormHidingEventHandler FormHiding;

		/// <summary>
		/// resetChk runs before the subscriber check, so edit state and the timer are cleared even
		/// when nothing is subscribed. Copying FormHiding to a local makes the null test and the
		/// call use the same delegate.
		/// </summary>
		private void FormHidingEventRaise(object sender, System.EventArgs e)
		{
			resetChk();
			FormHidingEventHandler handler = this.FormHiding;
			if (handler != null)
			{
				//画面を終了する旨の通知を送る
				handler(RuntimeHelpers.GetObjectValue(sender), e);
			}
		}
		#endregion

		#region 内部ハンドラー

		private void resetChk()
		{
			// Leaves edit mode by restoring the -1 sentinel. This only resets the flag; the hosted
			// button is not restored and the edited values are not saved, unlike the init_editmode
			// methods.
			visitorListEditRowRepresentPetId = -1;
			if (Wait_Timer_VisitorList != null)
			{
				Wait_Timer_VisitorList.Enabled = false;
			}
		}

		private void btn_home_Click(object sender, System.EventArgs e)
		{
			// Every left-tab handler follows the same order: BeforeModeChange, then a new
			// MDIParentStart.mode, then FormHiding. Subscribers therefore already see the new mode
			// when they are notified.
			global::w.EtcFunction.BeforeModeChange();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;

			FormHidingEventRaise(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void btn_search_lefttab_Click(object sender, System.EventArgs e)
		{
			global::w.EtcFunction.BeforeModeChange();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SEARCH;

			FormHidingEventRaise(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void btn_custinfo_lefttab_Click(object sender, System.EventArgs e)
		{
			global::w.EtcFunction.BeforeModeChange();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_CUSTINFO;

			FormHidingEventRaise(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void btn_reserve_lefttab_Click(object sender, System.EventArgs e)
		{
			global::w.EtcFunction.BeforeModeChange();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_RESERVE;

			FormHidingEventRaise(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void btn_home_MouseLeave(object sender, System.EventArgs e)
		{
			// MouseLeave and MouseMove make the same call with the same colour pair. The image
			// rectangle starts at (7, 8) and is the resource size times MDIParentStart.APPSIZE; a
			// 24 by 24 image with an APPSIZE of 1.5 would be drawn 36 by 36.
			System.Drawing.Bitmap img = EvviZo.My.Resources.Resources.home;
			System.Drawing.RectangleF oImgRect = new System.Drawing.RectangleF(new System.Drawing.PointF(7, 8), new System.Drawing.SizeF(img.Width * MDIParentStart.APPSIZE, img.Height * MDIParentStart.APPSIZE));
			global::w.EtcFunction.DrawImgGradBtn((System.Windows.Forms.Button)sender, (System.Drawing.Image)img, oImgRect, global::w.ac.colorsHomeBtnNormal, global::w.ac.colorsHomeBtnOnMouse);
		}

		private void btn_home_MouseMove(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			System.Drawing.Bitmap img = EvviZo.My.Resources.Resources.home;
			System.Drawing.RectangleF oImgRect = new System.Drawing.RectangleF(new System.Drawing.PointF(7, 8), new System.Drawing.SizeF(img.Width * MDIParentStart.APPSIZE, img.Height * MDIParentStart.APPSIZE));
			global::w.EtcFunction.DrawImgGradBtn((System.Windows.Forms.Button)sender, (System.Drawing.Image)img, oImgRect, global::w.ac.colorsHomeBtnNormal, global::w.ac.colorsHomeBtnOnMouse);
		}

		private void btn_custinfo_MouseLeave(object sender, System.EventArgs e)
		{
			// The designer setters attach this handler and the MouseMove one to all four left-tab
			// buttons. The sender is cast to Button, so only buttons may be wired to them.
			global::w.EtcFunction.DrawGradTabBtn((System.Windows.Forms.Button)sender, global::w.ac.colorsChgBtnNormal, global::w.ac.colorsChgBtnOnMouse, global::w.ac.colorsChgBtnNormalSelect, global::w.ac.colorsChgBtnOnMouseSelect);
		}

		private void btn_custinfo_MouseMove(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			global::w.EtcFunction.DrawGradTabBtn((System.Windows.Forms.Button)sender, global::w.ac.colorsChgBtnNormal, global::w.ac.colorsChgBtnOnMouse, global::w.ac.colorsChgBtnNormalSelect, global::w.ac.colorsChgBtnOnMouseSelect);
		}

		#endregion

		#region 通常メソッド

		//**受付管理一覧再取得
		public void DispVisitorList()
		{
			// IsUseEparkReception chooses the loader for today's list. The DateTime overload
			// further down makes the same choice between DispVisitorList_B and DispVisitorList_A.
			if (!global::w.ClinicSettings.IsUseEparkReception()) {
				LoadVisitorList(DateAndTime.Today);
			} else {
				LoadVisitorListEpark(DateAndTime.Today);
			}
		}

		#region VisitorStatusの値をモードの文字列に
		private string VisitorStatusToString(int status)
		{
			// Maps a stored integer to its display text. A value matching no VisitorStatus member
			// gives an empty string rather than an error: 2 gives STATUS_UNDER_EXAM, while 7 gives
			// an empty string.
			string ret = "";
			switch (status) {
				case (int)VisitorStatus.Out:
					ret = STATUS_OUT;
					break;
				case (int)VisitorStatus.Waiting:
					ret = STATUS_WAITING;
					break;
				case (int)VisitorStatus.Skip:
					ret = STATUS_SKIP;
					break;
				case (int)VisitorStatus.UnderExam:
					ret = STATUS_UNDER_EXAM;
					break;
				case (int)VisitorStatus.EndExam:
					ret = STATUS_END_EXAM;
					break;
			}
			return ret;
		}
		#endregion

		#region 編集モード時、来院ステータスの値変更用
		private string OutputStatusDropDown(int index)
		{
			// Index 0, and any index other than 1 or 2, gives an empty string.
			string ret = "";
			switch (index) {
				case 0:
					ret = "";
					break;
				case 1:
					ret = ((string)global::g.kk.agod());
					break;
				case 2:
					ret = ((string)global::g.kk.agsn());
					break;
			}
			return ret;
		}
		#endregion

		private void RefreshVisitorTable()
		{
			// Always reloads for today, whatever date the grid is showing.
			LoadVisitorTable(DateAndTime.Today);
		}

		private void SetVisitorRepresentCellColor(C1.Win.C1FlexGrid.C1FlexGrid c1fg_)
		{
			// Each visitor takes two grid rows, so the colours alternate per pair. Rows with row
			// mod 4 equal to 0 or 1 get the Alternate colour, and rows with 2 or 3 get Normal.
			// StyleNew creates a row style when none exists, which the later highlight lines rely
			// on when they go through Style.
			int lastrow = c1fg_.Rows.Count - 1;
			for (int row = c1fg_.Rows.Fixed; row <= lastrow; row++) {
				if ((row % 4) == 0 | (row % 4) == 1) {
					c1fg_.Rows[row].StyleNew.BackColor = c1fg_.Styles.Alternate.BackColor;
				} else {
					c1fg_.Rows[row].StyleNew.BackColor = c1fg_.Styles.Normal.BackColor;
				}
			}

			// Picks the pair to highlight. Fewer than 4 rows gives no highlight, and 4 to 7 rows
			// give rows 2 and 3. With 8 or more rows, serial mode uses Count - 4 and the other
			// mode Count - 2; for Count 10 that means rows 6 and 7, or rows 8 and 9.
			if (c1fg_.Rows.Count >= 4) {
				int highlight_first = 2;
				if (c1fg_.Rows.Count >= 8) {
					if (visitorListSerialMode) {
						highlight_first = c1fg_.Rows.Count - 4;
					} else {
						highlight_first = c1fg_.Rows.Count - 2;
					}
				}
				c1fg_.Rows[highlight_first].Style.BackColor = c1fg_.Styles.Highlight.BackColor;
				c1fg_.Rows[highlight_first + 1].Style.BackColor = c1fg_.Styles.Highlight.BackColor;
			}
			// With Custom merging, only ranges added to MergedRanges merge. The header ranges
			// below treat rows 0 and 1 as the two header rows.
			c1fg_.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Custom;

			C1.Win.C1FlexGrid.CellRange r;
			r = c1fg_.GetCellRange(0, 1, 1, 1);
			c1fg_.MergedRanges.Add(r);
			r.Data = global::g.kk.afrl();
			r = c1fg_.GetCellRange(0, 2, 1, 2);
			c1fg_.MergedRanges.Add(r);
			r.Data = global::g.kk.yiw();
			r = c1fg_.GetCellRange(0, 3, 1, 3);
			c1fg_.MergedRanges.Add(r);
			r.Data = global::g.kk.aaur();
			r = c1fg_.GetCellRange(0, 5, 1, 5);
			c1fg_.MergedRanges.Add(r);
			r.Data = global::g.kk.yjw();
			r = c1fg_.GetCellRange(0, 6, 1, 6);
			c1fg_.MergedRanges.Add(r);
			r.Data = global::g.kk.ymj();
			r = c1fg_.GetCellRange(0, 7, 1, 7);
			c1fg_.MergedRanges.Add(r);
			r.Data = global::g.kk.agok();
			r = c1fg_.GetCellRange(0, 8, 1, 8);
			c1fg_.MergedRanges.Add(r);
			r.Data = global::g.kk.agoh();
			r = c1fg_.GetCellRange(0, 9, 1, 9);
			c1fg_.MergedRanges.Add(r);
			r.Data = global::g.kk.afox();
			// Columns 11 and 12 are not merged, so each header row gets its own caption. For
			// column 12, the first range fills both rows and the second then replaces row 1, which
			// ends with the same layout as column 11.
			r = c1fg_.GetCellRange(0, 11, 0, 11);
			r.Data = global::g.kk.abjw();
			r = c1fg_.GetCellRange(1, 11, 1, 11);
			r.Data = global::g.kk.agol();
			r = c1fg_.GetCellRange(0, 12, 1, 12);
			r.Data = global::g.kk.abjx();
			r = c1fg_.GetCellRange(1, 12, 1, 12);
			r.Data = global::g.kk.agol();
			r = c1fg_.GetCellRange(0, 14, 1, 14);
			c1fg_.MergedRanges.Add(r);
			r.Data = global::g.kk.yxb();
			r = c1fg_.GetCellRange(0, 15, 1, 15);
			c1fg_.MergedRanges.Add(r);
			r.Data = global::g.kk.agnl();
			r = c1fg_.GetCellRange(0, 16, 1, 16);
			c1fg_.MergedRanges.Add(r);
			r.Data = ((object)"");

			// Merges each even row with the odd row below it in the single-value columns, so the
			// pair reads as one entry there. Columns 4, 7, 10, 11, 12 and 13 stay split between
			// the two rows. Pairs are taken to start on even rows.
			for (int row = c1fg_.Rows.Fixed; row <= lastrow; row++) {
				if ((row % 2) == 0) {
					r = c1fg_.GetCellRange(row, 1, row + 1, 1);
					c1fg_.MergedRanges.Add(r);
					r = c1fg_.GetCellRange(row, 2, row + 1, 2);
					c1fg_.MergedRanges.Add(r);
					r = c1fg_.GetCellRange(row, 3, row + 1, 3);
					c1fg_.MergedRanges.Add(r);
					r = c1fg_.GetCellRange(row, 5, row + 1, 5);
					c1fg_.MergedRanges.Add(r);
					r = c1fg_.GetCellRange(row, 6, row + 1, 6);
					c1fg_.MergedRanges.Add(r);
					r = c1fg_.GetCellRange(row, 8, row + 1, 8);
					c1fg_.MergedRanges.Add(r);
					r = c1fg_.GetCellRange(row, 9, row + 1, 9);
					c1fg_.MergedRanges.Add(r);
					r = c1fg_.GetCellRange(row, 14, row + 1, 14);
					c1fg_.MergedRanges.Add(r);
					r = c1fg_.GetCellRange(row, 15, row + 1, 15);
					c1fg_.MergedRanges.Add(r);
					r = c1fg_.GetCellRange(row, 16, row + 1, 16);
					c1fg_.MergedRanges.Add(r);
				}
			}
		}

		//**キー操作
		private void c1fg_visitor_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			// Moves the cursor a whole pair at a time. Down on an even main row jumps two rows,
			// from 4 to 6 when Count is 10, but not from 8 because 10 is not below 10. Up on an
			// odd sub row jumps back two, from 5 to 3 when Fixed is 2. From row 3 the target, 1,
			// is not above Fixed, so the grid's own one-row move runs.
			C1.Win.C1FlexGrid.C1FlexGrid c1fg = ((C1.Win.C1FlexGrid.C1FlexGrid)sender);

			if ((e.KeyCode == System.Windows.Forms.Keys.Down) && ((c1fg.Row % 2) == 0) && (c1fg.Row + 2 < c1fg.Rows.Count)) {
				e.Handled = true;
				c1fg.Row = c1fg.Row + 2;
			}
			if ((e.KeyCode == System.Windows.Forms.Keys.Up) && ((c1fg.Row % 2) == 1) && (c1fg.Row - 2 > c1fg.Rows.Fixed)) {
				e.Handled = true;
				c1fg.Row = c1fg.Row - 2;
			}
		}

		//**描画イベント
		private void c1fg_visitor_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid c1fg = ((C1.Win.C1FlexGrid.C1FlexGrid)sender);
			// Fixed rows and fixed columns keep the styles the grid gives them.
			if (e.Row < c1fg.Rows.Fixed || e.Col < c1fg.Cols.Fixed) {
				return;
			}

			if (visitorListSerialMode) {
				string colName = c1fg.Cols[e.Col].Name;
				// A row counts as selected when it is the cursor row, or when it is even and the
				// cursor is on the odd row just below it. With the cursor on row 7, rows 6 and 7
				// are highlighted; with the cursor on row 6, only row 6 is.
				if (Operators.CompareString(colName, (string)global::g.kk.yiw(), false) == 0) {
					// 順番
					if (e.Row == c1fg.Row || (e.Row % 2) == 0 && (e.Row == c1fg.Row - 1)) {
						e.Style = c1fg.Styles[VISITOR_ROW_STYLE_HIGHLIGHT];
					} else {
						// Unselected rows follow the same four-row cycle as
						// SetVisitorRepresentCellColor: mod 0 or 1 takes the NORMAL key, and mod 2
						// or 3 takes the WAITING key.
						switch (e.Row % 4) {
							case 0:
							case 1:
								e.Style = c1fg.Styles[VISITOR_ROW_STYLE_NORMAL];
								break;
							case 2:
							case 3:
								e.Style = c1fg.Styles[VISITOR_ROW_STYLE_WAITING];
								break;
						}
					}
				} else if (Operators.CompareString(colName, (string)global::g.kk.agoh(), false) == 0 || Operators.CompareString(colName, (string)global::g.kk.agnk(), false) == 0) {
					// 受付プラス、クリアボタン
					if (e.Row == c1fg.Row || (e.Row % 2) == 0 && (e.Row == c1fg.Row - 1)) {
						e.Style = c1fg.Styles.Highlight;
					} else {
						switch (e.Row % 4) {
							case 0:
							case 1:
								e.Style = c1fg.Styles.Alternate;
								break;
							case 2:
							case 3:
								e.Style = c1fg.Styles.Normal;
								break;
						}
					}
				} else if (Operators.CompareString(colName, (string)global::g.kk.agok(), false) == 0) {
					// 受付状態
					if ((e.Row % 2) == 0) {
						// Only a main row's text is compared with the five status strings, and
						// text matching none of them keeps the default style. Sub rows get the 従行
						// style only when their text equals one fixed fragment.
						string text = e.Text;
						if (Operators.CompareString(text, STATUS_WAITING, false) == 0) {
							e.Style = c1fg.Styles[VISITOR_ROW_STYLE_T_累_10分以上待ち];
						} else if (Operators.CompareString(text, STATUS_SKIP, false) == 0) {
							e.Style = c1fg.Styles[VISITOR_ROW_STYLE_T_累_20分以上待ち];
						} else if (Operators.CompareString(text, STATUS_UNDER_EXAM, false) == 0) {
							e.Style = c1fg.Styles[VISITOR_ROW_STYLE_T_累_30分以上待ち];
						} else if (Operators.CompareString(text, STATUS_END_EXAM, false) == 0) {
							e.Style = c1fg.Styles[VISITOR_ROW_STYLE_T_累_40分以上待ち];
						} else if (Operators.CompareString(text, STATUS_OUT, false) == 0) {
							e.Style = c1fg.Styles[VISITOR_ROW_STYLE_T_累_Vｺｰﾅｰ];
						}
					} else if (Operators.CompareString(e.Text, (string)global::g.kk.afoy(), false) == 0) {
						e.Style = c1fg.Styles[VISITOR_ROW_STYLE_T_累_従行];
					}
				}
			} else if (e.Row == c1fg.Row || (e.Row % 2) == 0 && (e.Row == c1fg.Row - 1)) {
				// 現在行、現在行の主行
				e.Style = c1fg.Styles.Highlight;
			}
		}

		//**フォーカス表示
		private void c1fg_visitor_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			// Repositions every hosted button on each paint, so the buttons follow scrolling,
			// resizing and row moves. UpdatePosition hides a button whose cell is off screen.
			foreach (HostedButtonControl btn_stop in m_oHostedButtonControlListVisitorList)
			{
				btn_stop.UpdatePosition();
			}
		}

		private void c1fg_visitor_BeforeMouseDown(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid c1fg = ((C1.Win.C1FlexGrid.C1FlexGrid)sender);

			if (!visitorListSerialMode) {
				return;
			}

			// Any click outside the pair being edited ends edit mode before the grid handles the
			// click. Clicks on fixed rows, or on the last two rows (row greater than Count - 3),
			// always end it. A click on a row whose id column equals the stored edit id keeps it.
			int row = c1fg.MouseRow;
			if (isRowEditMode())
			{
				// 編集画面状態である
				if (row < c1fg.Rows.Fixed || row > c1fg.Rows.Count - 3)
				{
					// 行がフィックスドか、一番最後の二行である
				}
				else if (Conversions.ToInteger(c1fg.Rows[row][(string)global::g.kk.agna()]) == visitorListEditRowRepresentPetId)
				{
					// クリックした行の主行が編集行と一致する
					return;
				}
				// Reached for every click in edit mode except a click inside the edited pair.
				visitorListFinishEditMode();
			}
		}

		//**編集モード判定
		private bool isRowEditMode()
		{
			// Edit mode is defined only by the sentinel; the grid's AllowEditing flag is not
			// consulted.
			bool ret = false;
			if (visitorListEditRowRepresentPetId != -1)
			{
				ret = true;
			}
			return ret;
		}

		//**変更用メソッド
		private void changePetStatus(int visitor_id, string karte_no, string pet_text)
		{
			try {
				// The text is cut by GetLeftBString to 50 before it is escaped. The update targets
				// one visitor row by id and writes both the karte number and the text. On an error
				// the message box appears and ShowNotice is skipped.
				pet_text = global::w.EtcFunction.GetLeftBString(pet_text, 50);
				using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
				{
					con.Open();
					string SQL = ((string)global::g.kk.yyj()) + global::w.ac.TBL_VISITOR;
					SQL = SQL + ((string)global::g.kk.agsg()) + SqlText(karte_no) + ((string)global::g.kk.ydw());
					SQL = SQL + ((string)global::g.kk.agsh()) + SqlText(pet_text) + ((string)global::g.kk.ydw());
					SQL = SQL + ((string)global::g.kk.agnw()) + Conversions.ToString(visitor_id);
					SqlCommand sql_com = new SqlCommand(SQL, con);
					sql_com.ExecuteNonQuery();
					con.Close();
				}
				global::w.EtcFunction.ShowNotice(((string)global::g.kk.agsi()));
			} catch (Exception ex) {
				System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()));
			}
		}

		private void VisitorListReload_at_AddButton()
		{
			// Collects today's reservations that are not already in the visitor cache, matched by
			// karte number against m_vTblVisitorList_All, so that cache must be loaded first. With
			// no reservations the result stays a new DataTable without columns. Otherwise Clone
			// gives it the reservation schema before ImportRow copies the unmatched rows.
			m_vTblVisitorList_AddButton = new DataTable();
			string workStr = ((string)global::g.kk.ypv()) + global::w.ac.TBL_RESERVE;
			workStr = workStr + ((string)global::g.kk.aaqh());
			workStr = workStr + DateAndTime.Today.ToString(((string)global::g.kk.ydn()));
			workStr = workStr + ((string)global::g.kk.agsf());
			SqlDataAdapter SQL = new SqlDataAdapter(workStr, global::w.ac.ConnectionString1);
			DataTable tmpDataTable = new DataTable();
			SQL.Fill(tmpDataTable);
			if (tmpDataTable.Rows.Count > 0) {
				m_vTblVisitorList_AddButton = tmpDataTable.Clone();
				foreach (DataRow tmpDataRow in tmpDataTable.Rows)
				{
					DataRow[] Rows = m_vTblVisitorList_All.Select(((string)global::g.kk.adtq()) + Conversions.ToString(tmpDataRow[(string)global::g.kk.yhm()]) + ((string)global::g.kk.ydw()));
					if (Rows.Length == 0)
					{
						m_vTblVisitorList_AddButton.ImportRow(tmpDataRow);
					}
				}
			}
		}

		#region Vコーナー再読み込みボタン
		private void btn_reload_visitor_Click(object sender, System.EventArgs e)
		{
			// Reloads today's list by the same route as any other refresh, whichever reception
			// mode is configured.
			DispVisitorList();
		}
		#endregion

		private bool ExistsPetKarteNo(string karte_no)
		{
			// Every failure, connection errors included, is swallowed and reported as false, so
			// false does not prove that the karte number is unused.
			bool ret = false;
			using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
			{
				try
				{
					con.Open();
					string SQL = ((string)global::g.kk.yxz()) + global::w.ac.TBL_PETDATA + ((string)global::g.kk.aate()) + SqlText(karte_no) + ((string)global::g.kk.aapp());
					SqlCommand sql_com = new SqlCommand(SQL, con);
					ret = Conversions.ToInteger(sql_com.ExecuteScalar()) > 0;
				}
				catch (Exception)
				{
				}
				finally
				{
					con.Close();
				}
			}
			return ret;
		}

		private void DialogVisitorStatusEdit_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			DialogVisitorStatusEdit dlg = (DialogVisitorStatusEdit)sender;
			// select_action decides how far the visitor is wound back, and any other value does
			// nothing. Case 1 clears three fields and sets Waiting, case 2 clears two and sets
			// UnderExam, and case 3 clears one and sets EndExam. SetVisitorExamStart writes 2
			// after the same fragment that ChangeVisitorStatusById follows with the status, so the
			// later call sets the final value.
			switch ((int)dlg.select_action) {
				case 1:
					SetVisitorExamStart(dlg.visitor_id, "");
					SetVisitorTimeA(dlg.visitor_id, "");
					SetVisitorTimeC(dlg.visitor_id, "");
					ChangeVisitorStatusById(dlg.visitor_id, VisitorStatus.Waiting);
					RedrawVisitorList();
					break;
				case 2:
					SetVisitorTimeA(dlg.visitor_id, "");
					SetVisitorTimeC(dlg.visitor_id, "");
					ChangeVisitorStatusById(dlg.visitor_id, VisitorStatus.UnderExam);
					RedrawVisitorList();
					break;
				case 3:
					SetVisitorTimeC(dlg.visitor_id, "");
					ChangeVisitorStatusById(dlg.visitor_id, VisitorStatus.EndExam);
					RedrawVisitorList();
					break;
			}
		}

		private void ChangeVisitorStatusById(int visitor_id, VisitorStatus status)
		{
			try {
				using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
				{
					con.Open();
					string SQL = ((string)global::g.kk.yyj()) + global::w.ac.TBL_VISITOR;
					// The enum's integer is what gets stored, so Out is written as -1. No
					// timestamp column is touched here, unlike in ChangeVisitorStatus.
					SQL = SQL + ((string)global::g.kk.agqt()) + Conversions.ToString((int)status);
					SQL = SQL + ((string)global::g.kk.agnw()) + Conversions.ToString(visitor_id);
					SqlCommand sql_com = new SqlCommand(SQL, con);
					sql_com.ExecuteNonQuery();
					con.Close();
				}
			} catch (Exception ex) {
				System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()));
			}
		}

		private void OpenConsultHistory(int visitor_id, bool underExam = true)
		{
			// Stops at once when EtcFunction.xhk() is false. Otherwise the status is set first,
			// then the karte is selected and shown, the mode changes, and FormHiding is raised
			// with null EventArgs. An empty karte number from GetKarteNoByVisitorId is passed on
			// unchanged.
			if (!global::w.EtcFunction.xhk()) {
				return;
			}
			string karte_no = GetKarteNoByVisitorId(visitor_id);
			if (underExam) {
				ChangeVisitorStatusById(visitor_id, VisitorStatus.UnderExam);
			}
			global::EvviZo.My.MyProject.Forms.MDIParentStart.SelectKarte(karte_no);
			global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormCustInfo.ShowCustomerByKarteNo(karte_no);
			global::w.EtcFunction.SetNextKarteNo(karte_no);
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_CONSULTHISTORY;
			FormHidingEventRaise(this, null);
		}

		private void AddHospFromVisitor(int visitor_id)
		{
			// The karte lookup reads m_vTblVisitorList_All, while the row data comes from
			// m_vTblVisitorList, so the visitor must be present in both caches. Null database
			// values become -1 for ids and empty strings for text.
			string karte_no = GetKarteNoByVisitorId(visitor_id);
			if (Operators.CompareString(karte_no, "", false) == 0) {
				return;
			}
			DataRow[] rows = m_vTblVisitorList.Select(((string)global::g.kk.agnq()) + Conversions.ToString(visitor_id));
			if (rows.Length == 0) {
				return;
			}
			DataRow row = rows[0];
			DialogHospAddEdit.HospDataSet hosp = new DialogHospAddEdit.HospDataSet();
			hosp.hosp_id = -1;
			hosp.customer_id = !Information.IsDBNull(row[(string)global::g.kk.abrv()]) ? Conversions.ToInteger(row[(string)global::g.kk.abrv()]) : -1;
			hosp.pet_id = !Information.IsDBNull(row[(string)global::g.kk.yha()]) ? Conversions.ToInteger(row[(string)global::g.kk.yha()]) : -1;
			hosp.karte_no = Conversions.ToString(row[(string)global::g.kk.yhm()]);
			hosp.cust_name = !Information.IsDBNull(row[(string)global::g.kk.agns()]) ? Conversions.ToString(row[(string)global::g.kk.agns()]) : "";
			hosp.tel = !Information.IsDBNull(row[(string)global::g.kk.acqs()]) ? Conversions.ToString(row[(string)global::g.kk.acqs()]) : "";
			hosp.pet_name = !Information.IsDBNull(row[(string)global::g.kk.agnt()]) ? Conversions.ToString(row[(string)global::g.kk.agnt()]) : "";
			hosp.pet_kind = !Information.IsDBNull(row[(string)global::g.kk.agny()]) ? Conversions.ToString(row[(string)global::g.kk.agny()]) : "";
			hosp.hosp_date = "";
			hosp.dischg_date = "";
			hosp.is_plan = false;
			hosp.hosp_type = "";
			hosp.cage_no = "";
			hosp.notes = "";
			hosp.deposits = "";
			hosp.a = "";
			DialogHospAddEdit dlg = new DialogHospAddEdit(hosp);
			// Both the hospital cache and the visitor list are reloaded only after the dialog
			// returns OK and InsertHosp reports success.
			if (dlg.ShowDialog() == System.Windows.Forms.DialogResult.OK && InsertHosp(hosp)) {
				global::w.EtcFunction.ShowNotice(hosp.pet_name + ((string)global::g.kk.agnz()));
				get_HospList();
				DispVisitorList();
			}
		}

		private bool InsertHosp(DialogHospAddEdit.HospDataSet hosp)
		{
			bool ret;
			string SQL = "";
			// Inserts the hospital row inside a transaction. When there is a pet id and hosp_date
			// is today or earlier, it also makes sure the pet has a visitor row for that date.
			SQL = SQL + ((string)global::g.kk.zej()) + global::w.ac.TBL_HOSP;
			SQL = SQL + ((string)global::g.kk.aarr());
			SQL = SQL + ((string)global::g.kk.zgd());
			SQL = SQL + ((string)global::g.kk.zge());
			SQL = SQL + ((string)global::g.kk.agrt());
			SQL = SQL + ((string)global::g.kk.agru());
			SQL = SQL + ((string)global::g.kk.agrv());
			SQL = SQL + ((string)global::g.kk.agrw());
			SQL = SQL + ((string)global::g.kk.agrx());
			SQL = SQL + ((string)global::g.kk.agry());
			SQL = SQL + ((string)global::g.kk.agrz());
			SQL = SQL + ((string)global::g.kk.agsa());
			SQL = SQL + ((string)global::g.kk.agsb());
			SQL = SQL + ((string)global::g.kk.agsc());
			SQL = SQL + ((string)global::g.kk.agsd());
			SQL = SQL + ((string)global::g.kk.agse());
			SQL = SQL + ((string)global::g.kk.ycw());
			SQL = SQL + ((string)global::g.kk.agiq());
			SQL = SQL + ((string)global::g.kk.yht()) + Conversions.ToString(hosp.customer_id);
			SQL = SQL + ((string)global::g.kk.ypo()) + Conversions.ToString(hosp.pet_id);
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(hosp.karte_no) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(hosp.cust_name) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(hosp.tel) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(hosp.pet_name) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(hosp.pet_kind) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(hosp.hosp_type) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(hosp.cage_no) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(hosp.hosp_date) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(hosp.dischg_date) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.ypo()) + Conversions.ToString(hosp.is_plan ? 1 : 0);
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(hosp.notes) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(hosp.deposits) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(hosp.a) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.ytg());

			using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
			{
				con.Open();
				SqlCommand com = con.CreateCommand();
				com.Transaction = con.BeginTransaction();
				try {
					com.CommandText = SQL;
					com.ExecuteNonQuery();
					if (hosp.pet_id != -1) {
						// DateDiff from today to hosp_date is 0 for today and negative for past
						// dates, so only those reach the visitor check; a date tomorrow gives 1
						// and is skipped. An empty or unparsable hosp_date makes ToDate throw,
						// which rolls back the hospital insert as well.
						int days = (int)DateAndTime.DateDiff(DateInterval.Day, DateAndTime.Today, Conversions.ToDate(hosp.hosp_date));
						if (days <= 0) {
							com.CommandText = ((string)global::g.kk.yxz()) + global::w.ac.TBL_VISITOR + ((string)global::g.kk.ypz()) + Conversions.ToString(hosp.pet_id) + ((string)global::g.kk.abcv()) + SqlText(hosp.hosp_date) + ((string)global::g.kk.aapp());
							if (Conversions.ToInteger(com.ExecuteScalar()) == 0) {
								// AddVisitorFromPetId opens its own connection and commits on its
								// own. Its visitor row is therefore not undone by a rollback of
								// this transaction.
								AddVisitorFromPetId(hosp.pet_id, hosp.hosp_date);
							}
						}
					}
					com.Transaction.Commit();
					ret = true;
				} catch (Exception ex) {
					com.Transaction.Rollback();
					System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
					ret = false;
				}
				con.Close();
			}
			return ret;
		}

		#region -- 現在選択行をカバーするbuttonの作成処理
		private void change_editmode_ChangeButton(string name, C1.Win.C1FlexGrid.C1FlexGrid c1fg_)
		{
			// Finds the hosted button in the agnk-named column whose row equals RowSel or the row
			// above it, so a selection on either row of a pair finds that pair's button. A
			// matching button must exist in m_oHostedButtonControlListVisitorList.
			c1fg_.AllowEditing = true;
			System.Windows.Forms.Button editModeButton = null;

			foreach (HostedButtonControl el in m_oHostedButtonControlListVisitorList)
			{
				if ((el.row.Index == c1fg_.RowSel | el.row.Index == c1fg_.RowSel - 1) & el.col.Name.Equals((string)global::g.kk.agnk()))
				{
					editModeButton = (System.Windows.Forms.Button)el.control;
					break;
				}
			}
			editModeButton.Text = ((string)global::g.kk.agno());
			editModeButton.BackgroundImage = null;
			// The old handler is removed before the new one is added, so repeated calls do not
			// stack Click handlers on the button.
			editModeButton.Click -= btn_Exit_Click;
			editModeButton.Click += btn_Change_Click;
			// The button's Tag becomes the edit id that BeforeMouseDown compares with each row's
			// id column.
			visitorListEditRowRepresentPetId = Conversions.ToInteger(editModeButton.Tag);

			global::w.EtcFunction.ShowNotice(name + ((string)global::g.kk.agnp()));
		}
		#endregion

		#region -- 編集モード解除、元に戻す処理
		private void init_editmode_ChangeButton(C1.Win.C1FlexGrid.C1FlexGrid c1fg)
		{
			// Leaves edit mode, restores the stop-icon button with its exit handler, and saves the
			// pair's values.
			c1fg.AllowEditing = false;
			System.Windows.Forms.Button editModeButton = null;

			foreach (HostedButtonControl el in m_oHostedButtonControlListVisitorList)
			{
				if ((el.row.Index == c1fg.RowSel | el.row.Index == c1fg.RowSel - 1) & el.col.Name.Equals((string)global::g.kk.agnk()))
				{
					editModeButton = (System.Windows.Forms.Button)el.control;
					break;
				}
			}
			editModeButton.Text = "";
			editModeButton.BackgroundImage = global::EvviZo.My.Resources.Resources.icon_stop;
			editModeButton.Click -= btn_Change_Click;
			editModeButton.Click += btn_Exit_Click;
			visitorListEditRowRepresentPetId = -1;
			c1fg.AllowEditing = false;
			int primaryRow;
			// The values are read from the main row: an odd cursor row steps back one, so cursor
			// row 7 reads row 6.
			if (c1fg.Row % 2 != 0)
			{
				primaryRow = c1fg.Row - 1;
			}
			else
			{
				primaryRow = c1fg.Row;
			}
			string tmpKarteNo = Conversions.ToString(c1fg.Rows[primaryRow][(string)global::g.kk.yxb()]);
			// A karte cell equal to the xtr fragment is saved as an empty string. The visitor id
			// comes from the Tag of the same button that was restored.
			if (Operators.CompareString(tmpKarteNo, ((string)global::g.kk.xtr()), false) == 0)
			{
				tmpKarteNo = "";
			}
			string tmpPetId = Conversions.ToString(c1fg.Rows[primaryRow][(string)global::g.kk.agnl()]);
			int visitor_id = Conversions.ToInteger(editModeButton.Tag);

			changePetStatus(visitor_id, tmpKarteNo, tmpPetId);
		}
		#endregion

		private void AddVisitorNewCustomer()
		{
			// Adds a brand-new customer with pets and creates today's visitors for them, then runs
			// the optional outputs. A cancelled dialog or a failed registration ends here with
			// nothing else run.
			DialogVisitorAddCustPet dlg = new DialogVisitorAddCustPet(true);
			if (dlg.ShowDialog(this) != System.Windows.Forms.DialogResult.OK) {
				return;
			}
			bool listFlag = global::w.ClinicSettings.IsUseSugodaseCR();
			// Clearing before registration means OutputSugodaseCR later receives only the karte
			// numbers created by this add.
			if (listFlag) {
				AddedKarteNoList_at_AddButton.Clear();
			}
			if (!RegisterNewCustomer(dlg.cust_no, dlg.cust_name_family, dlg.cust_name_first, dlg.pet_name_list)) {
				return;
			}
			DispVisitorList();
			global::w.EtcFunction.ShowNotice(((string)global::g.kk.agrq()));
			if (listFlag) {
				global::w.EtcFunction.OutputSugodaseCR(AddedKarteNoList_at_AddButton);
			}
			if (global::w.ClinicSettings.IsUseLaboQualCR()) {
				global::w.EtcFunction.OutputLaboQualCR(dlg.cust_no);
			}
			if (global::w.ClinicSettings.IsUsePeppy()) {
				// Pets are looked up by customer number. Each pet id is sent with a 10 ms pause
				// between calls, and any failure silently ends the loop.
				try {
					DataTable tbl = new DataTable();
					string SQL = ((string)global::g.kk.aaty()) + global::w.ac.TBL_PETDATA + ((string)global::g.kk.aaqe()) + SqlText(dlg.cust_no) + ((string)global::g.kk.aapp());
					using (SqlDataAdapter adapter = new SqlDataAdapter(SQL, global::w.ac.ConnectionString1))
					{
						adapter.Fill(tbl);
					}
					foreach (DataRow row in tbl.Rows)
					{
						global::w.EtcFunction.OutputPeppy(Conversions.ToInteger(row[(string)global::g.kk.yha()]));
						System.Threading.Thread.Sleep(10);
					}
				} catch (Exception) {
				}
			}
			if (global::w.ClinicSettings.IsUseRecordInfoFile()) {
				try {
					// Uses the same customer-number lookup as the Peppy block. Each pet gets its
					// own CreateRecordInfoFile call with the argument 1 and a 10 ms pause.
					DataTable tbl = new DataTable();
					string SQL = ((string)global::g.kk.aaty()) + global::w.ac.TBL_PETDATA + ((string)global::g.kk.aaqe()) + SqlText(dlg.cust_no) + ((string)global::g.kk.aapp());
					using (SqlDataAdapter adapter = new SqlDataAdapter(SQL, global::w.ac.ConnectionString1))
					{
						adapter.Fill(tbl);
					}
					foreach (DataRow row in tbl.Rows)
					{
						global::w.EtcFunction.CreateRecordInfoFile(Conversions.ToInteger(row[(string)global::g.kk.yha()]), 1);
						System.Threading.Thread.Sleep(10);
					}
				} catch (Exception) {
				}
			}
		}

		private bool RegisterNewCustomer(string cust_no, string cust_name_family, string cust_name_first, List<string> pet_name_list)
		{
			// Runs every write in one transaction on one command: customer insert, optional flag
			// update, pet inserts, visitor rows and the last-visit stamp. Any exception rolls all
			// of it back and returns false without a message.
			bool ret = false;
			using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
			{
				SqlCommand com = con.CreateCommand();
				con.Open();
				com.Transaction = con.BeginTransaction();
				try {
					// One timestamp string is reused for the customer and pet inserts, so they
					// share the same creation time.
					string now = DateAndTime.Now.ToString((string)global::g.kk.zfl());
					com.CommandText = global::w.EtcFunction.BuildCustomerInsertSql(com, cust_no, cust_name_family, cust_name_first, now);
					com.CommandText = com.CommandText + ((string)global::g.kk.yyi());
					// ExecuteScalar runs the insert with the yyi fragment appended, and its result
					// is used as the customer id for every later statement.
					int customer_id = Conversions.ToInteger(com.ExecuteScalar());

					bool flagA = false;
					bool flagB = false;
					// Two flags are read from the first row the query returns. With no rows both
					// stay false and the customer update is skipped.
					com.CommandText = ((string)global::g.kk.agrk()) + global::w.ac.y + ((string)global::g.kk.agrl()) + global::w.ac.MST_DM_USERDEF + ((string)global::g.kk.yqa());
					using (DataTable tbl = new DataTable())
					{
						tbl.Load(com.ExecuteReader());
						if (tbl.Rows.Count > 0) {
							flagA = Conversions.ToBoolean(tbl.Rows[0][(string)global::g.kk.agrm()]);
							flagB = Conversions.ToBoolean(tbl.Rows[0][(string)global::g.kk.agrn()]);
						}
					}
					if (flagA || flagB) {
						string SQL = ((string)global::g.kk.yyj()) + global::w.ac.TBL_CUSTDATA + ((string)global::g.kk.agro());
						SQL = SQL + (flagA ? (string)global::g.kk.zaf() : (string)global::g.kk.ylh());
						SQL = SQL + ((string)global::g.kk.agrp());
						SQL = SQL + (flagB ? (string)global::g.kk.zaf() : (string)global::g.kk.ylh());
						SQL = SQL + ((string)global::g.kk.aaqf()) + Conversions.ToString(customer_id) + ((string)global::g.kk.yqa());
						com.CommandText = SQL;
						com.ExecuteNonQuery();
					}

					List<VisitorDataSet> visitors = new List<VisitorDataSet>();
					List<string> karteNos = new List<string>();
					// Pets are numbered from 1 in list order: cust_no, then the yif fragment, then
					// idx + 1 formatted with zfk. The numbers go into
					// AddedKarteNoList_at_AddButton before any pet insert, but on failure the
					// caller returns before reading the list.
					for (int idx = 0; idx <= pet_name_list.Count - 1; idx++) {
						string karte_no = cust_no + ((string)global::g.kk.yif()) + (idx + 1).ToString((string)global::g.kk.zfk());
						karteNos.Add(karte_no);
						AddedKarteNoList_at_AddButton.Add(karte_no);
					}
					for (int idx = 0; idx <= pet_name_list.Count - 1; idx++) {
						com.CommandText = global::w.EtcFunction.BuildPetInsertSql(com, customer_id, karteNos[idx], pet_name_list[idx], now);
						com.CommandText = com.CommandText + ((string)global::g.kk.yyi());
						int pet_id = Conversions.ToInteger(com.ExecuteScalar());
						VisitorDataSet visitor = new VisitorDataSet();
						visitor.customer_id = customer_id;
						visitor.pet_id = pet_id;
						visitor.karte_no = karteNos[idx];
						visitor.cust_name = cust_name_family + ((string)global::g.kk.xtr()) + cust_name_first;
						visitor.tel = "";
						visitor.pet_name = pet_name_list[idx];
						visitors.Add(visitor);
					}
					// All visitor inserts are sent as one batch. An empty pet list gives empty
					// command text, ExecuteNonQuery then throws, and the customer insert is rolled
					// back with it.
					com.CommandText = BuildInsertVisitorSql(visitors);
					com.ExecuteNonQuery();

					string updSql = ((string)global::g.kk.yyj()) + global::w.ac.TBL_CUSTDATA;
					updSql = updSql + ((string)global::g.kk.agis()) + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + ((string)global::g.kk.ydw());
					updSql = updSql + ((string)global::g.kk.agit()) + DateAndTime.Now.ToString((string)global::g.kk.zfl()) + ((string)global::g.kk.ydw());
					updSql = updSql + ((string)global::g.kk.aaqf()) + Conversions.ToString(customer_id);
					com.CommandText = updSql;
					com.ExecuteNonQuery();
					com.Transaction.Commit();
					ret = true;
				} catch (Exception) {
					com.Transaction.Rollback();
					ret = false;
				}
				con.Close();
			}
			return ret;
		}

		private void AddVisitorExistingCustomer()
		{
			// Follows the same flow as AddVisitorNewCustomer, but adds pets to an existing
			// customer chosen in the dialog. dlg.customer_id is converted to an integer at each
			// use.
			DialogVisitorAddCustPet dlg = new DialogVisitorAddCustPet(false);
			if (dlg.ShowDialog(this) != System.Windows.Forms.DialogResult.OK) {
				return;
			}
			bool listFlag = global::w.ClinicSettings.IsUseSugodaseCR();
			if (listFlag) {
				AddedKarteNoList_at_AddButton.Clear();
			}
			if (!RegisterPetsForCustomer(Conversions.ToInteger(dlg.customer_id), dlg.cust_no, dlg.pet_name_list)) {
				return;
			}
			int customer_id = Conversions.ToInteger(dlg.customer_id);
			// When HasVisitMemo is true, the dialog is hidden and the list refreshed before the
			// memo list opens. Otherwise the notice is shown before the refresh.
			if (global::w.EtcFunction.HasVisitMemo(customer_id)) {
				dlg.Visible = false;
				DispVisitorList();
				global::w.EtcFunction.ShowVisitMemoList(customer_id);
				global::w.EtcFunction.ShowNotice(((string)global::g.kk.agrj()));
			} else {
				global::w.EtcFunction.ShowNotice(((string)global::g.kk.agrj()));
				DispVisitorList();
			}
			if (listFlag) {
				global::w.EtcFunction.OutputSugodaseCR(AddedKarteNoList_at_AddButton);
			}
			if (global::w.ClinicSettings.IsUseLaboQualCR()) {
				global::w.EtcFunction.OutputLaboQualCR(Conversions.ToInteger(dlg.customer_id));
			}
			if (global::w.ClinicSettings.IsUsePeppy()) {
				try {
					DataTable tbl = new DataTable();
					// The Peppy lookup filters pets by customer id, while the record-file lookup
					// below filters by customer number.
					string SQL = ((string)global::g.kk.aaty()) + global::w.ac.TBL_PETDATA + ((string)global::g.kk.aaqf()) + Conversions.ToString(Conversions.ToInteger(dlg.customer_id)) + ((string)global::g.kk.yqa());
					using (SqlDataAdapter adapter = new SqlDataAdapter(SQL, global::w.ac.ConnectionString1))
					{
						adapter.Fill(tbl);
					}
					foreach (DataRow row in tbl.Rows)
					{
						global::w.EtcFunction.OutputPeppy(Conversions.ToInteger(row[(string)global::g.kk.yha()]));
						System.Threading.Thread.Sleep(10);
					}
				} catch (Exception) {
				}
			}
			if (global::w.ClinicSettings.IsUseRecordInfoFile()) {
				try {
					DataTable tbl = new DataTable();
					string SQL = ((string)global::g.kk.aaty()) + global::w.ac.TBL_PETDATA + ((string)global::g.kk.aaqe()) + SqlText(dlg.cust_no) + ((string)global::g.kk.aapp());
					using (SqlDataAdapter adapter = new SqlDataAdapter(SQL, global::w.ac.ConnectionString1))
					{
						adapter.Fill(tbl);
					}
					foreach (DataRow row in tbl.Rows)
					{
						global::w.EtcFunction.CreateRecordInfoFile(Conversions.ToInteger(row[(string)global::g.kk.yha()]), 1);
						System.Threading.Thread.Sleep(10);
					}
				} catch (Exception) {
				}
			}
		}

		private bool RegisterPetsForCustomer(int customer_id, string cust_no, List<string> pet_name_list)
		{
			bool ret = false;
			string cust_name = "";
			string tel = "";
			// The customer's name and phone are read before the transaction opens, so they are not
			// part of it. customer_id must match an existing row, because Rows[0] is read without
			// a check.
			using (SqlDataAdapter adapter = new SqlDataAdapter(((string)global::g.kk.ypv()) + global::w.ac.TBL_CUSTDATA + ((string)global::g.kk.aaqf()) + Conversions.ToString(customer_id), global::w.ac.ConnectionString1))
			{
				DataTable tbl = new DataTable();
				adapter.Fill(tbl);
				cust_name = Conversions.ToString(tbl.Rows[0][(string)global::g.kk.zqk()]) + ((string)global::g.kk.xtr()) + Conversions.ToString(tbl.Rows[0][(string)global::g.kk.zql()]);
				tel = !Information.IsDBNull(tbl.Rows[0][(string)global::g.kk.aauk()]) ? Conversions.ToString(tbl.Rows[0][(string)global::g.kk.aauk()]) : "";
			}

			using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
			{
				SqlCommand com = con.CreateCommand();
				con.Open();
				com.Transaction = con.BeginTransaction();
				try {
					string now = DateAndTime.Now.ToString((string)global::g.kk.zfl());
					List<VisitorDataSet> visitors = new List<VisitorDataSet>();
					// Karte numbers continue after the customer's existing pets.
					// GetNextKarteNoList runs its own query outside this transaction.
					List<string> karteNos = GetNextKarteNoList(customer_id, cust_no, pet_name_list.Count);
					for (int idx = 0; idx <= pet_name_list.Count - 1; idx++) {
						string karte_no = karteNos[idx];
						com.CommandText = global::w.EtcFunction.BuildPetInsertSql(com, customer_id, karteNos[idx], pet_name_list[idx], now);
						com.CommandText = com.CommandText + ((string)global::g.kk.yyi());
						int pet_id = Conversions.ToInteger(com.ExecuteScalar());
						VisitorDataSet visitor = new VisitorDataSet();
						visitor.customer_id = customer_id;
						visitor.pet_id = pet_id;
						visitor.karte_no = karteNos[idx];
						visitor.cust_name = cust_name;
						visitor.tel = tel;
						visitor.pet_name = pet_name_list[idx];
						visitors.Add(visitor);
						AddedKarteNoList_at_AddButton.Add(karte_no);
					}
					com.CommandText = BuildInsertVisitorSql(visitors);
					com.ExecuteNonQuery();

					string updSql = ((string)global::g.kk.yyj()) + global::w.ac.TBL_CUSTDATA;
					updSql = updSql + ((string)global::g.kk.agis()) + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + ((string)global::g.kk.ydw());
					updSql = updSql + ((string)global::g.kk.agit()) + now + ((string)global::g.kk.ydw());
					updSql = updSql + ((string)global::g.kk.aaqf()) + Conversions.ToString(customer_id);
					com.CommandText = updSql;
					com.ExecuteNonQuery();
					com.Transaction.Commit();
					ret = true;
				} catch (Exception) {
					com.Transaction.Rollback();
					ret = false;
				}
				con.Close();
			}
			return ret;
		}

		private List<string> GetNextKarteNoList(int customer_id, string cust_no, int count)
		{
			// Returns count new karte numbers that continue from the customer's last stored pet
			// karte.
			List<string> karteNoList = new List<string>();
			DataTable tbl = new DataTable();
			string SQL = ((string)global::g.kk.abfi()) + global::w.ac.TBL_PETDATA;
			SQL = SQL + ((string)global::g.kk.aaqf()) + Conversions.ToString(customer_id);
			SQL = SQL + ((string)global::g.kk.abmh());
			SQL = SQL + ((string)global::g.kk.agri());
			using (SqlDataAdapter adapter = new SqlDataAdapter(SQL, global::w.ac.ConnectionString1))
			{
				try {
					adapter.Fill(tbl);
				} catch (Exception ex) {
					System.Windows.Forms.MessageBox.Show(ex.Message);
					throw;
				}
			}
			// A customer with no pets yet starts at the first number, as a new customer does.
			string lastKarteNo = tbl.Rows.Count == 0 ? cust_no + "-0" : Conversions.ToString(tbl.Rows[tbl.Rows.Count - 1][(string)global::g.kk.yhm()]);
			// Karte numbers are split at '-'. For a last karte of 1234-03 and a count of 2, lastNo
			// is 3 and custNo is 1234, and the list gets numbers 4 and 5, each joined with the yif
			// fragment and formatted with zfk. The prefix comes from the stored karte, not from
			// cust_no, unless the customer has no pets.
			int lastNo = Conversions.ToInteger(lastKarteNo.Split('-')[1]);
			string custNo = lastKarteNo.Split('-')[0];
			for (int idx = 0; idx <= count - 1; idx++) {
				karteNoList.Add(custNo + ((string)global::g.kk.yif()) + (lastNo + idx + 1).ToString((string)global::g.kk.zfk()));
			}
			return karteNoList;
		}

		private string BuildInsertCustomerSql(string cust_no, string cust_name_family, string cust_name_first)
		{
			// Builds one customer insert: the clinic number first, then the escaped customer
			// number and names, 30 copies of the zhq fragment for the blank columns, and the
			// current time.
			System.Text.StringBuilder sb = new System.Text.StringBuilder();
			int clinic_no = global::w.EtcFunction.GetClinicNo();
			sb.Append(((string)global::g.kk.zej()) + global::w.ac.TBL_CUSTDATA);
			sb.Append((string)global::g.kk.aarv());
			sb.Append((string)global::g.kk.zgb());
			sb.Append((string)global::g.kk.aarw());
			sb.Append((string)global::g.kk.aarx());
			sb.Append((string)global::g.kk.aary());
			sb.Append((string)global::g.kk.aarz());
			sb.Append((string)global::g.kk.aasa());
			sb.Append((string)global::g.kk.aasb());
			sb.Append((string)global::g.kk.aasc());
			sb.Append((string)global::g.kk.aasd());
			sb.Append((string)global::g.kk.aase());
			sb.Append((string)global::g.kk.aasf());
			sb.Append((string)global::g.kk.aasg());
			sb.Append((string)global::g.kk.aash());
			sb.Append((string)global::g.kk.aasi());
			sb.Append((string)global::g.kk.aasj());
			sb.Append((string)global::g.kk.aask());
			sb.Append((string)global::g.kk.aasl());
			sb.Append((string)global::g.kk.aasm());
			sb.Append((string)global::g.kk.aasn());
			sb.Append((string)global::g.kk.aaso());
			sb.Append((string)global::g.kk.aasp());
			sb.Append((string)global::g.kk.aasq());
			sb.Append((string)global::g.kk.aasr());
			sb.Append((string)global::g.kk.aass());
			sb.Append((string)global::g.kk.aast());
			sb.Append((string)global::g.kk.aasu());
			sb.Append((string)global::g.kk.aasv());
			sb.Append((string)global::g.kk.aasw());
			sb.Append((string)global::g.kk.aasx());
			sb.Append((string)global::g.kk.aasy());
			sb.Append((string)global::g.kk.aasz());
			sb.Append((string)global::g.kk.aata());
			sb.Append((string)global::g.kk.aatb());
			sb.Append((string)global::g.kk.aatc());
			sb.Append((string)global::g.kk.zfh());
			// StringBuilder.Append(int) writes the clinic number as plain decimal digits, with no
			// quoting.
			sb.Append(clinic_no);
			sb.Append(((string)global::g.kk.zfi()) + SqlText(cust_no) + ((string)global::g.kk.ydw()));
			sb.Append(((string)global::g.kk.zfi()) + SqlText(cust_name_family) + ((string)global::g.kk.ydw()));
			sb.Append(((string)global::g.kk.zfi()) + SqlText(cust_name_first) + ((string)global::g.kk.ydw()));
			// 空欄の列
			for (int col = 0; col < 30; col++) {
				sb.Append((string)global::g.kk.zhq());
			}
			sb.Append(((string)global::g.kk.zfi()) + DateAndTime.Now.ToString((string)global::g.kk.zfl()) + ((string)global::g.kk.ydw()));
			sb.Append((string)global::g.kk.ytg());
			sb.Append(((string)global::g.kk.agrg()) + global::w.ac.TBL_CUSTDATA + ((string)global::g.kk.agrh()));
			return sb.ToString();
		}

		private string BuildInsertPetSql(int customer_id, string karte_no, string pet_name)
		{
			// cust_no is the part of the karte number before the first '-', so 1234-02 gives 1234.
			// The pet row's customer number therefore always matches its karte prefix.
			string cust_no = karte_no.Split('-')[0];
			string SQL = ((string)global::g.kk.zej()) + global::w.ac.TBL_PETDATA;
			SQL = SQL + ((string)global::g.kk.aarr());
			SQL = SQL + ((string)global::g.kk.zgb());
			SQL = SQL + ((string)global::g.kk.zge());
			SQL = SQL + ((string)global::g.kk.zgf());
			SQL = SQL + ((string)global::g.kk.aars());
			SQL = SQL + ((string)global::g.kk.zgg());
			SQL = SQL + ((string)global::g.kk.aaru());
			SQL = SQL + ((string)global::g.kk.zfh());
			SQL = SQL + Conversions.ToString(customer_id);
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(cust_no) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(karte_no) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(pet_name) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zhq());
			SQL = SQL + ((string)global::g.kk.zhq());
			SQL = SQL + ((string)global::g.kk.zfi()) + DateAndTime.Now.ToString((string)global::g.kk.zfl()) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.ytg());
			SQL = SQL + ((string)global::g.kk.agrg()) + global::w.ac.TBL_PETDATA + ((string)global::g.kk.agrh());
			return SQL;
		}

		private string BuildInsertVisitorSql(List<VisitorDataSet> visitors)
		{
			// Appends one complete insert per visitor into a single batch. The visit date is
			// today, and the time is read as each statement is built. An empty list returns an
			// empty string.
			System.Text.StringBuilder sb = new System.Text.StringBuilder();
			for (int idx = 0; idx <= visitors.Count - 1; idx++) {
				VisitorDataSet visitor = visitors[idx];
				sb.Append(((string)global::g.kk.zej()) + global::w.ac.TBL_VISITOR);
				sb.Append((string)global::g.kk.yht());
				sb.Append((string)global::g.kk.abrv());
				sb.Append((string)global::g.kk.zgd());
				sb.Append((string)global::g.kk.zge());
				sb.Append((string)global::g.kk.agij());
				sb.Append((string)global::g.kk.agik());
				sb.Append((string)global::g.kk.agil());
				sb.Append((string)global::g.kk.agin());
				sb.Append((string)global::g.kk.agio());
				sb.Append((string)global::g.kk.zfh());
				sb.Append(visitor.customer_id);
				sb.Append(((string)global::g.kk.ypo()) + Conversions.ToString(visitor.pet_id));
				sb.Append(((string)global::g.kk.zfi()) + SqlText(visitor.karte_no) + ((string)global::g.kk.ydw()));
				sb.Append(((string)global::g.kk.zfi()) + SqlText(visitor.cust_name) + ((string)global::g.kk.ydw()));
				sb.Append(((string)global::g.kk.zfi()) + SqlText(visitor.tel) + ((string)global::g.kk.ydw()));
				sb.Append(((string)global::g.kk.zfi()) + SqlText(visitor.pet_name) + ((string)global::g.kk.ydw()));
				sb.Append(((string)global::g.kk.zfi()) + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + ((string)global::g.kk.ydw()));
				sb.Append(((string)global::g.kk.zfi()) + DateAndTime.Now.ToString((string)global::g.kk.agir()) + ((string)global::g.kk.ydw()));
				sb.Append((string)global::g.kk.ytg());
			}
			return sb.ToString();
		}

		private string GetKarteNoByVisitorId(int visitor_id)
		{
			// Returns an empty string when the id is not in the cache or its karte column is null.
			// AddHospFromVisitor treats an empty string as not found.
			DataRow[] rows = m_vTblVisitorList_All.Select(((string)global::g.kk.agnq()) + Conversions.ToString(visitor_id));
			if (rows.Length == 0) {
				return "";
			}
			if (!Information.IsDBNull(rows[0][(string)global::g.kk.yhm()])) {
				return Conversions.ToString(rows[0][(string)global::g.kk.yhm()]);
			}
			return "";
		}

		private VisitorStatus GetVisitorStatusById(int visitor_id)
		{
			// A missing visitor reads as Waiting, so the result cannot tell an unknown id from a
			// waiting visitor.
			DataRow[] rows = m_vTblVisitorList_All.Select(((string)global::g.kk.agnq()) + Conversions.ToString(visitor_id));
			if (rows.Length == 0) {
				return VisitorStatus.Waiting;
			}
			return (VisitorStatus)Conversions.ToInteger(rows[0][(string)global::g.kk.agoq()]);
		}

		private int GetSpecId(int id)
		{
			// An id of -1 returns -1 without running a query. When several rows match, the last
			// one returned is used. No rows, or any error, give -1.
			int ret = -1;
			if (id == -1) {
				return -1;
			}
			string SQL = ((string)global::g.kk.afpz()) + global::w.ac.TBL_SPEC;
			SQL = SQL + ((string)global::g.kk.agnw()) + Conversions.ToString(id);
			SQL = SQL + ((string)global::g.kk.afqa());
			try {
				SqlDataAdapter adapter = new SqlDataAdapter(SQL, global::w.ac.ConnectionString1);
				DataTable tbl = new DataTable();
				adapter.Fill(tbl);
				if (tbl.Rows.Count > 0) {
					if (tbl.Rows.Count == 1) {
						ret = Conversions.ToInteger(tbl.Rows[0][(string)global::g.kk.yhl()]);
					} else {
						ret = Conversions.ToInteger(tbl.Rows[tbl.Rows.Count - 1][(string)global::g.kk.yhl()]);
					}
				} else {
					ret = -1;
				}
			} catch (Exception) {
			}
			return ret;
		}

		private void SetVisitorExamStart(int visitor_id, string value)
		{
			// Resets one visitor's exam-start value. It writes 2 as the status number in the same
			// statement, so a caller that wants a different status must update it afterwards.
			try {
				using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
				{
					con.Open();
					string SQL = ((string)global::g.kk.yyj()) + global::w.ac.TBL_VISITOR;
					SQL = SQL + ((string)global::g.kk.agqt()) + Conversions.ToString(2);
					SQL = SQL + ((string)global::g.kk.agqu()) + SqlText(value) + ((string)global::g.kk.ydw());
					SQL = SQL + ((string)global::g.kk.agnw()) + Conversions.ToString(visitor_id);
					SqlCommand sql_com = new SqlCommand(SQL, con);
					sql_com.ExecuteNonQuery();
					con.Close();
				}
			} catch (Exception ex) {
				System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()));
			}
		}

		private void SetVisitorTimeA(int visitor_id, string value)
		{
			// SetVisitorTimeA, B and C each write one escaped text value for one visitor id and
			// differ only in the fragment before the value. Failures go to a message box and are
			// not returned to the caller.
			try {
				using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
				{
					con.Open();
					string SQL = ((string)global::g.kk.yyj()) + global::w.ac.TBL_VISITOR + ((string)global::g.kk.agrf()) + SqlText(value) + ((string)global::g.kk.agrd()) + Conversions.ToString(visitor_id);
					SqlCommand sql_com = new SqlCommand(SQL, con);
					sql_com.ExecuteNonQuery();
					con.Close();
				}
			} catch (Exception ex) {
				System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()));
			}
		}

		private void SetVisitorTimeB(int visitor_id, string value)
		{
			try {
				using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
				{
					con.Open();
					string SQL = ((string)global::g.kk.yyj()) + global::w.ac.TBL_VISITOR + ((string)global::g.kk.agre()) + SqlText(value) + ((string)global::g.kk.agrd()) + Conversions.ToString(visitor_id);
					SqlCommand sql_com = new SqlCommand(SQL, con);
					sql_com.ExecuteNonQuery();
					con.Close();
				}
			} catch (Exception ex) {
				System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()));
			}
		}

		private void SetVisitorTimeC(int visitor_id, string value)
		{
			try {
				using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
				{
					con.Open();
					string SQL = ((string)global::g.kk.yyj()) + global::w.ac.TBL_VISITOR + ((string)global::g.kk.agrc()) + SqlText(value) + ((string)global::g.kk.agrd()) + Conversions.ToString(visitor_id);
					SqlCommand sql_com = new SqlCommand(SQL, con);
					sql_com.ExecuteNonQuery();
					con.Close();
				}
			} catch (Exception ex) {
				System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()));
			}
		}

		private void SelectVisitorRow(int representId, C1.Win.C1FlexGrid.C1FlexGrid c1fg)
		{
			// Moves the cursor to the first row whose id column equals representId. If nothing
			// matches, the cursor stays where it is. Each scrollable row's id cell must convert to
			// an integer.
			int lastrow = c1fg.Rows.Count - 1;
			for (int row = c1fg.Rows.Fixed; row <= lastrow; row++) {
				if (Conversions.ToInteger(c1fg.Rows[row][(string)global::g.kk.agna()]) == representId) {
					c1fg.Row = row;
					break;
				}
			}
		}
		#endregion

		#region 外部公開メソッド/プロパティ

		public bool _IsSameTel(string tel)
		{
			// Delegates to IsSameTelCore and returns its answer unchanged.
			return IsSameTelCore(tel);
		}

		#region 来院情報に指定患者IDがあるかどうか返す
		/// <summary>
		/// 来院情報に指定患者IDがあるかどうか返す
		/// </summary>
		public bool IsExistVisitor(int pet_id)
		{
			// Reloads today's table first, so the answer does not depend on a stale cache. An
			// empty table gives false without running the filter.
			RefreshVisitorTable();
			if (m_vTblVisitorList.Rows.Count == 0) {
				return false;
			}
			DataRow[] rows = m_vTblVisitorList.Select(((string)global::g.kk.agra()) + Conversions.ToString(pet_id) + ((string)global::g.kk.agrb()));
			return rows.Length > 0;
		}
		#endregion

		#region 受付情報に指定カルテ番号があるかどうか返す
		/// <summary>
		/// 受付情報に指定カルテ番号があるかどうか返す
		/// </summary>
		public bool IsExistVisitor(string karte_no)
		{
			// Same flow as the pet-id overload. Here karte_no is placed into the Select filter
			// text as it is passed in.
			RefreshVisitorTable();
			if (m_vTblVisitorList.Rows.Count == 0) {
				return false;
			}
			DataRow[] rows = m_vTblVisitorList.Select(((string)global::g.kk.adtq()) + karte_no + ((string)global::g.kk.agqz()));
			return rows.Length > 0;
		}
		#endregion

		#region 来院情報の状態を返す
		/// <summary>
		/// 来院情報の状態を返す
		/// </summary>
		/// <returns>状態mode</returns>
		public string GetStatus(int reserve_id)
		{
			// Unlike the karte overloads, this one reads the cache without reloading it and uses
			// the first row for the reservation id.
			string status = "";
			DataRow[] rows = m_vTblVisitorList_All.Select(((string)global::g.kk.agko()) + Conversions.ToString(reserve_id));
			if (rows.Length > 0) {
				status = VisitorStatusToString(Conversions.ToInteger(rows[0][(string)global::g.kk.agoq()]));
			} else {
				status = "";
			}
			return status;
		}
		#endregion

		/// <summary>
		/// 来院情報の状態を返す
		/// </summary>
		/// <param name="karte_no"></param>
		/// <returns></returns>
		public string GetStatus(string karte_no)
		{
			string status = "";
			// Rows are sorted by the agoo fragment and the last one is used, so when one karte
			// number has several visits, the visit that sorts last decides the status.
			RefreshVisitorTable();
			if (m_vTblVisitorList_All != null && m_vTblVisitorList_All.Rows.Count > 0) {
				DataRow[] rows = m_vTblVisitorList_All.Select(((string)global::g.kk.adtq()) + karte_no + ((string)global::g.kk.ydw()), (string)global::g.kk.agoo());
				if (rows.Length > 0) {
					DataRow row = rows[rows.Length - 1];
					status = VisitorStatusToString(Conversions.ToInteger(row[(string)global::g.kk.agoq()]));
				} else {
					status = "";
				}
			}
			return status;
		}

		/// <summary>
		/// 来院情報の状態を返す
		/// </summary>
		/// <param name="karte_no"></param>
		/// <returns>状態mode</returns>
		public string GetStatus(string karte_no, int count)
		{
			string status = "";
			// count is a 1-based position among today's rows for the karte number, in agoo order.
			// With three rows, count 2 returns the second row's status and count 4 returns an
			// empty string.
			RefreshVisitorTable();
			if (m_vTblVisitorList_All != null && m_vTblVisitorList_All.Rows.Count > 0) {
				DataRow[] rows = m_vTblVisitorList_All.Select(((string)global::g.kk.adtq()) + karte_no + ((string)global::g.kk.agqs()) + DateAndTime.Today.ToString(((string)global::g.kk.ydn())) + ((string)global::g.kk.ydw()), (string)global::g.kk.agoo());
				if (rows.Length >= count) {
					status = VisitorStatusToString(Conversions.ToInteger(rows[count - 1][(string)global::g.kk.agoq()]));
				}
			}
			return status;
		}

		/// <summary>
		/// pet_idを指定して来院情報へ直接登録
		/// </summary>
		public bool AddVisitorFromPetId(int pet_id, string target_date = null)
		{
			// A null target_date means today, formatted with the same ydn fragment that the other
			// date strings use.
			if (target_date == null) {
				target_date = DateAndTime.Today.ToString(((string)global::g.kk.ydn()));
			}
			string SQL = ((string)global::g.kk.ypv()) + global::w.ac.TBL_CUSTDATA + ((string)global::g.kk.aahi()) + global::w.ac.TBL_PETDATA + ((string)global::g.kk.agqx());
			SQL = SQL + ((string)global::g.kk.ypz()) + Conversions.ToString(pet_id);
			SqlDataAdapter SQLAdapter = new SqlDataAdapter(SQL, global::w.ac.ConnectionString1);
			DataTable Tbl_Retrieved1 = new DataTable();
			SQLAdapter.Fill(Tbl_Retrieved1);
			// Returns false only when the pet lookup finds nothing. Once the insert has been
			// attempted the method returns true, and any database failure is reported by a message
			// box.
			if (Tbl_Retrieved1.Rows.Count == 0) {
				return false;
			}
			DataRow row = Tbl_Retrieved1.Rows[0];
			int customer_id = Conversions.ToInteger(row[(string)global::g.kk.abrv()]);
			string karte_no = Conversions.ToString(row[(string)global::g.kk.yhm()]);
			string name_family = !Information.IsDBNull(row[(string)global::g.kk.zqk()]) ? Conversions.ToString(row[(string)global::g.kk.zqk()]) : "";
			string name_first = !Information.IsDBNull(row[(string)global::g.kk.zql()]) ? Conversions.ToString(row[(string)global::g.kk.zql()]) : "";
			// The separator fragment and first name are added only when the first name is
			// non-empty, so a family name alone is stored with no trailing separator.
			string cust_name = name_family + (Operators.CompareString(name_first, "", false) != 0 ? ((string)global::g.kk.xtr()) + Conversions.ToString(row[(string)global::g.kk.zql()]) : "");
			string tel = !Information.IsDBNull(row[(string)global::g.kk.aauk()]) ? Conversions.ToString(row[(string)global::g.kk.aauk()]) : "";
			string visit_date = target_date;
			string pet_name = !Information.IsDBNull(row[(string)global::g.kk.yhn()]) ? Conversions.ToString(row[(string)global::g.kk.yhn()]) : "";
			string pet_kind = !Information.IsDBNull(row[(string)global::g.kk.yku()]) ? Conversions.ToString(row[(string)global::g.kk.yku()]) : "";

			SQL = "";
			SQL = SQL + ((string)global::g.kk.zej()) + global::w.ac.TBL_VISITOR;
			SQL = SQL + ((string)global::g.kk.aarr());
			SQL = SQL + ((string)global::g.kk.zgd());
			SQL = SQL + ((string)global::g.kk.zge());
			SQL = SQL + ((string)global::g.kk.agij());
			SQL = SQL + ((string)global::g.kk.agik());
			SQL = SQL + ((string)global::g.kk.agil());
			SQL = SQL + ((string)global::g.kk.agim());
			SQL = SQL + ((string)global::g.kk.agin());
			SQL = SQL + ((string)global::g.kk.agio());
			SQL = SQL + ((string)global::g.kk.ycw());
			SQL = SQL + ((string)global::g.kk.agiq());
			SQL = SQL + ((string)global::g.kk.yht()) + Conversions.ToString(customer_id);
			SQL = SQL + ((string)global::g.kk.ypo()) + Conversions.ToString(pet_id);
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(karte_no) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(cust_name) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(tel) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(pet_name) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(pet_kind) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(visit_date) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + DateAndTime.Now.ToString(((string)global::g.kk.agir())) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.ytg());

			using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
			{
				SqlCommand com = con.CreateCommand();
				try {
					con.Open();
					com.Transaction = con.BeginTransaction();
					//来院情報へ登録
					com.CommandText = SQL;
					com.ExecuteNonQuery();
					// The customer's last visit is considered only when target_date is today or
					// earlier. DateDiff from target to today is 0 for today and positive for past
					// dates.
					if ((int)DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(target_date), DateAndTime.Today) >= 0) {
						com.CommandText = ((string)global::g.kk.agqy()) + global::w.ac.TBL_CUSTDATA + ((string)global::g.kk.aaqf()) + Conversions.ToString(customer_id) + ((string)global::g.kk.yqa());
						object lastVisit = RuntimeHelpers.GetObjectValue(com.ExecuteScalar());
						bool update = true;
						// The stored last visit is replaced when it is null, not a date, or
						// strictly earlier than target_date. A last visit three days before a
						// target of today gives 3 and updates; a last visit of today gives 0 and
						// leaves the row alone.
						if (!Information.IsDBNull(lastVisit) && Information.IsDate(lastVisit)) {
							update = (int)DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(lastVisit), Conversions.ToDate(target_date)) > 0;
						}
						if (update) {
							SQL = ((string)global::g.kk.yyj()) + global::w.ac.TBL_CUSTDATA;
							SQL = SQL + ((string)global::g.kk.agis()) + SqlText(visit_date) + ((string)global::g.kk.ydw());
							SQL = SQL + ((string)global::g.kk.agit()) + DateAndTime.Now.ToString((string)global::g.kk.zfl()) + ((string)global::g.kk.ydw());
							SQL = SQL + ((string)global::g.kk.aaqf()) + Conversions.ToString(customer_id);
							com.CommandText = SQL;
							com.ExecuteNonQuery();
						}
					}
					com.Transaction.Commit();
				} catch (Exception ex) {
					com.Transaction.Rollback();
					System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
				}
				con.Close();
			}
			return true;
		}

		internal void AddVisitorFromCustPet(global::w.CustomerRecord cust, global::w.PetRecord pet)
		{
			// Builds the same column list as AddVisitorFromPetId from the two records, dated
			// today. The customer name is two record fields joined by the xtr fragment. Failures
			// roll back and show a message, and the caller gets no result.
			string SQL = "";
			SQL = SQL + ((string)global::g.kk.zej()) + global::w.ac.TBL_VISITOR;
			SQL = SQL + ((string)global::g.kk.aarr());
			SQL = SQL + ((string)global::g.kk.zgd());
			SQL = SQL + ((string)global::g.kk.zge());
			SQL = SQL + ((string)global::g.kk.agij());
			SQL = SQL + ((string)global::g.kk.agik());
			SQL = SQL + ((string)global::g.kk.agil());
			SQL = SQL + ((string)global::g.kk.agim());
			SQL = SQL + ((string)global::g.kk.agin());
			SQL = SQL + ((string)global::g.kk.agio());
			SQL = SQL + ((string)global::g.kk.ycw());
			SQL = SQL + ((string)global::g.kk.agiq());
			SQL = SQL + ((string)global::g.kk.yht()) + Conversions.ToString(cust.w);
			SQL = SQL + ((string)global::g.kk.ypo()) + Conversions.ToString(pet.w);
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(pet.aao) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(cust.x) + ((string)global::g.kk.xtr()) + SqlText(cust.mh) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(cust.mi) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(pet.c) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(pet.Q) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + DateAndTime.Now.ToString((string)global::g.kk.agir()) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.ytg());

			using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
			{
				con.Open();
				SqlCommand com = con.CreateCommand();
				com.Transaction = con.BeginTransaction();
				try {
					com.CommandText = SQL;
					com.ExecuteNonQuery();
					com.Transaction.Commit();
				} catch (Exception ex) {
					com.Transaction.Rollback();
					System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
				}
				con.Close();
			}
		}

		/// <summary>
		/// 現在の一覧表示分のカルテ番号リストを作成する
		/// </summary>
		public List<string> _GetKarteNoListByVisitorList()
		{
			List<string> karte_no_list = new List<string>();
			return karte_no_list;
		}

		/// <summary>
		/// 来院情報の状態を変更する
		/// </summary>
		public void ChangeVisitorStatus(string karte_no, FormReceptionEpark.VisitorStatus status)
		{
			// Reloads, then takes today's rows for the karte number in agoo order and updates the
			// id of the last one. A karte with no visit today is ignored silently.
			RefreshVisitorTable();
			DataRow[] rows = m_vTblVisitorList_All.Select(((string)global::g.kk.adtq()) + karte_no + ((string)global::g.kk.agqs()) + DateAndTime.Today.ToString(((string)global::g.kk.ydn())) + ((string)global::g.kk.ydw()), (string)global::g.kk.agoo());
			if (rows.Length == 0) {
				return;
			}
			int visitor_id = Conversions.ToInteger(rows[rows.Length - 1][(string)global::g.kk.agna()]);

			//** ステータスを変更
			try {
				using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
				{
					con.Open();
					string SQL = ((string)global::g.kk.yyj()) + global::w.ac.TBL_VISITOR + ((string)global::g.kk.agqt()) + Conversions.ToString((int)status);
					// Out, UnderExam and EndExam also stamp the current time into their own
					// column. Waiting and Skip change only the status number.
					switch (status) {
						case VisitorStatus.Out:
							SQL = SQL + ((string)global::g.kk.agqw()) + DateAndTime.Now.ToString((string)global::g.kk.agir()) + ((string)global::g.kk.ydw());
							break;
						case VisitorStatus.UnderExam:
							SQL = SQL + ((string)global::g.kk.agqu()) + DateAndTime.Now.ToString((string)global::g.kk.agir()) + ((string)global::g.kk.ydw());
							break;
						case VisitorStatus.EndExam:
							SQL = SQL + ((string)global::g.kk.agqv()) + DateAndTime.Now.ToString((string)global::g.kk.agir()) + ((string)global::g.kk.ydw());
							break;
					}
					SQL = SQL + ((string)global::g.kk.agnw()) + Conversions.ToString(visitor_id);
					SqlCommand sql_com = new SqlCommand(SQL, con);
					sql_com.ExecuteNonQuery();
					con.Close();
				}
			}
			catch (Exception ex)
			{
				System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()));
			}
		}

		#region --入院IPライン--

		public void DispHospList()
		{
			// The load must come before DispHospList_Sub, which works from the freshly rebuilt
			// tables.
			get_HospList();
			DispHospList_Sub();
		}

		private void get_HospList()
		{
			// Both tables are recreated on every call. If Fill fails, the message is shown and the
			// filter becomes an empty copy of whatever columns were loaded.
			m_vTblHospList = new DataTable();
			m_vTblHospListFilter = new DataTable();

			string workStr = ((string)global::g.kk.ypv()) + global::w.ac.TBL_HOSP + ((string)global::g.kk.agqr());
			using (SqlDataAdapter SQL = new SqlDataAdapter(workStr, global::w.ac.ConnectionString1))
			{
				try {
					SQL.Fill(m_vTblHospList);
				} catch (Exception ex) {
					System.Windows.Forms.MessageBox.Show(ex.Message);
				}
			}
			m_vTblHospListFilter = m_vTblHospList.Clone();
			foreach (DataRow itemRow in m_vTblHospList.Rows) {
				// A discharged row is dropped only when its discharge date parses and lies before
				// today. A discharge yesterday gives -1 and is skipped; today gives 0 and stays;
				// an unparsable date also stays. Rows not flagged as discharged always stay.
				if (Conversions.ToBoolean(itemRow[(string)global::g.kk.agql()])) {
					string tmpDate = Conversions.ToString(itemRow[(string)global::g.kk.agqf()]);
					DateTime dt;
					if (DateTime.TryParse(tmpDate, out dt) && (int)DateAndTime.DateDiff(DateInterval.Day, DateAndTime.Today, dt) < 0) {
						continue;
					}
				}
				m_vTblHospListFilter.ImportRow(itemRow);
			}
		}

		private void c1fg_hosp_BeforeDoubleClick(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid c1fg = ((C1.Win.C1FlexGrid.C1FlexGrid)sender);
			// Double clicks on fixed rows are ignored. The row's agmw cell must convert to an
			// integer hospital id.
			int row = c1fg.MouseRow;
			if (row < c1fg.Rows.Fixed) {
				return;
			}
			int hospId = Conversions.ToInteger(c1fg[row, (string)global::g.kk.agmw()]);
			EditHosp(hospId);
		}

		private void c1fg_hosp_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			// Keeps the hospital grid's hosted buttons on their cells after each paint, in the
			// same way as the visitor grids.
			foreach (HostedButtonControl edtBtn in m_oHostedButtonControlListHospList)
			{
				edtBtn.UpdatePosition();
			}
		}

		private int getPetIdAtReservationTableByKarteNo(int karteNo)
		{
			int ret_petId = -1;
			return ret_petId;
		}

		private bool AddVisitorFromHosp(int hosp_id)
		{
			bool ret = false;
			// Needs exactly one filtered hospital row for the id; zero rows or several return
			// false. Text columns go through Conversions.ToString without null checks, and the
			// visit date is today.
			DataRow[] rows = m_vTblHospListFilter.Select(((string)global::g.kk.agmx()) + Conversions.ToString(hosp_id));
			if (rows.Length != 1) {
				return false;
			}
			DataRow row = rows[0];
			int customer_id = Conversions.ToInteger(row[(string)global::g.kk.abrv()]);
			int pet_id = Conversions.ToInteger(row[(string)global::g.kk.yha()]);
			string karte_no = Conversions.ToString(row[(string)global::g.kk.yhm()]);
			string cust_name = Conversions.ToString(row[(string)global::g.kk.agpq()]);
			string tel = Conversions.ToString(row[(string)global::g.kk.acqq()]);
			string pet_name = Conversions.ToString(row[(string)global::g.kk.agph()]);
			string pet_kind = Conversions.ToString(row[(string)global::g.kk.agqd()]);

			string SQL = "";
			SQL = SQL + ((string)global::g.kk.zej()) + global::w.ac.TBL_VISITOR;
			SQL = SQL + ((string)global::g.kk.aarr());
			SQL = SQL + ((string)global::g.kk.zgd());
			SQL = SQL + ((string)global::g.kk.zge());
			SQL = SQL + ((string)global::g.kk.agij());
			SQL = SQL + ((string)global::g.kk.agik());
			SQL = SQL + ((string)global::g.kk.agil());
			SQL = SQL + ((string)global::g.kk.agim());
			SQL = SQL + ((string)global::g.kk.agin());
			SQL = SQL + ((string)global::g.kk.agio());
			SQL = SQL + ((string)global::g.kk.ycw());
			SQL = SQL + ((string)global::g.kk.agiq());
			SQL = SQL + ((string)global::g.kk.yht()) + Conversions.ToString(customer_id);
			SQL = SQL + ((string)global::g.kk.ypo()) + Conversions.ToString(pet_id);
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(karte_no) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(cust_name) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(tel) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(pet_name) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + SqlText(pet_kind) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + DateAndTime.Now.ToString((string)global::g.kk.agir()) + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.ytg());

			using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
			{
				con.Open();
				SqlCommand com = con.CreateCommand();
				com.Transaction = con.BeginTransaction();
				try {
					com.CommandText = SQL;
					com.ExecuteNonQuery();
					com.Transaction.Commit();
					ret = true;
				} catch (Exception ex) {
					com.Transaction.Rollback();
					System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
					ret = false;
				}
				con.Close();
			}
			return ret;
		}

		private void EditHosp(int hosp_id)
		{
			// Copies the filtered row into a data set with hosp_id set and opens the dialog with a
			// second argument of true. UpdateHosp is called only after OK, and a failed update
			// skips both the notice and the reload.
			DataRow[] rows = m_vTblHospListFilter.Select(((string)global::g.kk.agmx()) + Conversions.ToString(hosp_id));
			if (rows.Length == 0) {
				return;
			}
			DataRow row = rows[0];
			DialogHospAddEdit.HospDataSet hosp = new DialogHospAddEdit.HospDataSet();
			hosp.hosp_id = hosp_id;
			hosp.karte_no = Conversions.ToString(row[(string)global::g.kk.yhm()]);
			hosp.cust_name = Conversions.ToString(row[(string)global::g.kk.agpq()]);
			hosp.pet_name = Conversions.ToString(row[(string)global::g.kk.agph()]);
			hosp.pet_kind = Conversions.ToString(row[(string)global::g.kk.agqd()]);
			hosp.hosp_date = !Information.IsDBNull(row[(string)global::g.kk.agqe()]) ? Conversions.ToString(row[(string)global::g.kk.agqe()]) : "";
			hosp.dischg_date = !Information.IsDBNull(row[(string)global::g.kk.agqf()]) ? Conversions.ToString(row[(string)global::g.kk.agqf()]) : "";
			hosp.is_plan = Conversions.ToBoolean(row[(string)global::g.kk.agqg()]);
			hosp.hosp_type = Conversions.ToString(row[(string)global::g.kk.agqh()]);
			hosp.cage_no = Conversions.ToString(row[(string)global::g.kk.agqi()]);
			hosp.notes = !Information.IsDBNull(row[(string)global::g.kk.agqj()]) ? Conversions.ToString(row[(string)global::g.kk.agqj()]) : "";
			hosp.deposits = !Information.IsDBNull(row[(string)global::g.kk.agqk()]) ? Conversions.ToString(row[(string)global::g.kk.agqk()]) : "";
			hosp.is_dischg = Conversions.ToBoolean(row[(string)global::g.kk.agql()]);
			hosp.a = !Information.IsDBNull(row[(string)global::g.kk.aclx()]) ? Conversions.ToString(row[(string)global::g.kk.aclx()]) : "";
			DialogHospAddEdit dlg = new DialogHospAddEdit(hosp, true);
			if (dlg.ShowDialog() == System.Windows.Forms.DialogResult.OK && UpdateHosp(hosp)) {
				global::w.EtcFunction.ShowNotice(hosp.pet_name + ((string)global::g.kk.agqm()));
				DispHospList();
			}
		}

		private bool UpdateHosp(DialogHospAddEdit.HospDataSet hosp)
		{
			// Writes every editable field back by hosp_id, with the two flags written as 1 or 0.
			// Any exception shows the message and returns false.
			bool ret = false;
			try {
				using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
				{
					con.Open();
					string SQL = ((string)global::g.kk.yyj()) + global::w.ac.TBL_HOSP;
					SQL = SQL + ((string)global::g.kk.agpu()) + SqlText(hosp.hosp_date) + ((string)global::g.kk.ydw());
					SQL = SQL + ((string)global::g.kk.agpv()) + SqlText(hosp.dischg_date) + ((string)global::g.kk.ydw());
					SQL = SQL + ((string)global::g.kk.agpw()) + Conversions.ToString(hosp.is_plan ? 1 : 0);
					SQL = SQL + ((string)global::g.kk.agpx()) + SqlText(hosp.hosp_type) + ((string)global::g.kk.ydw());
					SQL = SQL + ((string)global::g.kk.agpy()) + SqlText(hosp.cage_no) + ((string)global::g.kk.ydw());
					SQL = SQL + ((string)global::g.kk.agpz()) + SqlText(hosp.notes) + ((string)global::g.kk.ydw());
					SQL = SQL + ((string)global::g.kk.agqa()) + SqlText(hosp.deposits) + ((string)global::g.kk.ydw());
					SQL = SQL + ((string)global::g.kk.agqb()) + Conversions.ToString(hosp.is_dischg ? 1 : 0);
					SQL = SQL + ((string)global::g.kk.agqc()) + SqlText(hosp.a) + ((string)global::g.kk.ydw());
					SQL = SQL + ((string)global::g.kk.agmv()) + Conversions.ToString(hosp.hosp_id);
					SqlCommand sql_com = new SqlCommand(SQL, con);
					sql_com.ExecuteNonQuery();
					con.Close();
				}
				ret = true;
			} catch (Exception ex) {
				System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()));
				ret = false;
			}
			return ret;
		}

		public bool IsExistHosp(string karte_no)
		{
			bool ret = false;
			// Reloads the hospital list first, so only rows kept by the discharge filter count.
			get_HospList();
			if (m_vTblHospListFilter != null && m_vTblHospListFilter.Rows.Count > 0) {
				DataRow[] rows = m_vTblHospListFilter.Select(((string)global::g.kk.adtq()) + karte_no + ((string)global::g.kk.agpp()), (string)global::g.kk.agmw());
				if (rows.Length > 0) {
					ret = true;
				}
			}
			return ret;
		}

		public bool AddHospHotel(int pet_id)
		{
			// Starts the hospital dialog for a pet found by id through a joined pet and customer
			// query. Returns false when the pet is not found, the dialog is not confirmed, or
			// InsertHosp fails. On success only the hospital cache is reloaded and no grid is
			// redrawn.
			string SQL = ((string)global::g.kk.ypv()) + global::w.ac.TBL_PETDATA + ((string)global::g.kk.afsg());
			SQL = SQL + ((string)global::g.kk.you()) + global::w.ac.TBL_CUSTDATA + ((string)global::g.kk.aejx());
			SQL = SQL + ((string)global::g.kk.agpn());
			SQL = SQL + ((string)global::g.kk.agpo()) + Conversions.ToString(pet_id);
			SqlDataAdapter adapter = new SqlDataAdapter(SQL, global::w.ac.ConnectionString1);
			DataTable tbl = new DataTable();
			adapter.Fill(tbl);
			if (tbl.Rows.Count == 0) {
				return false;
			}
			DataRow row = tbl.Rows[0];
			DialogHospAddEdit.HospDataSet hosp = new DialogHospAddEdit.HospDataSet();
			hosp.hosp_id = -1;
			hosp.customer_id = Conversions.ToInteger(row[(string)global::g.kk.abrv()]);
			hosp.pet_id = pet_id;
			hosp.karte_no = Conversions.ToString(row[(string)global::g.kk.yhm()]);
			hosp.cust_name = Conversions.ToString(row[(string)global::g.kk.zqk()]) + ((string)global::g.kk.xtr()) + Conversions.ToString(row[(string)global::g.kk.zql()]);
			hosp.tel = !Information.IsDBNull(row[(string)global::g.kk.aauk()]) ? Conversions.ToString(row[(string)global::g.kk.aauk()]) : "";
			hosp.pet_name = !Information.IsDBNull(row[(string)global::g.kk.yhn()]) ? Conversions.ToString(row[(string)global::g.kk.yhn()]) : "";
			hosp.pet_kind = !Information.IsDBNull(row[(string)global::g.kk.yku()]) ? Conversions.ToString(row[(string)global::g.kk.yku()]) : "";
			hosp.hosp_date = "";
			hosp.dischg_date = "";
			hosp.is_plan = false;
			hosp.hosp_type = "";
			hosp.cage_no = "";
			hosp.notes = "";
			hosp.deposits = "";
			hosp.a = "";
			DialogHospAddEdit dlg = new DialogHospAddEdit(hosp);
			if (dlg.ShowDialog() != System.Windows.Forms.DialogResult.OK) {
				return false;
			}
			if (!InsertHosp(hosp)) {
				return false;
			}
			get_HospList();
			return true;
		}

		public bool Discharge(string karte_no)
		{
			bool ret = false;
			// Works on the last filtered row for the karte number in agmw order. A karte with no
			// such row gets a warning box and false.
			get_HospList();
			DataRow[] rows = m_vTblHospListFilter.Select(((string)global::g.kk.adtq()) + karte_no + ((string)global::g.kk.ydw()), (string)global::g.kk.agmw());
			if (rows.Length == 0) {
				System.Windows.Forms.MessageBox.Show(((string)global::g.kk.agpe()) + karte_no + ((string)global::g.kk.agpf()), ((string)global::g.kk.agpg()), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
				return false;
			}
			DataRow row = rows[rows.Length - 1];
			int hosp_id = Conversions.ToInteger(row[(string)global::g.kk.agmw()]);
			string pet_name = !Information.IsDBNull(row[(string)global::g.kk.agph()]) ? Conversions.ToString(row[(string)global::g.kk.agph()]) : "";
			System.Windows.Forms.DialogResult result = System.Windows.Forms.MessageBox.Show(((string)global::g.kk.ype()) + pet_name + ((string)global::g.kk.agpi()), ((string)global::g.kk.agpj()), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Information);
			// The update runs only after the user answers Yes, and it stamps today's date.
			// Answering No returns false without writing anything.
			if (result == System.Windows.Forms.DialogResult.Yes) {
				try {
					using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
					{
						con.Open();
						string SQL = ((string)global::g.kk.yyj()) + global::w.ac.TBL_HOSP;
						SQL = SQL + ((string)global::g.kk.agpk()) + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + ((string)global::g.kk.ydw());
						SQL = SQL + ((string)global::g.kk.agpl());
						SQL = SQL + ((string)global::g.kk.agpm());
						SQL = SQL + ((string)global::g.kk.agmv()) + Conversions.ToString(hosp_id);
						SqlCommand sql_com = new SqlCommand(SQL, con);
						sql_com.ExecuteNonQuery();
						con.Close();
					}
					ret = true;
				} catch (Exception ex) {
					System.Windows.Forms.MessageBox.Show(ex.Message, ((string)global::g.kk.aaca()));
					ret = false;
				}
			} else {
				ret = false;
			}
			return ret;
		}
		#endregion

		#endregion

		private void c1tab_reception_SelectedIndexChanging(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e)
		{
			// BeforeModeChange runs before either list loads. Tab 0 reloads the visitors for today
			// and tab 1 reloads the hospital list. Any other index gets only the BeforeModeChange
			// call.
			global::w.EtcFunction.BeforeModeChange();

			if (e.NewIndex == 0) {
				//受付
				DispVisitorList(DateAndTime.Today);
			} else if (e.NewIndex == 1) {
				//入院
				DispHospList();
			}
		}

		private void PetCheckerIn()
		{
			// Creates the timer and hooks its Tick, but leaves Enabled and Interval at their
			// defaults, so the timer does not run until something enables it.
			Wait_Timer_VisitorList = new System.Windows.Forms.Timer();
			Wait_Timer_VisitorList.Tick += waitTimer_VisitorList_Tick;
		}

		private void FormCalendar_FormClosed(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			FormCalendar dlg = (FormCalendar)sender;
			// The date comes from TextBox1, not from the closing form. Empty text leaves the list
			// as it is, and text that is not a date makes ToDate throw.
			if (Operators.CompareString(TextBox1.Text, "", false) != 0) {
				DateTime d = Conversions.ToDate(TextBox1.Text);
				DispVisitorList(d);
			}
		}

		private void DispVisitorList(DateTime date)
		{
			// Same mode switch as the parameterless DispVisitorList, but for any date.
			if (!global::w.ClinicSettings.IsUseEparkReception()) {
				this.DispVisitorList_B(date);
			} else {
				this.DispVisitorList_A(date);
			}
		}

		#region VisitorList_Subs
		#region -- ドラッグ許可設定用
		private void SetDragRow(C1.Win.C1FlexGrid.C1FlexGrid c1fg, bool flag)
		{
			// Turning dragging on also shows the row cursor and sets its glyph to a 10 by 20
			// bitmap holding a white triangle through (5, 5), (10, 10) and (5, 15). Turning it off
			// clears the glyph.
			if (flag) {
				c1fg.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Rows;
				c1fg.ShowCursor = true;
				var img = new System.Drawing.Bitmap(10, 20);
				using (System.Drawing.Graphics g = System.Drawing.Graphics.FromImage(img))
				{
					g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
					System.Drawing.Point[] p = new System.Drawing.Point[] {new System.Drawing.Point(5, 5), new System.Drawing.Point(10, 10), new System.Drawing.Point(5, 15)};
					g.FillPolygon(System.Drawing.Brushes.White, p, System.Drawing.Drawing2D.FillMode.Winding);
				}
				c1fg.Glyphs[C1.Win.C1FlexGrid.GlyphEnum.DBCursor] = img;
			} else {
				c1fg.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None;
				c1fg.ShowCursor = false;
				c1fg.Glyphs[C1.Win.C1FlexGrid.GlyphEnum.DBCursor] = null;
			}
		}
		#endregion

		#region -- 分一覧を押下した時の描画等
		private void SetRepresentCellColor(C1.Win.C1FlexGrid.C1FlexGrid c1fg)
		{
			//*** まず偶数行の背景色をクリアする
			int lastrow = c1fg.Rows.Count - 1;
			// Uses the same pair colouring as SetVisitorRepresentCellColor, for a grid whose data
			// columns sit one place further right.
			for (int row = c1fg.Rows.Fixed; row <= lastrow; row++)
			{
				if ((row % 4) == 0 | (row % 4) == 1)
				{
					c1fg.Rows[row].StyleNew.BackColor = c1fg.Styles.Alternate.BackColor;
				}
				else
				{
					c1fg.Rows[row].StyleNew.BackColor = c1fg.Styles.Normal.BackColor;
				}
			}

			// Unlike the visitor grid, the highlight is always the last two rows once there are at
			// least four rows, whatever the mode. For Count 10 that is rows 8 and 9.
			if (c1fg.Rows.Count >= 4)
			{
				lastrow = c1fg.Rows.Count - 1;
				c1fg.Rows[lastrow - 1].Style.BackColor = c1fg.Styles.Highlight.BackColor;
				c1fg.Rows[lastrow].Style.BackColor = c1fg.Styles.Highlight.BackColor;
			}

			c1fg.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Custom;

			C1.Win.C1FlexGrid.CellRange r;
			// Column 0 is merged across both header rows here and across each pair below, which
			// the other grid does not do.
			r = c1fg.GetCellRange(0, 0, 1, 0);
			c1fg.MergedRanges.Add(r);
			r.Data = ((object)"");

			r = c1fg.GetCellRange(0, 2, 1, 2);
			c1fg.MergedRanges.Add(r);
			r.Data = global::g.kk.afrl();
			r = c1fg.GetCellRange(0, 3, 1, 3);
			c1fg.MergedRanges.Add(r);
			r.Data = global::g.kk.yiw();
			r = c1fg.GetCellRange(0, 4, 1, 4);
			c1fg.MergedRanges.Add(r);
			r.Data = global::g.kk.aaur();
			r = c1fg.GetCellRange(0, 6, 1, 6);
			c1fg.MergedRanges.Add(r);
			r.Data = global::g.kk.yjw();
			r = c1fg.GetCellRange(0, 7, 1, 7);
			c1fg.MergedRanges.Add(r);
			r.Data = global::g.kk.ymj();
			r = c1fg.GetCellRange(0, 8, 1, 8);
			c1fg.MergedRanges.Add(r);
			r.Data = global::g.kk.agok();
			r = c1fg.GetCellRange(0, 9, 1, 9);
			c1fg.MergedRanges.Add(r);
			r.Data = global::g.kk.agoh();
			r = c1fg.GetCellRange(0, 10, 1, 10);
			c1fg.MergedRanges.Add(r);
			r.Data = global::g.kk.afox();
			r = c1fg.GetCellRange(0, 12, 0, 12);
			r.Data = global::g.kk.abjw();
			r = c1fg.GetCellRange(1, 12, 1, 12);
			r.Data = global::g.kk.agol();
			r = c1fg.GetCellRange(0, 13, 1, 13);
			r.Data = global::g.kk.abjx();
			r = c1fg.GetCellRange(1, 13, 1, 13);
			r.Data = global::g.kk.agol();
			r = c1fg.GetCellRange(0, 15, 1, 15);
			c1fg.MergedRanges.Add(r);
			r.Data = global::g.kk.yxb();
			r = c1fg.GetCellRange(0, 16, 1, 16);
			c1fg.MergedRanges.Add(r);
			r.Data = global::g.kk.agnl();
			r = c1fg.GetCellRange(0, 17, 1, 17);
			c1fg.MergedRanges.Add(r);
			r.Data = ((object)"");

			// Merges each even row with the row below it. Columns 5, 8, 11, 12, 13 and 14 stay
			// split.
			for (int row = c1fg.Rows.Fixed; row <= lastrow; row++)
			{
				if ((row % 2) == 0)
				{
					r = c1fg.GetCellRange(row, 0, row + 1, 0);
					c1fg.MergedRanges.Add(r);
					r = c1fg.GetCellRange(row, 2, row + 1, 2);
					c1fg.MergedRanges.Add(r);
					r = c1fg.GetCellRange(row, 3, row + 1, 3);
					c1fg.MergedRanges.Add(r);
					r = c1fg.GetCellRange(row, 4, row + 1, 4);
					c1fg.MergedRanges.Add(r);
					r = c1fg.GetCellRange(row, 6, row + 1, 6);
					c1fg.MergedRanges.Add(r);
					r = c1fg.GetCellRange(row, 7, row + 1, 7);
					c1fg.MergedRanges.Add(r);
					r = c1fg.GetCellRange(row, 9, row + 1, 9);
					c1fg.MergedRanges.Add(r);
					r = c1fg.GetCellRange(row, 10, row + 1, 10);
					c1fg.MergedRanges.Add(r);
					r = c1fg.GetCellRange(row, 15, row + 1, 15);
					c1fg.MergedRanges.Add(r);
					r = c1fg.GetCellRange(row, 16, row + 1, 16);
					c1fg.MergedRanges.Add(r);
					r = c1fg.GetCellRange(row, 17, row + 1, 17);
					c1fg.MergedRanges.Add(r);
				}
			}
		}
		#endregion

		//**キー操作
		private void c1fg_visitor_epark_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			// Applies the same pair-at-a-time movement as c1fg_visitor_KeyDown, with the same
			// bounds.
			C1.Win.C1FlexGrid.C1FlexGrid c1fg = ((C1.Win.C1FlexGrid.C1FlexGrid)sender);

			if (e.KeyCode == System.Windows.Forms.Keys.Down && (c1fg.Row % 2) == 0 && c1fg.Row + 2 < c1fg.Rows.Count) {
				e.Handled = true;
				c1fg.Row = c1fg.Row + 2;
			}
			if (e.KeyCode == System.Windows.Forms.Keys.Up && (c1fg.Row % 2) == 1 && c1fg.Row - 2 > c1fg.Rows.Fixed) {
				e.Handled = true;
				c1fg.Row = c1fg.Row - 2;
			}
		}

		//**描画イベント
		private void c1fg_visitor_epark_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			// Applies the same styling rules as c1fg_visitor_OwnerDrawCell, keyed by column name,
			// so the shifted column positions make no difference.
			C1.Win.C1FlexGrid.C1FlexGrid c1fg = ((C1.Win.C1FlexGrid.C1FlexGrid)sender);
			if (e.Row < c1fg.Rows.Fixed || e.Col < c1fg.Cols.Fixed) {
				return;
			}

			if (visitorListSerialMode) {
				string colName = c1fg.Cols[e.Col].Name;
				if (Operators.CompareString(colName, (string)global::g.kk.yiw(), false) == 0) {
					// 順番
					if (e.Row == c1fg.Row || (e.Row % 2) == 0 && (e.Row == c1fg.Row - 1)) {
						e.Style = c1fg.Styles[VISITOR_ROW_STYLE_HIGHLIGHT];
					} else {
						switch (e.Row % 4) {
							case 0:
							case 1:
								e.Style = c1fg.Styles[VISITOR_ROW_STYLE_NORMAL];
								break;
							case 2:
							case 3:
								e.Style = c1fg.Styles[VISITOR_ROW_STYLE_WAITING];
								break;
						}
					}
				} else if (Operators.CompareString(colName, (string)global::g.kk.agoh(), false) == 0 || Operators.CompareString(colName, (string)global::g.kk.agnk(), false) == 0) {
					// 受付プラス、クリアボタン
					if (e.Row == c1fg.Row || (e.Row % 2) == 0 && (e.Row == c1fg.Row - 1)) {
						e.Style = c1fg.Styles.Highlight;
					} else {
						switch (e.Row % 4) {
							case 0:
							case 1:
								e.Style = c1fg.Styles.Alternate;
								break;
							case 2:
							case 3:
								e.Style = c1fg.Styles.Normal;
								break;
						}
					}
				} else if (Operators.CompareString(colName, (string)global::g.kk.agok(), false) == 0) {
					// 受付状態
					if ((e.Row % 2) == 0) {
						string text = e.Text;
						if (Operators.CompareString(text, STATUS_WAITING, false) == 0) {
							e.Style = c1fg.Styles[VISITOR_ROW_STYLE_T_累_10分以上待ち];
						} else if (Operators.CompareString(text, STATUS_SKIP, false) == 0) {
							e.Style = c1fg.Styles[VISITOR_ROW_STYLE_T_累_20分以上待ち];
						} else if (Operators.CompareString(text, STATUS_UNDER_EXAM, false) == 0) {
							e.Style = c1fg.Styles[VISITOR_ROW_STYLE_T_累_30分以上待ち];
						} else if (Operators.CompareString(text, STATUS_END_EXAM, false) == 0) {
							e.Style = c1fg.Styles[VISITOR_ROW_STYLE_T_累_40分以上待ち];
						} else if (Operators.CompareString(text, STATUS_OUT, false) == 0) {
							e.Style = c1fg.Styles[VISITOR_ROW_STYLE_T_累_Vｺｰﾅｰ];
						}
					} else if (Operators.CompareString(e.Text, (string)global::g.kk.afoy(), false) == 0) {
						e.Style = c1fg.Styles[VISITOR_ROW_STYLE_T_累_従行];
					}
				}
			} else if (e.Row == c1fg.Row || (e.Row % 2) == 0 && (e.Row == c1fg.Row - 1)) {
				// 現在行、現在行の主行
				e.Style = c1fg.Styles.Highlight;
			}
		}

		//**フォーカス表示
		private void c1fg_visitor_epark_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			// Repositions this grid's hosted buttons on every paint, just as the visitor grid
			// does.
			foreach (HostedButtonControl btn_stop in m_oHostedButtonControlListVisitorListEpark)
			{
				btn_stop.UpdatePosition();
			}
		}

		private void c1fg_visitor_epark_BeforeDoubleClick(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid c1fg = ((C1.Win.C1FlexGrid.C1FlexGrid)sender);
			// Enters edit mode only in serial mode, and only when no pair is already being edited.
			if (!visitorListSerialMode)
			{
				return;
			}
			int row = c1fg.MouseRow;
			int col = c1fg.MouseCol;
			// Unlike the visitor grid's mouse-down check, the last row is accepted here. Only
			// fixed rows and rows past the end are ignored.
			if (row < c1fg.Rows.Fixed || row > c1fg.Rows.Count - 1)
			{
				return;
			}
			if (!isRowEditMode())
			{
				// A double click in the karte column is cancelled, edit mode starts, and the agoj
				// key sequence is sent with SendWait. In the pet column, edit mode starts and the
				// double click is not cancelled.
				if (col == c1fg.Cols[(string)global::g.kk.yxb()].Index)
				{
					// 主行のカルテ番号
					e.Cancel = true;
					change_editmode_ChangeButton_Epark((string)global::g.kk.yxb(), c1fg);
					System.Windows.Forms.SendKeys.SendWait(((string)global::g.kk.agoj()));
				}
				else if (col == c1fg.Cols[(string)global::g.kk.agnl()].Index)
				{
					change_editmode_ChangeButton_Epark((string)global::g.kk.agnl(), c1fg);
				}
			}
		}

		private void c1fg_visitor_epark_BeforeMouseDown(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid c1fg = ((C1.Win.C1FlexGrid.C1FlexGrid)sender);

			if (!visitorListSerialMode) {
				// 通常状態では編集モード入らない
				return;
			}

			// In edit mode, clicks on fixed rows, or on a row whose id differs from the edit id,
			// end edit mode. Clicks inside the edited pair keep it.
			int row = c1fg.MouseRow;

			if (isRowEditMode())
			{
				// 編集画面状態である
				if (row < c1fg.Rows.Fixed || row > c1fg.Rows.Count - 1)
				{
				}
				else if (Conversions.ToInteger(c1fg.Rows[row][(string)global::g.kk.agna()]) == visitorListEditRowRepresentPetId)
				{
					//*** クリックした行の主行が編集行と一致する
					return;
				}
				visitorListEparkFinishEditMode();
			}
			else if (c1fg.MouseCol == 0 && row >= c1fg.Rows.Fixed && row <= c1fg.Rows.Count - 1)
			{
				// Outside edit mode, a click in column 0 moves the cursor to the clicked row.
				c1fg.Row = row;
			}
		}

		private void AddHospFromVisitorEpark(int visitor_id)
		{
			// Reads the visitor row from m_vTblVisitorList_All alone, with no karte lookup. After
			// a successful insert it redraws the epark list instead of reloading both lists.
			DataRow[] rows = m_vTblVisitorList_All.Select(((string)global::g.kk.agnq()) + Conversions.ToString(visitor_id));
			if (rows.Length == 0) {
				return;
			}
			DataRow row = rows[0];
			DialogHospAddEdit.HospDataSet hosp = new DialogHospAddEdit.HospDataSet();
			hosp.hosp_id = -1;
			hosp.customer_id = !Information.IsDBNull(row[(string)global::g.kk.abrv()]) ? Conversions.ToInteger(row[(string)global::g.kk.abrv()]) : -1;
			hosp.pet_id = !Information.IsDBNull(row[(string)global::g.kk.yha()]) ? Conversions.ToInteger(row[(string)global::g.kk.yha()]) : -1;
			hosp.karte_no = Conversions.ToString(row[(string)global::g.kk.yhm()]);
			hosp.cust_name = !Information.IsDBNull(row[(string)global::g.kk.agns()]) ? Conversions.ToString(row[(string)global::g.kk.agns()]) : "";
			hosp.tel = !Information.IsDBNull(row[(string)global::g.kk.acqs()]) ? Conversions.ToString(row[(string)global::g.kk.acqs()]) : "";
			hosp.pet_name = !Information.IsDBNull(row[(string)global::g.kk.agnt()]) ? Conversions.ToString(row[(string)global::g.kk.agnt()]) : "";
			hosp.pet_kind = !Information.IsDBNull(row[(string)global::g.kk.agny()]) ? Conversions.ToString(row[(string)global::g.kk.agny()]) : "";
			hosp.hosp_date = "";
			hosp.dischg_date = "";
			hosp.is_plan = false;
			hosp.hosp_type = "";
			hosp.cage_no = "";
			hosp.notes = "";
			hosp.deposits = "";
			DialogHospAddEdit dlg = new DialogHospAddEdit(hosp);
			if (dlg.ShowDialog() == System.Windows.Forms.DialogResult.OK && InsertHosp(hosp)) {
				global::w.EtcFunction.ShowNotice(hosp.pet_name + ((string)global::g.kk.agnz()));
				get_HospList();
				RedrawVisitorListEpark();
			}
		}

		private void DialogVisitorStatusEditEpark_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			DialogVisitorStatusEdit dlg = (DialogVisitorStatusEdit)sender;
			// Follows the same wind-back steps and call order as
			// DialogVisitorStatusEdit_FormClosing, but redraws the epark list.
			switch ((int)dlg.select_action) {
				case 1:
					SetVisitorExamStart(dlg.visitor_id, "");
					SetVisitorTimeA(dlg.visitor_id, "");
					SetVisitorTimeC(dlg.visitor_id, "");
					ChangeVisitorStatusById(dlg.visitor_id, VisitorStatus.Waiting);
					RedrawVisitorListEpark();
					break;
				case 2:
					SetVisitorTimeA(dlg.visitor_id, "");
					SetVisitorTimeC(dlg.visitor_id, "");
					ChangeVisitorStatusById(dlg.visitor_id, VisitorStatus.UnderExam);
					RedrawVisitorListEpark();
					break;
				case 3:
					SetVisitorTimeC(dlg.visitor_id, "");
					ChangeVisitorStatusById(dlg.visitor_id, VisitorStatus.EndExam);
					RedrawVisitorListEpark();
					break;
			}
		}

		private void change_editmode_ChangeButton_Epark(string name, C1.Win.C1FlexGrid.C1FlexGrid c1fg_)
		{
			// Same as change_editmode_ChangeButton, but it searches the epark button list and
			// swaps the _Epark click handlers.
			c1fg_.AllowEditing = true;
			System.Windows.Forms.Button editModeButton = null;

			foreach (HostedButtonControl el in m_oHostedButtonControlListVisitorListEpark)
			{
				if ((el.row.Index == c1fg_.RowSel | el.row.Index == c1fg_.RowSel - 1) & el.col.Name.Equals((string)global::g.kk.agnk()))
				{
					editModeButton = (System.Windows.Forms.Button)el.control;
					break;
				}
			}
			editModeButton.Text = ((string)global::g.kk.agno());
			editModeButton.BackgroundImage = null;
			editModeButton.Click -= btn_Exit_Epark_Click;
			editModeButton.Click += btn_Change_Epark_Click;
			visitorListEditRowRepresentPetId = Conversions.ToInteger(editModeButton.Tag);

			global::w.EtcFunction.ShowNotice(name + ((string)global::g.kk.agnp()));
		}

		private void init_editmode_ChangeButton_Epark(C1.Win.C1FlexGrid.C1FlexGrid c1fg)
		{
			// Same as init_editmode_ChangeButton for the epark grid. The main row and the saved
			// values are chosen the same way, and changePetStatus does the write.
			c1fg.AllowEditing = false;
			System.Windows.Forms.Button editModeButton = null;

			foreach (HostedButtonControl el in m_oHostedButtonControlListVisitorListEpark)
			{
				if ((el.row.Index == c1fg.RowSel | el.row.Index == c1fg.RowSel - 1) & el.col.Name.Equals((string)global::g.kk.agnk()))
				{
					editModeButton = (System.Windows.Forms.Button)el.control;
					break;
				}
			}
			editModeButton.Text = "";
			editModeButton.BackgroundImage = global::EvviZo.My.Resources.Resources.icon_stop;
			editModeButton.Click -= btn_Change_Epark_Click;
			editModeButton.Click += btn_Exit_Epark_Click;
			visitorListEditRowRepresentPetId = -1;
			c1fg.AllowEditing = false;
			int primaryRow;
			if (c1fg.Row % 2 != 0)
			{
				primaryRow = c1fg.Row - 1;
			}
			else
			{
				primaryRow = c1fg.Row;
			}
			string tmpKarteNo = Conversions.ToString(c1fg.Rows[primaryRow][(string)global::g.kk.yxb()]);
			if (Operators.CompareString(tmpKarteNo, ((string)global::g.kk.xtr()), false) == 0)
			{
				tmpKarteNo = "";
			}
			string tmpPetId = Conversions.ToString(c1fg.Rows[primaryRow][(string)global::g.kk.agnl()]);
			int visitor_id = Conversions.ToInteger(editModeButton.Tag);

			changePetStatus(visitor_id, tmpKarteNo, tmpPetId);
		}

		private Dictionary<string, int> get_category_from_epark_karteno()
		{
			// Builds a map from karte number to category from the reloaded cache, sorted by agnh.
			// When a karte appears more than once, the row that sorts last overwrites the earlier
			// ones.
			Dictionary<string, int> category_dict = new Dictionary<string, int>();
			RefreshVisitorTable();
			DataRow[] rows = m_vTblVisitorList_All.Select(null, (string)global::g.kk.agnh());

			foreach (DataRow row in rows)
			{
				string karteNo = ((!Information.IsDBNull(row[(string)global::g.kk.yhm()])) ? Conversions.ToString(row[(string)global::g.kk.yhm()]) : "");
				if (Operators.CompareString(karteNo, "", false) != 0)
				{
					// Empty or null karte numbers are skipped, and a non-numeric category counts
					// as 1.
					category_dict[karteNo] = !Information.IsNumeric(row[(string)global::g.kk.acqi()]) ? 1 : Conversions.ToInteger(row[(string)global::g.kk.acqi()]);
				}
			}

			return category_dict;
		}

		private void ShowMedicalRecordFromHosp(int hosp_id)
		{
			// Any failure, including no row for the id because Rows[0] throws, shows the message
			// and skips the dialog. Otherwise the record dialog opens modally for today's date
			// string.
			int pet_id = -1;
			try
			{
				using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
				{
					con.Open();
					DataTable tbl = new DataTable();
					string SQL = ((string)global::g.kk.aaty()) + global::w.ac.TBL_HOSP + ((string)global::g.kk.agmv()) + Conversions.ToString(hosp_id) + ((string)global::g.kk.yqa());
					SqlCommand sql_com = new SqlCommand(SQL, con);
					tbl.Load(sql_com.ExecuteReader());
					pet_id = Conversions.ToInteger(tbl.Rows[0][(string)global::g.kk.yha()]);
				}
			}
			catch (Exception ex)
			{
				System.Windows.Forms.MessageBox.Show(ex.Message);
				return;
			}
			string today = DateAndTime.Today.ToString((string)global::g.kk.ydn());
			DialogEkarteMedicalRecord dlg = new DialogEkarteMedicalRecord(pet_id, today);
			dlg.ShowDialog(this);
		}

		private bool IsVisitedToday(string pet_id)
		{
			// Empty or non-integer text, a null or non-date last visit, and any database error all
			// return false. The result is true only when the stored date is today.
			bool ret = false;
			if (Operators.CompareString(pet_id, "", false) == 0)
			{
				return false;
			}
			int petIdValue;
			if (!int.TryParse(pet_id, out petIdValue))
			{
				return false;
			}
			try
			{
				using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
				{
					con.Open();
					SqlCommand com = con.CreateCommand();
					com.CommandText = ((string)global::g.kk.agmu()) + global::w.ac.TBL_PETDATA + ((string)global::g.kk.ypz()) + Conversions.ToString(petIdValue) + ((string)global::g.kk.yqa());
					object lastVisit = RuntimeHelpers.GetObjectValue(com.ExecuteScalar());
					if (Information.IsDate(lastVisit) && DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(lastVisit), DateAndTime.Today) == 0L)
					{
						ret = true;
					}
				}
			}
			catch (Exception)
			{
				ret = false;
			}
			return ret;
		}

		private void c1fg_visitor_SelChange(object sender, System.EventArgs e)
		{
			try
			{
				// Repaints every hosted button when the selection changes. Exceptions are
				// swallowed.
				foreach (HostedButtonControl btn_stop in m_oHostedButtonControlListVisitorList)
				{
					btn_stop.RefreshControl();
				}
			}
			catch (Exception)
			{
			}
		}

		private void c1fg_visitor_epark_SelChange(object sender, System.EventArgs e)
		{
			try
			{
				// Repaints the epark grid's hosted buttons on each selection change, in the same
				// way as the visitor grid.
				foreach (HostedButtonControl btn_stop in m_oHostedButtonControlListVisitorListEpark)
				{
					btn_stop.RefreshControl();
				}
			}
			catch (Exception)
			{
			}
		}

		#region -- フォーカス表示
		private void c1fg_hosp_SelChange(object sender, System.EventArgs e)
		{
			try
			{
				// Repaints the hospital grid's hosted buttons on each selection change, with
				// errors swallowed.
				foreach (HostedButtonControl edtBtn in m_oHostedButtonControlListHospList)
				{
					edtBtn.RefreshControl();
				}
			}
			catch (Exception)
			{
			}
		}
		#endregion

		private void c1fg_hosp_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid c1fg = ((C1.Win.C1FlexGrid.C1FlexGrid)sender);
			if (e.Row < c1fg.Rows.Fixed || e.Col < c1fg.Cols.Fixed)
			{
				// ヘッダ部分は何もしない
				return;
			}
			// Only the column named by yiw is restyled. The cursor row gets CHANGE_USER_DATA,
			// other even rows get HIGHLIGHT_DATA, and odd rows get CHANGE_USER. Unlike the visitor
			// grids, the partner row of the cursor is not highlighted.
			if (Operators.CompareString(c1fg.Cols[e.Col].Name, (string)global::g.kk.yiw(), false) != 0)
			{
				return;
			}

			if (e.Row == c1fg.Row)
			{
				e.Style = c1fg.Styles[VISITOR_ROW_STYLE_CHANGE_USER_DATA];
			}
			else
			{
				switch (e.Row % 2)
				{
					case 0:
						//*** 主行
						e.Style = c1fg.Styles[VISITOR_ROW_STYLE_HIGHLIGHT_DATA];
						break;
					case 1:
						//*** 従行
						e.Style = c1fg.Styles[VISITOR_ROW_STYLE_CHANGE_USER];
						break;
				}
			}
		}
		#endregion

		/// <summary>
		/// Carries one visitor's values from the registration methods to BuildInsertVisitorSql.
		/// String fields start empty, so a new instance never passes null to SqlText. The insert
		/// builder reads neither visitor_id nor pet_data.
		/// </summary>
		public class VisitorDataSet
		{
			public int visitor_id;
			public int customer_id;
			public int pet_id;
			public string karte_no;
			public string cust_name;
			public string tel;
			public string pet_name;
			internal global::w.PetRecord pet_data;

			public VisitorDataSet()
			{
				karte_no = "";
				cust_name = "";
				tel = "";
				pet_name = "";
				pet_data = new global::w.PetRecord();
			}
		}

		/// <summary>
		/// Keeps a control over one grid cell. It stores the Row and Column objects rather than
		/// their numbers, so the control follows its row when rows are sorted or moved. A negative
		/// Index is treated as gone, and UpdatePosition then returns false.
		/// </summary>
		public class HostedButtonControl
		{
			internal C1.Win.C1FlexGrid.C1FlexGrid grid;
			internal System.Windows.Forms.Control control;
			internal C1.Win.C1FlexGrid.Row row;
			internal C1.Win.C1FlexGrid.Column col;

			internal HostedButtonControl(C1.Win.C1FlexGrid.C1FlexGrid grid, System.Windows.Forms.Control control, int row, int col)
			{
				this.grid = grid;
				this.control = control;
				// The row and column numbers must be valid for the grid when the object is built.
				// A failure to add the control to the grid's Controls is ignored.
				this.row = grid.Rows[row];
				this.col = grid.Cols[col];
				try
				{
					this.grid.Controls.Add(this.control);
				}
				catch (Exception)
				{
				}
			}

			internal void DisposeButton()
			{
				// Detaches the control from the grid and drops the reference to it.
				grid.Controls.Remove(control);
				control = null;
			}

			internal bool UpdatePosition()
			{
				int r = row.Index;
				int c = col.Index;
				if (r < 0 || c < 0)
				{
					return false;
				}
				// GetCellRect with false does not scroll the cell into view. The rectangle is
				// shrunk by 2 pixels on each side, so a cell at (100, 50) sized 80 by 28 gives
				// (102, 52) sized 76 by 24. A cell with no area left after shrinking, or outside
				// the client area, hides the control.
				System.Drawing.Rectangle rc = grid.GetCellRect(r, c, false);
				rc = new System.Drawing.Rectangle(rc.Left + 2, rc.Top + 2, rc.Width - 4, rc.Height - 4);
				if (rc.Width <= 0 || rc.Height <= 0 || !rc.IntersectsWith(grid.ClientRectangle))
				{
					control.Visible = false;
					return true;
				}
				control.Bounds = rc;
				control.Visible = true;
				return true;
			}

			internal void RefreshControl()
			{
				// Repaint errors are ignored, so one failing control does not stop the SelChange
				// loops.
				try
				{
					control.Refresh();
				}
				catch (Exception)
				{
				}
			}
		}

		/// <summary>
		/// The integer values are what the status column stores: ChangeVisitorStatusById writes
		/// (int)status and GetVisitorStatusById casts the stored number back. Changing a value
		/// would therefore misread existing rows. Out is -1.
		/// </summary>
		public enum VisitorStatus : int
		{
			Waiting = 0,
			Skip = 1,
			UnderExam = 2,
			EndExam = 3,
			Out = -1,
		}
	}
}
