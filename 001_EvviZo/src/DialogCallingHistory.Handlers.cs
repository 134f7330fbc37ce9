/*
 * Shows the incoming-call history in a grid. Load sets the visibility of the Aloha controls, picks
 * a display type, then reads the history and fills the grid. Later reloads (a display-type change
 * or the Aloha read button) repeat the same two-step load-then-display order. Common maps the
 * names the dialog uses onto the program-wide settings and table names.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogCallingHistory
	{
		// The constants and helpers this dialog names Common.
		private static class Common
		{
			/// <summary>
			/// Recomputed on each read, because the property forwards to the clinic settings.
			/// </summary>
			internal static int CALL_HISTORY_DISPLAY => global::w.ClinicSettings.HistoryDays();
			internal static string CN_CONNECT_STRING => global::w.ac.ConnectionString1;
			internal static string TBL_CALLHISTORY => global::w.ac.TBL_CALLHISTORY;
			internal static string TBL_CUSTDATA => global::w.ac.TBL_CUSTDATA;
			internal static string TBL_PETDATA => global::w.ac.TBL_PETDATA;
			internal const string DATE_TIME_EFMT10 = "yyyy/MM/dd";
			internal const string DATE_TIME_EFMT_DOT8 = "HH.mm.ss";
			internal const string DB_EXE_GETDATE = "GETDATE()";
			internal const string DB_EXE_INSERT_COLMUN = "INSERT INTO ";
			// Follows the VALUES list: the key of the row just inserted.
			internal const string DB_EXE_OUTPUTINSERTED_PKEY = "; SELECT MAX(SERIAL_NO) FROM ";

			internal static string GetClinicNo()
			{
				return global::w.ClinicSettings.Impl.GetClinicNumber();
			}

			internal static void ShowNotice(string message)
			{
				global::w.EtcFunction.ShowNotice(message);
			}
		}

		// =======================================================
		//   フォームを読み込んだら実行する
		// =======================================================
		private void DialogCallingHistory_Load(object sender, EventArgs e)
		{
			pnl_aloha_3min.Visible = is_aloha_3min;
			btn_load_aloha_mem.Visible = is_aloha_use;
			// Index 1 is the Aloha view, and index 0 the table view. Setting this fires
			// SelectedIndexChanged, which the is_load_completed guard ignores.
			cbbx_disp_type.SelectedIndex = is_aloha_use ? 1 : 0;
			load_call_history();
			disp_call_history();
			is_load_completed = true;
		}

		// 着信履歴を一覧に表示する（新しい順）
		private void disp_call_history()
		{
			ClearCellButton();
			// Keeping one row leaves only the fixed header, which clears any earlier rows.
			c1fg_call_history.Rows.Count = 1;
			c1fg_call_history.Rows.Fixed = 1;
			c1fg_call_history.Cols.Fixed = 0;
			// The grid gets one column per DataTable column, with its name and caption taken from
			// the column name.
			c1fg_call_history.Cols.Count = dt_call_history.Columns.Count;
			c1fg_call_history.AllowEditing = false;
			for (int col = 0; col < dt_call_history.Columns.Count; col++)
			{
				c1fg_call_history.Cols[col].Name = dt_call_history.Columns[col].ColumnName;
				c1fg_call_history.Cols[col].Caption = dt_call_history.Columns[col].ColumnName;
			}
			// Rows are added from the last table row back to the first, so the table's last row is
			// shown at the top.
			for (int i = dt_call_history.Rows.Count - 1; i >= 0; i--)
			{
				c1fg_call_history.AddItem(dt_call_history.Rows[i].ItemArray);
			}
		}

		// 表示形式を切り替えたら読み直す
		private void cbbx_disp_type_SelectedIndexChanged(object sender, EventArgs e)
		{
			// This skips the change Load itself causes, so history is not loaded twice on opening.
			if (!is_load_completed)
			{
				return;
			}
			load_call_history();
			disp_call_history();
		}

		// フォームの大きさを画面サイズ設定に合わせる
		private void resize_form()
		{
			// Both axes are scaled by APPSIZE, so 1.1 makes the form 10% larger.
			Scale(new SizeF(MDIParentStart.APPSIZE, MDIParentStart.APPSIZE));
		}

		private void btn_add_cust_Click(object sender, EventArgs e)
		{
			add_cust_pet();
		}

		// 予約画面へ
		private void btn_add_reserve_Click(object sender, EventArgs e)
		{
			MDIParentStart parent = My.MyProject.Forms.MDIParentStart;
			// The mode must be set before ChangeChildForm so the parent opens the reservation
			// screen, after which this dialog closes.
			parent.mode = MDIParentStart.MODE_RESERVE;
			parent.ChangeChildForm();
			Close();
		}

		private void btn_add_friend_Click(object sender, EventArgs e)
		{
			using (DialogAddFriend dialog = new DialogAddFriend())
			{
				dialog.ShowDialog(this);
			}
		}

		// アローハの着信履歴を読み込んで表示し直す
		private void btn_load_aloha_mem_click(object sender, EventArgs e)
		{
			// Without a number display, the button only rereads and redisplays the stored history.
			if (MDIParentStart.numberDisplay != null)
			{
				Cursor = Cursors.WaitCursor;
				MDIParentStart.numberDisplay.LoadNdAdapterHistory();
				Cursor = Cursors.Default;
			}
			load_call_history();
			disp_call_history();
		}

		private void Grid_BeforeScroll(object sender, RangeEventArgs e)
		{
			foreach (HostedButtonControl h in m_buttons)
			{
				// Hosted buttons are repositioned on each scroll so they stay on their cells.
				h.Reposition();
			}
		}

		private void Grid_SelChange(object sender, EventArgs e)
		{
			// The whole grid is repainted whenever the selection changes.
			c1fg_call_history.Invalidate();
		}
	}
}
