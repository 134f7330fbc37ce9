/*
 * Backs a dialog that lists mail entries in a flex grid, highlights flagged rows and lays real
 * buttons over grid cells. LoadOwnerData reads owner rows from SQL Server into owner_table, and
 * DrawMailList filters and sorts that table and passes the rows to FillMailGrid. Each overlaid
 * button is wrapped in a SentButton that keeps the grid's Row and Column objects, and every grid
 * Paint moves all wrappers onto their current cells.
 */
namespace EvviZo {
	using g;
	using w;

	using System;
	using System.Collections.Generic;
	using System.Data;
	using System.Data.SqlClient;
	using System.Drawing;
	using System.Windows.Forms;

	using C1.Win.C1FlexGrid;

	using Microsoft.VisualBasic;
	using Microsoft.VisualBasic.CompilerServices;

	/// <summary>
	/// 初診時予約メール送信ダイアログ
	/// </summary>
	public partial class DialogFirstVisitReserveMail : Form {

		#region 定数・変数

		/// <summary>
		/// SELECTED ROW COLOR
		/// </summary>
		private string COLOR_BG_CURR;

		/// <summary>
		/// UNSELECTED ROW COLOR
		/// </summary>
		private string COLOR_BG_NONE;

		/// <summary>
		/// 飼主分DataTable
		/// </summary>
		private DataTable owner_table;

		/// <summary>
		/// 呼出し元情報
		/// </summary>
		internal DataRow source_row;

		/// <summary>
		/// Overlay buttons on the mail grid; c1fg_mail_Paint repositions each one on every repaint
		/// so they follow scrolling and resizing.
		/// </summary>
		private List<SentButton> sent_buttons;

		/// <summary>
		/// 送信情報件数分(最大５件)
		/// </summary>
		internal List<string[]> send_list;
		#endregion

		/// <summary>
		/// コンストラクタ
		/// </summary>
		public DialogFirstVisitReserveMail()
			: base() {
			Load += new EventHandler(DialogFirstVisitReserveMail_Load);
			Shown += new EventHandler(Qo);

			// Both values are style names looked up in grid.Styles, not colors themselves.
			this.COLOR_BG_CURR = (string)kk.axiv();
			this.COLOR_BG_NONE = (string)kk.axiw();
			this.owner_table = new DataTable();
			this.source_row = null;
			this.sent_buttons = new List<SentButton>();
			this.send_list = new List<string[]>();

			this.wdz();
		}

		private void DialogFirstVisitReserveMail_Load(object sender, EventArgs e) {
			this.LoadTodaysMailList();
		}

		private void btn_close_Click(object sender, EventArgs e) {
			this.DialogResult = DialogResult.Cancel;
		}

