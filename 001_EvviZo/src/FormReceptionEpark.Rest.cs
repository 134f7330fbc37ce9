using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class FormReceptionEpark
	{
		#region 画面イベント
		private void FormReceptionEpark_Load(object sender, System.EventArgs e)
		{
			lbl_visitor_date.Text = DateAndTime.Today.ToString("yyyy/MM/dd");
			lbl_warn_pastdate.Visible = false;
			c1fg_visitor.Visible = !global::w.ClinicSettings.IsUseEparkReception();
			c1fg_visitor_epark.Visible = global::w.ClinicSettings.IsUseEparkReception();
			// The auto reload's CheckedChanged in InitializeComponent has already made the timer; a second one would
			// leave the first ticking where neither the check box nor leaving the screen can stop it.
			if (Wait_Timer_VisitorList == null) {
				PetCheckerIn();
			}
		}

		private void FormReceptionEpark_Shown(object sender, System.EventArgs e)
		{
			Wait_Timer_VisitorList.Enabled = cbx_autoreload.Checked;
			DispVisitorList();
		}

		private void FormReceptionEpark_Activated(object sender, System.EventArgs e)
		{
			// Coming back to the screen starts the minute reload again, which leaving it stopped (resetChk).
			Wait_Timer_VisitorList.Enabled = cbx_autoreload.Checked;
			if (c1tab_reception.SelectedIndex == 1) {
				DispHospList();
			} else {
				DispVisitorList(DateAndTime.Today);
			}
		}
		#endregion

		#region 来院一覧の読み込みと表示
		//**来院テーブル読み込み
		private void LoadVisitorTable(DateTime date)
		{
			DataTable all = new DataTable();
			string workStr = ((string)global::g.kk.ypv()) + global::w.ac.TBL_VISITOR;
			using (SqlDataAdapter adapter = new SqlDataAdapter(workStr, global::w.ac.ConnectionString1))
			{
				try {
					adapter.Fill(all);
				} catch (Exception ex) {
					// Written to the run log, not shown: a message box here would re-activate the
					// screen and reload again.
					global::w.EtcFunction.LogError(ex.Message);
				}
			}
			m_vTblVisitorList_All = all;
			m_vTblVisitorList = all.Copy();
			lbl_visitor_date.Text = date.ToString("yyyy/MM/dd");
			lbl_warn_pastdate.Visible = date < DateAndTime.Today;
		}

		private void LoadVisitorList(DateTime date)
		{
			LoadVisitorTable(date);
			VisitorListReload_at_AddButton();
			RedrawVisitorList();
		}

		private void LoadVisitorListEpark(DateTime date)
		{
			LoadVisitorTable(date);
			VisitorListReload_at_AddButton();
			RedrawVisitorListEpark();
		}

		private void DispVisitorList_B(DateTime date)
		{
			LoadVisitorList(date);
		}

		private void DispVisitorList_A(DateTime date)
		{
			LoadVisitorListEpark(date);
		}

		//**来院一覧再描画
		private void RedrawVisitorList()
		{
			FillGrid(c1fg_visitor, m_vTblVisitorList, m_oHostedButtonControlListVisitorList, (string)global::g.kk.agna(), btn_visitor_action_Click);
			AddReceptionPlusRow(c1fg_visitor, m_oHostedButtonControlListVisitorList);
			SetVisitorRepresentCellColor(c1fg_visitor);
			lbl_visitor_count.Text = m_vTblVisitorList.Rows.Count.ToString();
		}

		private void RedrawVisitorListEpark()
		{
			FillGrid(c1fg_visitor_epark, m_vTblVisitorList, m_oHostedButtonControlListVisitorListEpark, (string)global::g.kk.agna(), btn_visitor_action_Epark_Click);
			AddReceptionPlusRow(c1fg_visitor_epark, m_oHostedButtonControlListVisitorListEpark);
			SetRepresentCellColor(c1fg_visitor_epark);
			lbl_visitor_count.Text = m_vTblVisitorList.Rows.Count.ToString();
		}

		//**入院一覧表示
		private void DispHospList_Sub()
		{
			DataTable table = cbx_contain_discharge.Checked ? m_vTblHospList : m_vTblHospListFilter;
			FillGrid(c1fg_hosp, table, m_oHostedButtonControlListHospList, (string)global::g.kk.agmw(), btn_hosp_action_Click);
		}

		// Two grid rows (a main row and its second row, under two heading rows) for each table row, as the lists' own
		// code reads them by pairs; one named column for each table column; where the table has the row's id, a last
		// column holds the row's button (Tag = the id) on its main row, that opens the row's actions.
		private static void FillGrid(C1.Win.C1FlexGrid.C1FlexGrid grid, DataTable table, System.Collections.ArrayList hosted, string idColumn, EventHandler action)
		{
			foreach (HostedButtonControl el in hosted) {
				el.DisposeButton();
			}
			hosted.Clear();
			grid.Rows.Fixed = 2;
			if (table == null) {
				grid.Rows.Count = grid.Rows.Fixed;
				return;
			}
			bool buttons = table.Columns.Contains(idColumn);
			grid.Cols.Count = grid.Cols.Fixed + table.Columns.Count + 1;
			for (int c = 0; c < table.Columns.Count; c++) {
				grid.Cols[grid.Cols.Fixed + c].Name = table.Columns[c].ColumnName;
			}
			// The rows' buttons stand in the column the list's edit mode finds them by.
			grid.Cols[grid.Cols.Count - 1].Name = (string)global::g.kk.agnk();
			grid.Rows.Count = grid.Rows.Fixed + 2 * table.Rows.Count;
			for (int r = 0; r < table.Rows.Count; r++) {
				for (int c = 0; c < table.Columns.Count; c++) {
					grid[grid.Rows.Fixed + 2 * r, grid.Cols.Fixed + c] = table.Rows[r][c];
				}
				if (buttons) {
					System.Windows.Forms.Button btn = new System.Windows.Forms.Button();
					btn.Text = "▼";
					btn.Tag = table.Rows[r][idColumn];
					btn.Click += action;
					hosted.Add(new HostedButtonControl(grid, btn, grid.Rows.Fixed + 2 * r, grid.Cols.Count - 1));
				}
			}
		}

		// The two rows after the last visitor hold the reception-plus button.
		private void AddReceptionPlusRow(C1.Win.C1FlexGrid.C1FlexGrid grid, System.Collections.ArrayList hosted)
		{
			grid.Rows.Count = grid.Rows.Count + 2;
			System.Windows.Forms.Button btn = new System.Windows.Forms.Button();
			btn.Text = "受付＋";
			btn.Click += btn_reception_plus_Click;
			hosted.Add(new HostedButtonControl(grid, btn, grid.Rows.Count - 2, grid.Cols.Count - 1));
		}

		// A telephone number already among today's visitors (hyphens ignored).
		private bool IsSameTelCore(string tel)
		{
			RefreshVisitorTable();
			string wanted = (tel ?? "").Replace("-", "");
			if (wanted.Length == 0) {
				return false;
			}
			foreach (DataRow row in m_vTblVisitorList.Rows) {
				foreach (object value in row.ItemArray) {
					if (!Information.IsDBNull(value) && Conversions.ToString(value).Replace("-", "") == wanted) {
						return true;
					}
				}
			}
			return false;
		}
		#endregion

		#region 編集モード
		private void visitorListFinishEditMode()
		{
			if (isRowEditMode()) {
				init_editmode_ChangeButton(c1fg_visitor);
			}
			RedrawVisitorList();
		}

		private void visitorListEparkFinishEditMode()
		{
			if (isRowEditMode()) {
				init_editmode_ChangeButton_Epark(c1fg_visitor_epark);
			}
			RedrawVisitorListEpark();
		}

		// The row's button starts editing that row; pressed again it ends the edit.
		private void btn_Exit_Click(object sender, System.EventArgs e)
		{
			if (isRowEditMode()) {
				visitorListFinishEditMode();
			}
			c1fg_visitor.Select(HostedRow(m_oHostedButtonControlListVisitorList, sender), 0);
			change_editmode_ChangeButton(((string)global::g.kk.agnl()), c1fg_visitor);
		}

		private void btn_Change_Click(object sender, System.EventArgs e)
		{
			visitorListFinishEditMode();
		}

		private void btn_Exit_Epark_Click(object sender, System.EventArgs e)
		{
			if (isRowEditMode()) {
				visitorListEparkFinishEditMode();
			}
			c1fg_visitor_epark.Select(HostedRow(m_oHostedButtonControlListVisitorListEpark, sender), 0);
			change_editmode_ChangeButton_Epark(((string)global::g.kk.agnl()), c1fg_visitor_epark);
		}

		private void btn_Change_Epark_Click(object sender, System.EventArgs e)
		{
			visitorListEparkFinishEditMode();
		}

		// The row of the visitor whose button was pressed: found by the visitor's id, as a redraw (the end of an edit)
		// puts new buttons in the list.
		private static int HostedRow(System.Collections.ArrayList hosted, object button)
		{
			foreach (HostedButtonControl el in hosted) {
				if (el.control.Tag != null && el.control.Tag.Equals(((System.Windows.Forms.Control)button).Tag)) {
					return el.row.Index;
				}
			}
			return -1;
		}

		// Only the row in edit mode is editable.
		private void c1fg_visitor_StartEdit(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			e.Cancel = !isRowEditMode();
		}

		private void c1fg_visitor_epark_StartEdit(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			e.Cancel = !isRowEditMode();
		}

		// While a row is edited the selection stays on it.
		private void c1fg_visitor_BeforeSelChange(object sender, C1.Win.C1FlexGrid.RangeEventArgs e)
		{
			e.Cancel = isRowEditMode();
		}

		private void c1fg_visitor_epark_BeforeSelChange(object sender, C1.Win.C1FlexGrid.RangeEventArgs e)
		{
			e.Cancel = isRowEditMode();
		}

		// Rows are not dragged while one is edited.
		private void c1fg_visitor_epark_BeforeDragRow(object sender, C1.Win.C1FlexGrid.DragRowColEventArgs e)
		{
			e.Cancel = isRowEditMode();
		}

		// A double click on the karte number or the pet column starts editing that row.
		private void c1fg_visitor_BeforeDoubleClick(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid c1fg = ((C1.Win.C1FlexGrid.C1FlexGrid)sender);
			int row = c1fg.MouseRow;
			int col = c1fg.MouseCol;
			if (row < c1fg.Rows.Fixed || row > c1fg.Rows.Count - 1 || isRowEditMode()) {
				return;
			}
			if (col == c1fg.Cols[(string)global::g.kk.yxb()].Index) {
				e.Cancel = true;
				change_editmode_ChangeButton((string)global::g.kk.yxb(), c1fg);
			} else if (col == c1fg.Cols[(string)global::g.kk.agnl()].Index) {
				change_editmode_ChangeButton((string)global::g.kk.agnl(), c1fg);
			}
		}
		#endregion

		#region チェックボックス・ボタン
		private void cbx_contain_discharge_CheckedChanged(object sender, System.EventArgs e)
		{
			DispHospList_Sub();
		}

		// Auto reload: the visitor list is read again every minute.
		private void cbx_autoreload_CheckedChanged(object sender, System.EventArgs e)
		{
			if (Wait_Timer_VisitorList == null) {
				PetCheckerIn();
			}
			Wait_Timer_VisitorList.Interval = 60000;
			// The reload runs only while the screen is shown: the check box is set in InitializeComponent already.
			Wait_Timer_VisitorList.Enabled = cbx_autoreload.Checked && Visible;
			cbx_autoreload_gray.Visible = !cbx_autoreload.Checked;
		}

		private void waitTimer_VisitorList_Tick(object sender, System.EventArgs e)
		{
			if (!isRowEditMode()) {
				DispVisitorList();
			}
		}

		// Another day's list: the calendar writes the chosen day into TextBox1.
		private void btn_visitor_date_Click(object sender, System.EventArgs e)
		{
			TextBox1.Text = "";
			FormCalendar dlg = new FormCalendar(btn_visitor_date.PointToScreen(new System.Drawing.Point(0, btn_visitor_date.Height)), ref TextBox1);
			dlg.FormClosed += FormCalendar_FormClosed;
			dlg.Show(this);
		}
		#endregion
	

		#region 行のボタン
		// 受付＋: a reservation of today is received in the dialog itself; a new customer with pets, or new pets of
		// a registered customer, are registered and received here.
		private void btn_reception_plus_Click(object sender, System.EventArgs e)
		{
			DialogVisitorAdd dlg = new DialogVisitorAdd(m_vTblVisitorList_AddButton);
			dlg.ShowDialog(this);
			switch (dlg.select_btn) {
				case DialogVisitorAdd.SelectBtn.CustAndPet:
					AddVisitorNewCustomer();
					break;
				case DialogVisitorAdd.SelectBtn.Pet:
					AddVisitorExistingCustomer();
					break;
				case DialogVisitorAdd.SelectBtn.Btn:
					DispVisitorList();
					break;
				case DialogVisitorAdd.SelectBtn.Search:
					btn_search_lefttab_Click(sender, e);
					break;
				case DialogVisitorAdd.SelectBtn.Reserve:
					btn_reserve_lefttab_Click(sender, e);
					break;
			}
		}

		private void btn_visitor_action_Click(object sender, System.EventArgs e)
		{
			ShowVisitorAction((System.Windows.Forms.Button)sender, false);
		}

		private void btn_visitor_action_Epark_Click(object sender, System.EventArgs e)
		{
			ShowVisitorAction((System.Windows.Forms.Button)sender, true);
		}

		// The visitor's actions as its status allows them, below the row's button.
		private void ShowVisitorAction(System.Windows.Forms.Button btn, bool epark)
		{
			int visitor_id = Conversions.ToInteger(btn.Tag);
			VisitorStatus status = GetVisitorStatusById(visitor_id);
			System.Drawing.Point pos = btn.PointToScreen(new System.Drawing.Point(0, btn.Height));
			DialogVisitorActionButton dlg = new DialogVisitorActionButton(pos, visitor_id, status, true, btn, global::w.EtcFunction.xet(), false);
			dlg.ShowDialog(this);
			switch (dlg.select_action) {
				case DialogVisitorActionButton.SelectAction.UnderExam:
					OpenConsultHistory(visitor_id);
					return;
				case DialogVisitorActionButton.SelectAction.UnderExamViewOnly:
					OpenConsultHistory(visitor_id, false);
					return;
				case DialogVisitorActionButton.SelectAction.EditVisitType:
				case DialogVisitorActionButton.SelectAction.EditPurpose:
					// The visitor's row is edited in the list, as its edit button does.
					if (epark) {
						btn_Exit_Epark_Click(btn, EventArgs.Empty);
					} else {
						btn_Exit_Click(btn, EventArgs.Empty);
					}
					return;
				case DialogVisitorActionButton.SelectAction.Hospitalization:
					if (epark) {
						AddHospFromVisitorEpark(visitor_id);
					} else {
						AddHospFromVisitor(visitor_id);
					}
					return;
				case DialogVisitorActionButton.SelectAction.EditStatus:
					DialogVisitorStatusEdit statusDlg = new DialogVisitorStatusEdit(pos, visitor_id, status, btn);
					if (epark) {
						statusDlg.FormClosing += DialogVisitorStatusEditEpark_FormClosing;
					} else {
						statusDlg.FormClosing += DialogVisitorStatusEdit_FormClosing;
					}
					statusDlg.ShowDialog(this);
					return;
				case DialogVisitorActionButton.SelectAction.Skip:
					ChangeVisitorStatusById(visitor_id, VisitorStatus.Skip);
					break;
				case DialogVisitorActionButton.SelectAction.Waiting:
					ChangeVisitorStatusById(visitor_id, VisitorStatus.Waiting);
					break;
				case DialogVisitorActionButton.SelectAction.EndExam:
					ChangeVisitorStatusById(visitor_id, VisitorStatus.EndExam);
					break;
				case DialogVisitorActionButton.SelectAction.Out:
					ChangeVisitorStatusById(visitor_id, VisitorStatus.Out);
					break;
				case DialogVisitorActionButton.SelectAction.EndExamAndAccount:
					ChangeVisitorStatusById(visitor_id, VisitorStatus.EndExam);
					OpenAccount(visitor_id);
					return;
				case DialogVisitorActionButton.SelectAction.Account:
					OpenAccount(visitor_id);
					return;
				default:
					return;
			}
			DispVisitorList();
		}

		// The visitor's spec on the account screen.
		private void OpenAccount(int visitor_id)
		{
			global::EvviZo.My.MyProject.Forms.MDIParentStart.visitor_id_selected = visitor_id;
			global::EvviZo.My.MyProject.Forms.MDIParentStart.spec_id_selected = GetSpecId(visitor_id);
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_ACCOUNT;
			FormHidingEventRaise(this, null);
		}

		// The stay's actions: its medical record, account, visit, discharge or edit.
		private void btn_hosp_action_Click(object sender, System.EventArgs e)
		{
			System.Windows.Forms.Button btn = (System.Windows.Forms.Button)sender;
			int hosp_id = Conversions.ToInteger(btn.Tag);
			DataRow[] rows = m_vTblHospList.Select(((string)global::g.kk.agmx()) + Conversions.ToString(hosp_id));
			if (rows.Length == 0) {
				return;
			}
			DataRow row = rows[0];
			string karte_no = Conversions.ToString(row[(string)global::g.kk.yhm()]);
			bool discharged = Conversions.ToBoolean(row[(string)global::g.kk.agql()]);
			bool visited = IsVisitedToday(Conversions.ToString(row[(string)global::g.kk.yha()]));
			DialogHospActionButton dlg = new DialogHospActionButton(btn.PointToScreen(new System.Drawing.Point(0, btn.Height)), hosp_id, discharged, visited, global::w.EtcFunction.xet());
			dlg.ShowDialog(this);
			switch (dlg.select_action) {
				case DialogHospActionButton.SelectAction.ConsultHistory:
					ShowMedicalRecordFromHosp(hosp_id);
					break;
				case DialogHospActionButton.SelectAction.Account:
					global::EvviZo.My.MyProject.Forms.MDIParentStart.visitor_id_selected = -1;
					global::EvviZo.My.MyProject.Forms.MDIParentStart.spec_id_selected = -1;
					global::EvviZo.My.MyProject.Forms.MDIParentStart.m_karte_no = karte_no;
					global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_ACCOUNT;
					FormHidingEventRaise(this, null);
					break;
				case DialogHospActionButton.SelectAction.Visit:
					if (AddVisitorFromHosp(hosp_id)) {
						DispHospList();
					}
					break;
				case DialogHospActionButton.SelectAction.Discharge:
					if (Discharge(karte_no)) {
						DispHospList();
					}
					break;
				case DialogHospActionButton.SelectAction.Edit:
					EditHosp(hosp_id);
					break;
			}
		}
		#endregion
	}
}
