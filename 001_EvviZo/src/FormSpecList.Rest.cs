/*
 * Drives the unsettled-spec and sales lists. Shown refreshes the grids on the selected tab, and
 * ShowTable copies a DataTable into a grid with one account button per row. The back and account
 * buttons set the parent's mode before they raise FormHidingEvent. Common holds a static
 * last-operation time that every instance shares.
 */
using System;
using System.Data;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	// The screen's common helpers (Common), its handlers, and the lists of unsettled specs and of today's sales.
	public partial class FormSpecList
	{
		/// <summary>
		/// 画面共通の小さな処理
		/// </summary>
		internal static class Common
		{
			// 最後に操作した時刻
			internal static DateTime LastOperation = DateTime.Now;

			internal static void recordOpe()
			{
				// msubFormActivated calls this, so LastOperation holds the time of the latest
				// activation.
				LastOperation = DateTime.Now;
			}

			// Web 版の会計表示の切り替え (この版には Web 版の会計画面がない)
			internal static void ControlAccountVisibleOfVersionWeb(string karte_no)
			{
			}

			internal static bool IsDebuging()
			{
				return System.Diagnostics.Debugger.IsAttached;
			}
		}

		private void msubInitScreen()
		{
			C1DockingTab1.SelectedIndex = 0;
		}

		private void msubFormActivated(object sender, EventArgs e)
		{
			Common.recordOpe();
		}

		private void msubFormShown(object sender, EventArgs e)
		{
			try
			{
				// Tab index 1 is the all-pending page, and any other index refreshes both grids on
				// the today page.
				if (C1DockingTab1.SelectedIndex == 1)
				{
					RefreshSpecPendAll();
				}
				else
				{
					RefreshSpecPendToday();
					RefreshSalesToday();
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
			}
		}

		// 親画面へ戻る (親画面は mode を見て次の画面を出す)
		private void msubReturnToMain(object sender, EventArgs e)
		{
			// Copying the delegate first keeps a handler removed after the null check from making
			// the call fail.
			FormHidingEventHandler handler = FormHidingEvent;
			if (handler != null)
			{
				handler(sender, e);
			}
		}

		private void btn_back_Click(object sender, EventArgs e)
		{
			// mode is set before the event is raised, so handlers already see the new value.
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
			msubReturnToMain(sender, e);
		}

		private void btn_ltab_account_Click(object sender, EventArgs e)
		{
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_ACCOUNT;
			msubReturnToMain(sender, e);
		}

		private void LoadSpecPendToday()
		{
			dtSpecPendToday.Clear();
			LoadSpecPendAll();
			// The today table becomes a separate copy of dtSpecPendAll, so later edits to one
			// don't reach the other.
			dtSpecPendToday = dtSpecPendAll.Copy();
		}

		private void ShowSpecPendAll()
		{
			ShowTable(c1fg_specpend_all, dtSpecPendAll, buttonsSpecPendAll);
		}

		private void ShowSpecPendToday()
		{
			ShowTable(c1fg_specpend_today, dtSpecPendToday, buttonsSpecPendToday);
		}

		private void ShowSalesToday()
		{
			ShowTable(c1fg_sales_today, dtSalesToday, buttonsSalesToday);
		}

		/// <summary>
		/// 表の行を一覧に並べ、未会計の一覧には行ごとに会計ボタンを置く (ボタンは ShowAccount へ)
		/// </summary>
		private void ShowTable(C1FlexGrid grid, DataTable table, System.Collections.Generic.List<HostedButtonControl> buttons)
		{
			// Buttons from the previous fill are removed first so that showing a table again
			// doesn't stack buttons.
			foreach (HostedButtonControl button in buttons)
			{
				button.RemoveButton();
			}
			buttons.Clear();
			int fixedRows = grid.Rows.Fixed;
			int fixedCols = grid.Cols.Fixed;
			// Every grid except the sales grid gets one extra column for the buttons. For example,
			// 1 fixed column and 5 data columns give 7 columns, with the buttons in column 6.
			grid.Cols.Count = fixedCols + table.Columns.Count + (grid == c1fg_sales_today ? 0 : 1);
			for (int c = 0; c < table.Columns.Count; c++)
			{
				grid.Cols[fixedCols + c].Name = table.Columns[c].ColumnName;
				// Headers are written to row 0, so the grid needs at least one fixed row.
				grid[0, fixedCols + c] = table.Columns[c].ColumnName;
			}
			grid.Rows.Count = fixedRows + table.Rows.Count;
			for (int r = 0; r < table.Rows.Count; r++)
			{
				for (int c = 0; c < table.Columns.Count; c++)
				{
					grid[fixedRows + r, fixedCols + c] = table.Rows[r][c];
				}
				if (grid != c1fg_sales_today && table.Columns.Contains((string)ModCommon.Ahd[398]))
				{
					// spec_id is declared inside the loop, so each button's closure keeps the id
					// of its own row.
					int spec_id = Conversions.ToInteger(table.Rows[r][(string)ModCommon.Ahd[398]]);
					Button btn = new Button();
					btn.Text = "会計";
					btn.Click += (s, ev) => ShowAccount(spec_id, grid);
					buttons.Add(new HostedButtonControl(grid, btn, fixedRows + r, grid.Cols.Count - 1));
				}
			}
			foreach (HostedButtonControl button in buttons)
			{
				button.UpdatePosition();
			}
		}
	}
}