		private void LoadOwnerData(string client_num) {
			try {
				// The old table is disposed and replaced first, so a failed query leaves an empty
				// table rather than the previous owner's rows.
				this.owner_table.Clear();
				this.owner_table.Dispose();
				this.owner_table = new DataTable();

				SqlConnection cn = new SqlConnection(ac.ConnectionString1);
				try {
					cn.Open();
					SqlCommand cmd = cn.CreateCommand();
					string text = "";
					string[] array = new string[5];
					array[0] = (string)kk.ypv();
					array[1] = ac.C;
					array[2] = (string)kk.axig();
					// Single quotes are doubled before the number is spliced into the SQL text,
					// e.g. a'b becomes a''b, so a quote stays inside the literal.
					array[3] = (client_num == null) ? null : client_num.Replace("'", "''");
					array[4] = (string)kk.axih();
					text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject((object)text, (object)array[0]), (object)array[1]), (object)array[2]), (object)array[3]), (object)array[4]));
					text = Conversions.ToString(Operators.ConcatenateObject((object)text, (object)kk.axii()));
					cmd.CommandText = text;
					// The connection is disposed in the finally block whether or not the load
					// succeeds.
					this.owner_table.Load(cmd.ExecuteReader());
				} finally {
					if (cn != null) {
						((IDisposable)cn).Dispose();
					}
				}
			} catch (Exception ex) {
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				// Any failure is shown as a warning with the exception message appended, and the
				// method then returns normally.
				MessageBox.Show(Conversions.ToString(Operators.ConcatenateObject((object)kk.axij(), (object)ex2.Message)), (string)kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
			}

		}

		/// <summary>
		/// メール送信一覧を描画する
		/// </summary>
		private void DrawMailList() {
			DataRow[] table_rows = this.owner_table.Select((string)kk.axie(), (string)kk.axif());
			this.FillMailGrid(table_rows);
		}

		private void c1fg_mail_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e) {
			C1FlexGrid grid = (C1FlexGrid)sender;
			// Fixed rows and columns are never restyled; a data cell gets the highlight only when
			// its row's flag column converts to true.
			if ((e.Row >= grid.Rows.Fixed) && (e.Col >= grid.Cols.Fixed) && Conversions.ToBoolean(grid[e.Row, (string)kk.atbg()])) {
				e.Style = grid.Styles[this.COLOR_BG_CURR];
			}
		}

		private void c1fg_mail_Paint(object sender, PaintEventArgs e) {
			foreach (SentButton current in this.sent_buttons) {
				current.UpdatePosition();
			}
		}

		private static void SentButton_Paint(object obj, PaintEventArgs ev) {
			ev.Graphics.DrawString((string)kk.zmx(), ((Button)obj).Font, Brushes.Black, new Point(2, 1));
		}

		private static void VisitButton_Paint(object obj, PaintEventArgs ev) {
			ev.Graphics.DrawString((string)kk.axgw(), ((Button)obj).Font, Brushes.Black, new Point(5, 2));
		}

		#region 送信済ボタン

		/// <summary>
		/// Holds Row and Column objects rather than numbers, so the button follows its cell when
		/// indexes change; indexes are re-read on each UpdatePosition.
		/// </summary>
		private class SentButton {
			/// <summary>
			/// 描画先
			/// </summary>
			internal C1FlexGrid grid;

			/// <summary>
			/// 送信済ボタン
			/// </summary>
			internal Button button;

			/// <summary>
			/// ボタンを描画する行
			/// </summary>
			internal Row row;

			/// <summary>
			/// ボタンを描画する列
			/// </summary>
			internal Column column;

			internal SentButton(C1FlexGrid grd, Button btn, int r, int c) {
				this.grid = grd;
				this.button = btn;
				this.row = grd.Rows[r];
				this.column = grd.Cols[c];

				try {
					// Any exception while adding the button to the grid is swallowed and the
					// wrapper is still built.
					grd.Controls.Add(btn);
				} catch (Exception ex) {
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
			}

			/// <summary>
			/// ボタンを削除する
			/// </summary>
			internal void Delete() {

				this.grid.Controls.Remove(this.button);

				if (this.button != null) {
					this.button.Dispose();
				}
				// After Delete the button is null, so UpdatePosition must not be called on this
				// wrapper again.
				this.button = null;
			}

			internal bool UpdatePosition() {
				bool result;
				int rowIndex = this.row.Index;
				int colIndex = this.column.Index;
				// A negative index returns false without touching the button; true means only that
				// a position was computed, not that the button is visible.
				if (rowIndex < 0 || colIndex < 0) {
					result = false;
				} else {

					Rectangle cellRect = this.grid.GetCellRect(rowIndex, colIndex, false);

					// One pixel is trimmed from the width: an 80x20 cell gives 79x20 bounds, while
					// a 1-pixel-wide cell becomes 0 wide and the button is hidden.
					cellRect = new Rectangle(cellRect.Left, cellRect.Top, checked(cellRect.Width - 1), cellRect.Height);
					if (cellRect.Width > 0 && cellRect.Height > 0 && cellRect.IntersectsWith(this.grid.ClientRectangle)) {
						this.button.Bounds = cellRect;
						this.button.Visible = true;
					} else {
						this.button.Visible = false;
					}
					result = true;
				}
				return result;
			}
		}
		#endregion
	}
}
