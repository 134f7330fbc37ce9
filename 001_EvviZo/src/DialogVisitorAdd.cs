/*
 * Shows a choice dialog for registering a visitor; each choice button stores its choice in
 * select_btn and closes, so the caller reads select_btn and intSelectVisitorKey once the form has
 * closed. Buttons can sit over cells of the reserve grid as HostedButtonControl objects, and every
 * grid paint moves them to follow their cells. Clicking one accepts that reservation and looks up
 * the visitor key. Reservation rows in fs_ReserveDt become INSERT statements, which are written
 * together with an UPDATE of the customer record in a single transaction. F4 starts an external
 * program, waits for it to exit, and reads a doctor code and a nurse code from the file it leaves
 * behind.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Text;
using System.Windows.Forms;
using ConstData = w.ac;
using MyProject = EvviZo.My.MyProject;

namespace EvviZo
{
	public partial class DialogVisitorAdd
	{
		/// <summary>
		/// Table handed in through the constructor.
		/// </summary>
		private DataTable fs_VisitorsDt;

		/// <summary>
		/// A value of -1 means no visitor was picked. Only btn_selected_button_Click changes it,
		/// and it goes back to -1 if the lookup throws.
		/// </summary>
		internal int intSelectVisitorKey = -1;
		/// <summary>
		/// The caller reads this after the dialog closes. None stands both for Cancel and for a
		/// close that did not go through any of these buttons.
		/// </summary>
		public SelectBtn select_btn = SelectBtn.None;

		/// <summary>
		/// c1fg_reserve_Paint repositions each entry on every paint of the reserve grid.
		/// </summary>
		private List<HostedButtonControl> hostedButtons = new List<HostedButtonControl>();
		/// <summary>
		/// Rows keyed by visitor_key that the INSERT builders read. 予約_Visitorへの新規INSERT実行 also
		/// reads visitor_key from the first row, so the table must not be empty when it runs.
		/// </summary>
		private DataTable fs_ReserveDt = new DataTable();
		private DataTable fs_ReserveSubDt = new DataTable();

		private void DialogVisitorAdd_Load(object sender, EventArgs e)
		{
			InitializeView();
			InitializeModel();
		}

		private void btn_search_Click(object sender, EventArgs e)
		{
			select_btn = SelectBtn.Search;
			Close();
		}

		private void btn_cust_pet_Click(object sender, EventArgs e)
		{
			select_btn = SelectBtn.CustAndPet;
			Close();
		}

		private void btn_pet_Click(object sender, EventArgs e)
		{
			select_btn = SelectBtn.Pet;
			Close();
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			select_btn = SelectBtn.None;
			Close();
		}

		private void btn_selected_button_Click(object sender, EventArgs e)
		{
			var button = (Button)sender;
			// The button's Tag carries the reserve key. A Tag that is not numeric makes the
			// conversion throw.
			int reserveKey = Conversions.ToInteger(button.Tag);

			bool result = 予約_選択予約の受付実行(reserveKey);

			// The dialog stays open when the reservation fails to process; it closes only after a
			// success.
			if (result)
			{
				try
				{
					using (var connection = new SqlConnection(ConstData.ConnString))
					{
						connection.Open();

						var command = connection.CreateCommand();
						command.CommandText = string.Concat("SELECT cust_key FROM ", ConstData.TBL_RESERVE, " WHERE reserve_key =", Conversions.ToString(reserveKey), "");
						var value = Conversions.ToString(command.ExecuteScalar());
						// Splitting on an empty delimiter returns the whole string as the only
						// element, so custKey is the full value that the first query returned.
						var custKey = Strings.Split(value, "")[0];

						command.CommandText = string.Concat("SELECT visitor_key FROM ", ConstData.TBL_CUSTDATA, " WHERE cust_key = @cust_key");
						command.Parameters.AddWithValue("@cust_key", custKey);
						intSelectVisitorKey = Conversions.ToInteger(command.ExecuteScalar());
					}
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					intSelectVisitorKey = -1;
					ProjectData.ClearProjectError();
				}

				// Btn is set even when the lookup failed, so a caller must also check
				// intSelectVisitorKey for -1.
				select_btn = SelectBtn.Btn;
				Close();
			}
		}

		private void c1fg_reserve_Paint(object sender, PaintEventArgs e)
		{
			foreach (HostedButtonControl hosted in hostedButtons)
			{
				hosted.refreshData();
			}
		}

		private void tbx_cust_no_KeyPress(object sender, KeyPressEventArgs e)
		{
		}

		/// <summary>
		/// Runs one INSERT for each selected visitor key, then the customer UPDATE, all in one
		/// transaction. On any exception it rolls back, shows the message, and returns false.
		/// </summary>
		private bool 予約_Visitorへの新規INSERT実行(List<int> selectedList)
		{
			bool result = false;
			using (var connection = new SqlConnection(ConstData.ConnString))
			{
				connection.Open();
				var command = connection.CreateCommand();
				command.Transaction = connection.BeginTransaction();

				try
				{
					foreach (int selected in selectedList)
					{
						command.CommandText = 予約_ChildTableNew向けInsert文生成(selected);
						command.ExecuteNonQuery();
					}

					// The customer UPDATE takes its key from the first row of fs_ReserveDt, not
					// from selectedList, so it touches only that one visitor.
					int visitorKey = Conversions.ToInteger(fs_ReserveDt.Rows[0]["visitor_key"]);

					string sql = "UPDATE " + ConstData.TBL_CUSTDATA;
					// last_visit gets today's date only, while resv_date gets the full timestamp.
					sql += " SET last_visit =\'" + DateAndTime.Today.ToString("yyyy/MM/dd") + "\',";
					sql += " resv_date =\'" + DateAndTime.Now.ToString("yyyy/MM/dd HH:mm:ss") + "\'";
					sql += " WHERE visitor_key =" + Conversions.ToString(visitorKey) + "";

					command.CommandText = sql;
					command.ExecuteNonQuery();
					command.Transaction.Commit();
					result = true;
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					command.Transaction.Rollback();
					MessageBox.Show(ex.Message, "予約エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					result = false;
					ProjectData.ClearProjectError();
				}
				connection.Close();
			}
			return result;
		}

		private string 予約_ChildTableNew向けInsert文生成(int selected)
		{
			// Only the first matching row is used. When no row matches, the result is an empty
			// string instead of a statement.
			DataRow[] rows = fs_ReserveDt.Select("visitor_key =" + Conversions.ToString(selected));
			string sql;
			if (rows.Length <= 0)
			{
				sql = "";
			}
			else
			{
				sql = 予約_TblReserveのDataRowに対応するInsert文生成(rows[0]);
			}
			return sql;
		}

		private string 予約_TblReserveのDataRowに対応するInsert文生成(DataRow row)
		{
			var builder = new StringBuilder();
			int visitorKey = Conversions.ToInteger(row["visitor_key"]);
			// Single quotes are doubled so the value fits inside a SQL string literal; for example
			// a'b becomes a''b.
			string kinds = Conversions.ToString(row["kinds"]).Replace("'", "''");
			// Doctor and nurse names are joined by a full-width space and stored together in the
			// dr_name column.
			string staffName = (Conversions.ToString(row["dr_name"]) + @"　" + Conversions.ToString(row["nurse_name"])).Replace("'", "''");
			string resvWeekCode = Conversions.ToString(row["resv_week_code"]).Replace("'", "''");
			string today = DateAndTime.Today.ToString("yyyy/MM/dd");
			int visitCount = Conversions.ToInteger(row["visit_count"]);
			string patternPeriod = Conversions.ToString(row["pattern_period"]).Replace("'", "''");
			string patternPeriodDefault = Conversions.ToString(row["pattern_period_default"]).Replace("'", "''");

			builder.Append("INSERT INTO " + ConstData.TBL_VISITOR);
			builder.Append(" (");
			builder.Append(" visitor_key,"); //ビジターID
			builder.Append(" visit_count,");
			builder.Append(" kinds,");//種類名/種類
			builder.Append(" dr_name,");//担当者
			builder.Append(" resv_week_code,");
			builder.Append(" pattern_period,");
			builder.Append(" pattern_period_default,");
			builder.Append(" last_visit,");
			builder.Append(" create_time ) VALUES (");//入場時刻（作成時刻）
			builder.Append(visitorKey);
			builder.Append(", " + Conversions.ToString(visitCount));
			builder.Append(", \'" + kinds + "\'");
			builder.Append(", \'" + staffName + "\'");
			builder.Append(", \'" + resvWeekCode + "\'");
			builder.Append(", \'" + patternPeriod + "\'");
			builder.Append(", \'" + patternPeriodDefault + "\'");
			builder.Append(", \'" + today + "\'");
			builder.Append(", \'" + DateAndTime.Now.ToString("yyyy/MM/dd HH:mm:ss") + "\'");
			builder.Append(" );");
			return builder.ToString();
		}

		private void c1fg_reserve_CellChanged(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
		}

		private void c1fg_petlist_BeforeDoubleClick(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
			var grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			bool isChecked;
			// Double-clicking any non-chk cell of a data row toggles that row's check. Clicks on
			// the chk column itself are left to MouseClick, so one action never toggles twice.
			// Cell text that is not a boolean leaves the cell unchanged.
			if (grid.MouseRow >= grid.Rows.Fixed && grid.MouseCol != grid.Cols["chk"].Index && bool.TryParse(Conversions.ToString(grid[grid.MouseRow, "chk"]), out isChecked))
			{
				grid[grid.MouseRow, "chk"] = !isChecked;
			}
		}

		private void c1fg_petlist_MouseClick(object sender, MouseEventArgs e)
		{
			var grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			bool isChecked;
			if (grid.MouseRow >= grid.Rows.Fixed && grid.MouseCol == grid.Cols["chk"].Index && bool.TryParse(Conversions.ToString(grid[grid.MouseRow, "chk"]), out isChecked))
			{
				grid[grid.MouseRow, "chk"] = !isChecked;
			}
		}

		private void c1fg_petlist_KeyDown(object sender, KeyEventArgs e)
		{
			var grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			// Return is marked handled so the grid does not act on it.
			if (e.KeyCode == Keys.Return)
			{
				e.Handled = true;
			}
			else if (e.KeyCode == Keys.Space && grid.Row >= grid.Rows.Fixed)
			{
				e.Handled = true;
				bool isChecked;
				if (bool.TryParse(Conversions.ToString(grid[grid.Row, "chk"]), out isChecked))
				{
					grid[grid.Row, "chk"] = !isChecked;
				}
			}
		}

		/// <summary>
		/// Builds the visitor INSERT from the first row of the customer and pet join. It returns
		/// true whenever a row was found, even if the transaction then rolled back; it returns
		/// false only when the join is empty.
		/// </summary>
		private bool RekordAddNew(int visitorKey)
		{
			bool flag = false;
			string sql = string.Concat("SELECT * FROM ", ConstData.TBL_CUSTDATA, " c INNER JOIN ", ConstData.TBL_PETDATA, " p ON c.cust_key = p.cust_key");
			sql = string.Concat(sql, " WHERE c.visitor_key =", Conversions.ToString(visitorKey));
			var dataAdapter = new SqlDataAdapter(sql, ConstData.ConnString);
			var dataTable = new DataTable();
			dataAdapter.Fill(dataTable);

			if (dataTable.Rows.Count > 0)
			{
				DataRow row = dataTable.Rows[0];
				using (var connection = new SqlConnection(ConstData.ConnString))
				{
					connection.Open();
					var command = connection.CreateCommand();
					command.Transaction = connection.BeginTransaction();
					try
					{
						// The joined row must supply every column that the INSERT builder reads.
						command.CommandText = 予約_TblReserveのDataRowに対応するInsert文生成(row);
						command.ExecuteNonQuery();
						int key = Conversions.ToInteger(row["visitor_key"]);
						string today = DateAndTime.Today.ToString("yyyy/MM/dd");

						sql = "UPDATE " + ConstData.TBL_CUSTDATA;
						sql += " SET last_visit =\'" + today + "\',";
						sql += " resv_date =\'" + DateAndTime.Now.ToString("yyyy/MM/dd HH:mm:ss") + "\'";
						sql += " WHERE visitor_key =" + Conversions.ToString(key) + "";
						command.CommandText = sql;
						command.ExecuteNonQuery();
						command.Transaction.Commit();
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						command.Transaction.Rollback();
						MessageBox.Show(ex.Message, "予約エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
						ProjectData.ClearProjectError();
					}
					connection.Close();
				}
				flag = true;
			}
			else
			{
				flag = false;
			}
			return flag;
		}

		private void DialogVisitorAdd_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.F4)
			{
				e.Handled = true;
				// F4 is consumed whether or not staff selection is available; the external program
				// runs only when it is.
				if (CommonModule.IsStaffSelectAvailable())
				{
					try
					{
						Cursor = Cursors.WaitCursor;
						int width = 200;
						string text = Application.StartupPath + "\\WebORCA\\orca\\NSKCRYPT.TXT";
						int num = base.Right;
						int y = base.Top;
						var screen = Screen.FromControl(this);

						// The external window opens at the form's right edge. If 200 px would pass
						// the screen's right edge, it is aligned to the main parent form's right
						// edge instead. Example: Right 1800 on a screen ending at 1920 gives 2000
						// > 1920, so num becomes parent.Right - 200.
						if (checked(num + width) > screen.Bounds.Right)
						{
							num = checked(MyProject.Forms.MDIParentStart.Right - width);
						}
						else
						{
							// Major version 6 shifts right by the frame border plus 1, and major
							// version 10 shifts left by the border minus 3. Other versions keep
							// the form's right edge.
							switch (Environment.OSVersion.Version.Major - 6)
							{
								case 0:
									num = checked(num + (SystemInformation.FrameBorderSize.Width + 1));
									break;

								case 4:
									num = checked(num - (SystemInformation.FrameBorderSize.Width - 3));
									break;
							}
						}

						// The old result file is deleted first, so any file found after the
						// program exits comes from this run.
						if (File.Exists(text))
						{
							LogProc.FileDel(text);
						}

						using (var process = new Process())
						{
							process.StartInfo.FileName = string.Concat("VALDANIX109_Base", ConstData.ExeExtension);
							string 画面識別名称 = "電子カルテ";
							string 画面表示名称 = "患者一覧";
							string 表示位置 = Conversions.ToString(num) + "," + Conversions.ToString(y);
							string 表示幅 = "200";
							process.StartInfo.Arguments = "\"" + 画面識別名称 + "\" \"" + 画面表示名称 + "\" \"" + 表示位置 + "\" \"" + 表示幅 + "\"";
							process.Start();
							// This blocks the UI thread until the external program exits.
							process.WaitForExit();
							if (File.Exists(text))
							{
								string text2 = "";
								using (var streamReader = new StreamReader(text, Encoding.GetEncoding("Shift-JIS")))
								{
									text2 = streamReader.ReadToEnd();
								}
								string[] array = text2.Split(',');
								// Exactly five comma-separated fields are expected: field 2 is the
								// doctor code and field 4 the nurse code. Any other count is
								// ignored, and an empty nurse code skips the call.
								if (array.Length == 5)
								{
									string dr_code = array[2];
									string nurse_code = array[4];
									if (Operators.CompareString(nurse_code, "", false) != 0)
									{
										CallPatientByDrCodeAndNurseCode(nurse_code, dr_code);
									}
								}
							}
						}
					}
					catch (Exception ex)
					{
						// Every failure here is swallowed; finally always restores the cursor.
						ProjectData.SetProjectError(ex);
						ProjectData.ClearProjectError();
					}
					finally
					{
						Cursor = Cursors.Default;
					}
				}
			}
		}

		/// <summary>
		/// Keeps the Row and Column objects rather than their indexes. refreshData reads their
		/// current Index on each paint, so the button follows its cell when rows are added or
		/// moved.
		/// </summary>
		public class HostedButtonControl
		{
			internal C1.Win.C1FlexGrid.C1FlexGrid gridView;
			internal Button hostedButton;
			internal C1.Win.C1FlexGrid.Row targetRow;
			internal C1.Win.C1FlexGrid.Column targetColumn;

			internal HostedButtonControl(C1.Win.C1FlexGrid.C1FlexGrid grid, Button button, int row, int column)
			{
				this.gridView = grid;
				hostedButton = button;
				targetRow = grid.Rows[row];
				targetColumn = grid.Cols[column];

				try
				{
					// A failure to add the button is swallowed, and the button is then not a child
					// of the grid.
					this.gridView.Controls.Add(button);
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
			}

			internal void Dispose()
			{
				gridView.Controls.Remove(hostedButton);
				// After this, hostedButton is null, so refreshData must not be called on this
				// instance.
				hostedButton = null;
			}

			internal bool refreshData()
			{
				int intRow = targetRow.Index;
				int intColumn = targetColumn.Index;
				bool result;

				// A negative index means the row or column cannot be located. The button is then
				// left untouched and false is returned.
				if (intRow < 0 || intColumn < 0)
				{
					result = false;
				}
				else
				{
					var rect = this.gridView.GetCellRect(intRow, intColumn, false);
					// The cell is inset by one pixel on the left and trimmed on the right and
					// bottom. Example: a cell at (100,20) sized 80x22 gives (101,20) sized 78x21.
					rect = checked(new Rectangle(rect.Left + 1, rect.Top, rect.Width - 2, rect.Height - 1));
					// The button is hidden when the trimmed cell has no area or lies outside the
					// visible client area, for example after scrolling.
					if (rect.Width > 0 && rect.Height > 0 && rect.IntersectsWith(this.gridView.ClientRectangle))
					{
						hostedButton.Bounds = rect;
						hostedButton.Visible = true;
					}
					else
					{
						hostedButton.Visible = false;
					}
					result = true;
				}
				return result;
			}
		}

		public enum SelectBtn
		{
			None,
			Search,
			CustAndPet,
			Pet,
			Reserve,
			Btn
		}
	}
}
