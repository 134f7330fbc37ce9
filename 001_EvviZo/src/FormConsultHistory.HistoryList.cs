/*
 * Keeps a per-visit history list on rows of TBL_CONSULT_HISTORY, where each row holds one
 * delimited text of entries made of an item type, a separator and an item id. AddHistoryItem reads
 * a row's list, replaces an earlier entry of the same type for most types, appends the new entry
 * and writes the joined text back with the current time. RemoveHistoryItem uses GetItemTable to
 * find the item's own table, reads the history row that the item points to, strips the entry and
 * any duplicates, writes the list back, then deletes the item row. GetHistoryId and FindHistoryId
 * find, or create, the history row for a record and a date. The other helpers draw a grid check
 * mark, pick a visible grid row, handle the overlay, and update last-visit and weight data.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		/// <summary>
		/// A historyId of -1 means there is no history row, so nothing is written. mode keeps its
		/// default of -1 unless the caller passes one.
		/// </summary>
		internal void AddHistoryItem(int historyId, string itemType, int itemId, int mode = -1)
		{
			if (historyId == -1)
			{
				return;
			}
			// For the item type that GetItemTable maps to TBL_VACCINE, the call does nothing
			// unless the caller passes an explicit mode.
			if (Operators.CompareString(itemType, (string)global::g.kk.andl(), false) == 0 & mode == -1)
			{
				return;
			}

			// Holds the row's existing entries, in stored order, plus the new entry at the end.
			List<string> list = new List<string>();
			SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.anwm() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.ahaz() + Conversions.ToString(historyId), global::w.ac.ConnectionString1);
			try
			{
				DataTable dataTable = new DataTable();
				adapter.Fill(dataTable);
				// Reads row 0, so the history row for historyId must exist. A null or empty list
				// column leaves the list empty, and the new entry becomes the only one.
				if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataTable.Rows[0][(string)global::g.kk.anwo()])) && Operators.CompareString(Conversions.ToString(dataTable.Rows[0][(string)global::g.kk.anwo()]), "", false) != 0)
				{
					// Splits on the same separator that is used for joining below. A limit of -1
					// keeps every piece.
					list.AddRange(Strings.Split(Conversions.ToString(dataTable.Rows[0][(string)global::g.kk.anwo()]), (string)global::g.kk.ypl(), -1, CompareMethod.Binary));
					string left = itemType;
					// The six types listed here are never deduplicated and may appear many times.
					// Any other type replaces one earlier entry, so it normally appears once in
					// the list.
					if (!Operators.CompareString(left, (string)global::g.kk.anqq(), false).Equals(0) && !Operators.CompareString(left, (string)global::g.kk.anpv(), false).Equals(0) && !Operators.CompareString(left, (string)global::g.kk.anpt(), false).Equals(0) && !Operators.CompareString(left, (string)global::g.kk.anqg(), false).Equals(0) && !Operators.CompareString(left, (string)global::g.kk.anqd(), false).Equals(0) && !Operators.CompareString(left, (string)global::g.kk.apmx(), false).Equals(0))
					{
						int lastIndex = checked(list.Count - 1);
						for (int index = 0; index <= lastIndex; index = checked(index + 1))
						{
							// This is a substring match, so it finds the first entry whose text
							// contains itemType anywhere. It is not an exact comparison.
							if (list[index].Contains(itemType))
							{
								// For the vaccine type, an entry is replaced only when c() gives
								// the same value for the stored id as for itemId. The stored id is
								// taken from the second comma-separated field of the entry.
								if (Operators.CompareString(itemType, (string)global::g.kk.andl(), false) == 0 && this.c(Conversions.ToInteger(list[index].Split(',')[1])) != this.c(itemId))
								{
									continue;
								}
								// The break is needed. After RemoveAt the indices shift, and
								// lastIndex would run past the end of the shortened list.
								list.RemoveAt(index);
								break;
							}
						}
					}
				}
			}
			finally
			{
				if (adapter != null)
				{
					((IDisposable)adapter).Dispose();
				}
			}
			// The new entry is appended last. Example: [X, Y, Z] where Y has the same type gives
			// [X, Z, new].
			list.Add(itemType + (string)global::g.kk.zae() + Conversions.ToString(itemId));
			// Joins the entries with the separator between them and none at the ends. The
			// empty-list case cannot occur here, because an entry was just added.
			string text = "";
			int lastItem = checked(list.Count - 1);
			int i = 0;
			while (i <= lastItem)
			{
				if (i != 0)
				{
					text += (string)global::g.kk.ypl();
				}
				text += list[i];
				checked
				{
					i++;
				}
			}
			try
			{
				// Builds the write statement from fragments: the table, the joined list, the
				// current time formatted with zfl, and a condition on historyId.
				string prefix = ((string)global::g.kk.yyj() + global::w.ac.TBL_CONSULT_HISTORY) + (string)global::g.kk.absj();
				text = prefix + (string)global::g.kk.apmy() + text + (string)global::g.kk.ydw();
				text = text + (string)global::g.kk.aplr() + DateAndTime.Now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw();
				text = text + (string)global::g.kk.ahaz() + Conversions.ToString(historyId);
				SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					SqlCommand sqlCommand = new SqlCommand(text, sqlConnection);
					sqlConnection.Open();
					sqlCommand.ExecuteNonQuery();
					sqlConnection.Close();
				}
				finally
				{
					if (sqlConnection != null)
					{
						((IDisposable)sqlConnection).Dispose();
					}
				}
			}
			catch (Exception ex)
			{
				// The error is only shown to the user. The caller gets no signal that the list was
				// not saved.
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// The tick has its vertex just left of the horizontal centre and one third of the height
		/// above the bottom. Example: bounds 0..20 wide and 0..18 high give a vertex at (9,12), a
		/// left end at (6,9) and a right end at (12,4).
		/// </summary>
		private void DrawCheckMark(OwnerDrawCellEventArgs e)
		{
			Pen pen = new Pen(Color.FromArgb(64, 64, 96), 2f);
			Point point = new Point(checked((int)Math.Round((double)e.Bounds.Left + (double)(e.Bounds.Right - e.Bounds.Left) / 2.0 - 1.0)), checked((int)Math.Round((double)e.Bounds.Bottom - (double)(e.Bounds.Bottom - e.Bounds.Top) / 3.0)));
			Point point2 = checked(new Point(point.X - 3, point.Y - 3));
			Point point3 = checked(new Point(point.X + 3, point.Y - 8));
			e.Graphics.DrawLines(pen, new Point[3]
			{
				point2,
				point,
				point3
			});
			// The pen is created on every paint, so it is disposed here to release the GDI handle.
			pen.Dispose();
		}

		/// <summary>
		/// Loads the full result of the query and counts its rows. At 100 or more rows it shows a
		/// message and returns false, otherwise it returns true.
		/// </summary>
		private bool CheckHistoryCount()
		{
			SqlDataAdapter sqlDataAdapter = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.TBL_CONSULT_HISTORY, global::w.ac.ConnectionString1);
			DataTable dataTable = new DataTable();
			sqlDataAdapter.Fill(dataTable);
			int count = dataTable.Rows.Count;
			bool result;
			if (count >= 100)
			{
				MessageBox.Show((string)global::g.kk.apmv() + Conversions.ToString(count) + (string)global::g.kk.ypi(), (string)global::g.kk.apmw(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
				result = false;
			}
			else
			{
				result = true;
			}
			return result;
		}

		/// <summary>
		/// Must be paired with EndControlUpdate on the same control, or drawing stays suspended.
		/// </summary>
		public static void BeginControlUpdate(Control control)
		{
			Accessors.SuspendDrawing(control);
		}

		public static void EndControlUpdate(Control control)
		{
			Accessors.ResumeDrawing(control);
		}

		/// <summary>
		/// An empty date returns -1 without using the command. Otherwise the command must already
		/// have an open connection, because only ExecuteScalar is called on it.
		/// </summary>
		private int GetHistoryId(string date, SqlCommand command)
		{
			int historyId = -1;
			int result;
			if (Operators.CompareString(date, "", false).Equals(0))
			{
				result = -1;
			}
			else
			{
				// The first scalar counts rows for CurrentKarte.w and the date. Its result decides
				// between reading an existing id and inserting a new row.
				command.CommandText = (string)global::g.kk.yxz() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.ypz() + Conversions.ToString(CurrentKarte.w) + (string)global::g.kk.apmn() + date + (string)global::g.kk.aapp();
				int count = Conversions.ToInteger(command.ExecuteScalar());
				if (count > 0)
				{
					command.CommandText = (string)global::g.kk.apmk() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.ypz() + Conversions.ToString(CurrentKarte.w) + (string)global::g.kk.apmn() + date + (string)global::g.kk.aapp();
					historyId = Conversions.ToInteger(command.ExecuteScalar());
				}
				else
				{
					// The new row is built from CurrentKarte.w, CurrentKarte.aao, the date and the
					// current time. The scalar returned by this statement becomes the history id.
					StringBuilder stringBuilder = new StringBuilder();
					stringBuilder.Append((string)global::g.kk.zej() + global::w.ac.TBL_CONSULT_HISTORY);
					stringBuilder.Append((string)global::g.kk.apmo());
					stringBuilder.Append((string)global::g.kk.zge());
					stringBuilder.Append((string)global::g.kk.amyu());
					stringBuilder.Append((string)global::g.kk.apmp());
					stringBuilder.Append((string)global::g.kk.apmq());
					stringBuilder.Append((string)global::g.kk.apmr());
					stringBuilder.Append((string)global::g.kk.zfh());
					stringBuilder.Append(CurrentKarte.w);
					stringBuilder.Append((string)global::g.kk.zfi() + CurrentKarte.aao + (string)global::g.kk.ydw());
					stringBuilder.Append((string)global::g.kk.zfi() + date + (string)global::g.kk.ydw());
					stringBuilder.Append((string)global::g.kk.apms());
					stringBuilder.Append((string)global::g.kk.apmt());
					stringBuilder.Append((string)global::g.kk.apmu() + DateAndTime.Now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw());
					stringBuilder.Append((string)global::g.kk.ytg());
					stringBuilder.Append((string)global::g.kk.yyi());
					command.CommandText = stringBuilder.ToString();
					historyId = Conversions.ToInteger(command.ExecuteScalar());
				}
				result = historyId;
			}
			return result;
		}

		/// <summary>
		/// Searches by the given petId and date. When several rows match, only the first row's ahax
		/// column is returned.
		/// </summary>
		internal int FindHistoryId(int petId, string date)
		{
			string commandText = (string)global::g.kk.ypv() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.alcf() + Conversions.ToString(petId) + (string)global::g.kk.apmm() + date + (string)global::g.kk.aapp();
			SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(commandText, global::w.ac.ConnectionString1);
			DataTable dataTable = new DataTable();
			sqlDataAdapter.Fill(dataTable);
			int result;
			if (dataTable.Rows.Count > 0)
			{
				result = Conversions.ToInteger(dataTable.Rows[0][(string)global::g.kk.ahax()]);
			}
			else
			{
				// When no row matches, the result comes from GetHistoryId(date) instead.
				result = GetHistoryId(date);
			}
			return result;
		}

		internal void RemoveHistoryItem(string itemType, int itemId)
		{
			string keyColumn = "";
			string tableName = "";
			// The return value is not checked. For an unknown type, keyColumn and tableName stay
			// as empty strings in the statements below.
			GetItemTable(itemType, ref keyColumn, ref tableName);
			int historyId;
			try
			{
				SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					// Reads the history id stored on the item's own row, which is found by
					// keyColumn = itemId.
					SqlCommand sqlCommand = new SqlCommand((string)global::g.kk.apmk() + tableName + (string)global::g.kk.afxz() + keyColumn + (string)global::g.kk.acce() + Conversions.ToString(itemId), sqlConnection);
					sqlConnection.Open();
					historyId = Conversions.ToInteger(sqlCommand.ExecuteScalar());
					sqlConnection.Close();
				}
				finally
				{
					if (sqlConnection != null)
					{
						((IDisposable)sqlConnection).Dispose();
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
				// On a failed lookup nothing is changed, and the item row is not deleted.
				return;
			}
			// The list is rewritten only for a positive id. The item row is still deleted further
			// down either way.
			if (historyId > 0)
			{
				string items = "";
				try
				{
					SqlConnection sqlConnection2 = new SqlConnection(global::w.ac.ConnectionString1);
					try
					{
						SqlCommand sqlCommand2 = new SqlCommand((string)global::g.kk.anwm() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.ahaz() + Conversions.ToString(historyId), sqlConnection2);
						sqlConnection2.Open();
						object value = RuntimeHelpers.GetObjectValue(sqlCommand2.ExecuteScalar());
						// A DBNull list becomes "". Splitting it gives one empty piece, which is
						// kept and written back.
						items = ((!Information.IsDBNull(RuntimeHelpers.GetObjectValue(value))) ? Conversions.ToString(value) : "");
						sqlConnection2.Close();
					}
					finally
					{
						if (sqlConnection2 != null)
						{
							((IDisposable)sqlConnection2).Dispose();
						}
					}
				}
				catch (Exception ex2)
				{
					ProjectData.SetProjectError(ex2);
					MessageBox.Show(ex2.Message);
					ProjectData.ClearProjectError();
					return;
				}
				List<string> list = new List<string>(Strings.Split(items, (string)global::g.kk.ypl(), -1, CompareMethod.Binary));
				List<string> list2 = new List<string>();
				int lastIndex = checked(list.Count - 1);
				int index = 0;
				while (index <= lastIndex)
				{
					// Keeps entries that neither equal the removed entry exactly nor repeat one
					// already kept, so the list is also deduplicated. Example: [X, E, X, Z] with E
					// removed gives [X, Z].
					if (!(Operators.CompareString(list[index], itemType + (string)global::g.kk.zae() + Conversions.ToString(itemId), false).Equals(0) | list2.Contains(list[index])))
					{
						list2.Add(list[index]);
					}
					checked
					{
						index++;
					}
				}
				list = list2;
				string joined = "";
				int lastItem = checked(list.Count - 1);
				int i = 0;
				while (i <= lastItem)
				{
					if (i != 0)
					{
						joined += (string)global::g.kk.ypl();
					}
					joined += list[i];
					checked
					{
						i++;
					}
				}
				try
				{
					// Same layout as the write in AddHistoryItem, but it uses the apbr fragment
					// before the joined list.
					string sql = "";
					sql = sql + (string)global::g.kk.yyj() + global::w.ac.TBL_CONSULT_HISTORY;
					sql = sql + (string)global::g.kk.apbr() + joined + (string)global::g.kk.ydw();
					sql = sql + (string)global::g.kk.aplr() + DateAndTime.Now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw();
					sql = sql + (string)global::g.kk.ahaz() + Conversions.ToString(historyId);
					SqlConnection sqlConnection3 = new SqlConnection(global::w.ac.ConnectionString1);
					try
					{
						SqlCommand sqlCommand3 = new SqlCommand(sql, sqlConnection3);
						sqlConnection3.Open();
						sqlCommand3.ExecuteNonQuery();
						sqlConnection3.Close();
					}
					finally
					{
						if (sqlConnection3 != null)
						{
							((IDisposable)sqlConnection3).Dispose();
						}
					}
				}
				catch (Exception ex3)
				{
					// The catch does not return, so a failed list write still goes on to the
					// delete.
					ProjectData.SetProjectError(ex3);
					MessageBox.Show(ex3.Message);
					ProjectData.ClearProjectError();
				}
			}
			try
			{
				SqlConnection sqlConnection4 = new SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					// Deletes the item row by keyColumn = itemId, whether or not the history list
					// was updated.
					string deleteSql = (string)global::g.kk.yyl() + tableName + (string)global::g.kk.afxz() + keyColumn + (string)global::g.kk.acce() + Conversions.ToString(itemId) + (string)global::g.kk.yqa();
					// For the type mapped to TBL_BLOOD_EXAM, a second condition on the same key
					// column and id is appended.
					if (Operators.CompareString(itemType, (string)global::g.kk.anqq(), false).Equals(0))
					{
						deleteSql = deleteSql + (string)global::g.kk.apml() + keyColumn + (string)global::g.kk.acce() + Conversions.ToString(itemId) + (string)global::g.kk.yqa();
					}
					SqlCommand sqlCommand4 = new SqlCommand(deleteSql, sqlConnection4);
					sqlConnection4.Open();
					sqlCommand4.ExecuteNonQuery();
					sqlConnection4.Close();
				}
				finally
				{
					if (sqlConnection4 != null)
					{
						((IDisposable)sqlConnection4).Dispose();
					}
				}
			}
			catch (Exception ex4)
			{
				ProjectData.SetProjectError(ex4);
				MessageBox.Show(ex4.Message);
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Maps each of ten item types to its key column and table. For any other type it returns
		/// false and leaves both ref values unchanged.
		/// </summary>
		private bool GetItemTable(string itemType, ref string keyColumn, ref string tableName)
		{
			string left = itemType;
			if (Operators.CompareString(left, (string)global::g.kk.andl(), false) == 0)
			{
				keyColumn = (string)global::g.kk.acgr();
				tableName = global::w.ac.TBL_VACCINE;
			}
			else if (Operators.CompareString(left, (string)global::g.kk.anpv(), false) == 0)
			{
				keyColumn = (string)global::g.kk.acey();
				tableName = global::w.ac.TBL_FILARIA;
			}
			else if (Operators.CompareString(left, (string)global::g.kk.anpt(), false) == 0)
			{
				keyColumn = (string)global::g.kk.aliy();
				tableName = global::w.ac.TBL_NOMI;
			}
			else if (Operators.CompareString(left, (string)global::g.kk.anpq(), false) == 0)
			{
				keyColumn = (string)global::g.kk.anqu();
				tableName = global::w.ac.TBL_KYOKEN;
			}
			else if (Operators.CompareString(left, (string)global::g.kk.anqn(), false) == 0)
			{
				keyColumn = (string)global::g.kk.anqv();
				tableName = global::w.ac.TBL_FILA_EXAM;
			}
			else if (Operators.CompareString(left, (string)global::g.kk.anqj(), false) == 0)
			{
				keyColumn = (string)global::g.kk.anqw();
				tableName = global::w.ac.TBL_NEKO_EXAM;
			}
			else if (Operators.CompareString(left, (string)global::g.kk.anqq(), false) == 0)
			{
				keyColumn = (string)global::g.kk.acfv();
				tableName = global::w.ac.TBL_BLOOD_EXAM;
			}
			else if (Operators.CompareString(left, (string)global::g.kk.anqg(), false) == 0)
			{
				keyColumn = (string)global::g.kk.anqx();
				tableName = global::w.ac.TBL_NYO_EXAM;
			}
			else if (Operators.CompareString(left, (string)global::g.kk.anqd(), false) == 0)
			{
				keyColumn = (string)global::g.kk.anqy();
				tableName = global::w.ac.TBL_BEN_EXAM;
			}
			else if (Operators.CompareString(left, (string)global::g.kk.anoc(), false) == 0)
			{
				keyColumn = (string)global::g.kk.anon();
				tableName = global::w.ac.TBL_COMMENT;
			}
			else
			{
				return false;
			}
			return true;
		}

		private void GridRangeEvent(object sender, RangeEventArgs e)
		{
		}

		/// <summary>
		/// A row at or past the last index is stepped back by one. The code then searches upward
		/// for a visible row, stopping at the fixed rows.
		/// </summary>
		private void SelectVisibleRow(int row, C1FlexGrid grid)
		{
			if (row >= checked(grid.Rows.Count - 1))
			{
				row = checked(row - 1);
			}
			if (row > 0)
			{
				int fixedRows = grid.Rows.Fixed;
				// Example: with 10 rows and 1 fixed, a row of 9 becomes 8. If rows 8 and 7 are
				// hidden and row 6 is visible, Row becomes 6.
				for (int index = row; index >= fixedRows; index = checked(index + -1))
				{
					if (grid.Rows[index].Visible)
					{
						grid.Row = index;
						break;
					}
				}
			}
			// The downward search runs only when nothing is selected, for example when every row
			// above is hidden. If the upward search found nothing, Row keeps its earlier value.
			if (grid.Row == -1)
			{
				int lastRow = checked(grid.Rows.Count - 1);
				for (int index2 = row; index2 <= lastRow; index2 = checked(index2 + 1))
				{
					if (grid.Rows[index2].Visible)
					{
						grid.Row = index2;
						break;
					}
				}
			}
			// A selection left inside the fixed header rows is cleared to -1.
			if (grid.Row < grid.Rows.Fixed)
			{
				grid.Row = -1;
			}
		}

		private void OverlayPaint(object sender, PaintEventArgs e)
		{
			// Paint events can arrive after ReleaseOverlay, so the null check is required.
			if (Overlay != null)
			{
				Overlay.Redraw();
			}
		}

		private void ReleaseOverlay()
		{
			if (Overlay != null)
			{
				Overlay.Release();
				// Setting Overlay to null stops later paints from redrawing it and prevents
				// Release from being called twice.
				Overlay = null;
			}
		}

		private void SaveVital(DataSet_Vital vital, string date)
		{
			wq(vital, date);
		}

		private void UpdateLastVisit(string date, ref w.CustomerRecord customer)
		{
			// The date is written when the customer has no stored date, or when the date is before
			// today and later than the stored one. ToDate is outside the try, so an unparsable
			// date throws to the caller.
			if (!(Operators.CompareString(customer.s, "", false) == 0 || (DateTime.Compare(Conversions.ToDate(date), DateAndTime.Today) < 0 && DateTime.Compare(Conversions.ToDate(customer.s), Conversions.ToDate(date)) < 0)))
			{
				return;
			}
			try
			{
				SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					SqlCommand sqlCommand = sqlConnection.CreateCommand();
					sqlConnection.Open();
					sqlCommand.CommandText = (string)global::g.kk.yyj() + global::w.ac.TBL_CUSTDATA + (string)global::g.kk.agis() + date + (string)global::g.kk.alby() + Conversions.ToString(customer.w);
					sqlCommand.ExecuteNonQuery();
					// The caller's record is updated through the ref only after the database write
					// succeeds. Errors are discarded silently.
					customer.s = date;
				}
				finally
				{
					if (sqlConnection != null)
					{
						((IDisposable)sqlConnection).Dispose();
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}

		private void UpdatePetWeight(DataSet_Vital vital)
		{
			// Returns for a weight of zero, a negative weight or NaN.
			if (!(vital.bw > 0.0))
			{
				return;
			}
			try
			{
				SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					sqlConnection.Open();
					SqlCommand sqlCommand = sqlConnection.CreateCommand();

					// Takes a scalar from the history row identified by vital.history_id and uses
					// it as the filter for the next query.
					sqlCommand.CommandText = (string)global::g.kk.aaty() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.ahaz() + Conversions.ToString(vital.history_id) + (string)global::g.kk.yqa();
					int ownerId = Conversions.ToInteger(sqlCommand.ExecuteScalar());

					// Queries table w.ac.O using that id and today's date formatted with ydn. The
					// scalar result is compared with vital.date.
					sqlCommand.CommandText = (string)global::g.kk.aplu() + global::w.ac.O;
					sqlCommand.CommandText += (string)global::g.kk.aplv() + Conversions.ToString(ownerId) + (string)global::g.kk.ycw();
					sqlCommand.CommandText = sqlCommand.CommandText + (string)global::g.kk.aplw() + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.yoz();
					sqlCommand.CommandText += (string)global::g.kk.aplx();
					sqlCommand.CommandText += (string)global::g.kk.aply();
					sqlCommand.CommandText += (string)global::g.kk.yqa();

					object value = RuntimeHelpers.GetObjectValue(sqlCommand.ExecuteScalar());
					// The weight is copied into the TBL_PETDATA row for CurrentKarte.w only when
					// that scalar is not null and equals vital.date.
					if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(value)) && Operators.CompareString(Conversions.ToString(value), vital.date, false) == 0)
					{
						sqlCommand.CommandText = (string)global::g.kk.yyj() + global::w.ac.TBL_PETDATA + (string)global::g.kk.ankm() + Conversions.ToString(vital.bw) + (string)global::g.kk.ypz() + Conversions.ToString(CurrentKarte.w) + (string)global::g.kk.yqa();
						sqlCommand.ExecuteNonQuery();
					}
					if (Operators.CompareString(Conversions.ToString(sqlCommand.ExecuteScalar()), vital.date, false).Equals(0) && vital.bw > 0.0)
					{
						sqlCommand.CommandText = (string)global::g.kk.yyj() + global::w.ac.TBL_PETDATA + (string)global::g.kk.ankm() + Conversions.ToString(vital.bw) + (string)global::g.kk.ypz() + Conversions.ToString(CurrentKarte.w) + (string)global::g.kk.yqa();
						sqlCommand.ExecuteNonQuery();
					}
				}
				finally
				{
					if (sqlConnection != null)
					{
						((IDisposable)sqlConnection).Dispose();
					}
				}
			}
			catch (Exception ex)
			{
				// Any failure here is discarded without a message, so the weight may simply stay
				// unchanged.
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}
	}
}
