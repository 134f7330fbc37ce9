/*
 * Covers consult comment editing and the vaccine, filaria and nomi history tabs of the consult
 * history form. A comment edit opens DialogConsultCommentAddEdit. When that dialog closes, the row
 * is checked to still exist and to match its loaded co_update value, and only then is it written
 * in one transaction. The vaccine and filaria drop-downs and the date-select forms hand off
 * through FormClosed handlers. These share IsNewToday and IsNewSetDay, call EnsureConsultHistory
 * for the chosen day, then open the add/edit dialog. The UpdatePet* methods copy the first
 * matching history row into the pet record, and the filaria grid is owner-drawn to show thumbnails
 * for flagged cells.
 */
using System;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using C1.Win.C1SuperTooltip;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class FormConsultHistory : System.Windows.Forms.Form
	{
		/// <summary>
		/// Backing fields for the pop-up form properties further down. Each property's setter moves
		/// the close handlers from the old form to the new one.
		/// </summary>
		private DropDownSelectDate _frm_item_va;
		private FormSelectConsultDay _frm_selectday_va;
		private DropDownSelectDate _frm_item_fila;
		private FormSelectConsultDay _frm_selectday_fi;
		private FormSelectConsultDay _frm_selectday_nomi;

		/// <summary>
		/// Opens the comment editor for consultId and returns true only when the dialog reports an
		/// edit. The save itself runs in DialogConsultComment_FormClosing. It returns false without
		/// a dialog when the comment row cannot be found.
		/// </summary>
		private bool EditConsultComment(int consultId)
		{
			bool isEdited = false;
			System.Data.DataRow commentRow = null;
			// The cached CommentTable is tried first. A query runs only when that table is null,
			// empty or has no row for this id.
			if (!(CommentTable == null || CommentTable.Rows.Count == 0) && CommentTable.Select(g.kk.anob() + Conversions.ToString(consultId)).Length != 0)
			{
				commentRow = CommentTable.Select(g.kk.anob() + Conversions.ToString(consultId))[0];
			}
			else
			{
				// The fallback reads the comment row straight from the database with the same id
				// filter used by CommentExists.
				var sqlParts = new string[] {
					(string)g.kk.ypv(),
					w.ac.TBL_COMMENT,
					(string)g.kk.anfu(),
					Conversions.ToString(consultId),
					(string)g.kk.yqa()
				};
				var adapter = new System.Data.SqlClient.SqlDataAdapter(string.Concat(sqlParts), w.ac.ConnectionString1);
				System.Data.DataTable table;
				try
				{
					table = new System.Data.DataTable();
					adapter.Fill(table);
					if (table.Rows.Count == 0)
					{
						// A comment missing from both sources returns false, and no dialog is
						// shown.
						return false;
					}

					commentRow = table.Rows[0];
				}
				finally
				{
					if (adapter != null)
						((IDisposable)adapter).Dispose();
				}
			}

			// The dialog works on this copy. co_update keeps the loaded value so the close handler
			// can detect a concurrent change.
			DataSet_ConsultCommet commentData = new DataSet_ConsultCommet();
			commentData.consult_id = consultId;
			// Each Conversions call throws on a DBNull in its column, so these columns are
			// expected to be filled.
			commentData.history_id = Conversions.ToInteger(commentRow[(string)g.kk.ahax()]);
			commentData.comment_date = GetShownConsultDate();
			commentData.subject_idx = Conversions.ToInteger(commentRow[(string)g.kk.apgm()]);
			commentData.subject = Conversions.ToString(commentRow[(string)g.kk.anru()]);
			commentData.comment = Conversions.ToString(commentRow[(string)g.kk.afvl()]);
			commentData.anamnesis = Conversions.ToString(commentRow[(string)g.kk.acso()]);
			commentData.is_op = Conversions.ToBoolean(commentRow[(string)g.kk.anrv()]);
			commentData.is_anesthesia = Conversions.ToBoolean(commentRow[(string)g.kk.anrw()]);
			commentData.co_update = Conversions.ToString(commentRow[(string)g.kk.anom()]);
			DialogConsultCommentAddEdit dialog = new DialogConsultCommentAddEdit(commentData, CurrentKarte.w);

			// The save handler is attached before ShowDialog, so it runs while the dialog is
			// closing, before is_edited is read below.
			dialog.FormClosing += new System.Windows.Forms.FormClosingEventHandler(DialogConsultComment_FormClosing);
			dialog.ShowDialog();

			if (dialog.is_edited)
			{
				isEdited = true;
			}

			return isEdited;
		}

		private void C1SuperTooltip1_GotFocus(object sender, EventArgs e)
		{
			C1SuperTooltip1.Hide();
		}

		/// <summary>
		/// Estimates how many display lines text takes in label. Each separator-split piece counts
		/// as its measured width divided by label.Width, plus one.
		/// </summary>
		private int CountLabelLines(string text, Label label)
		{
			int lineCount = 0;
			// Splitting on the separator from g.kk gives one piece per line break. An empty text
			// gives a single piece, which counts as 1.
			string[] lines = Strings.Split(text, (string)g.kk.ypq());
			StringFormat format = new StringFormat();
			Graphics graphics = label.CreateGraphics();
			Font font = label.Font;
			foreach (var line in lines)
			{
				SizeF size = graphics.MeasureString(line, font, 1000, format);
				// Integer division rounds down before the +1. Example: label width 200, measured
				// widths 450 and 120 give (2 + 1) + (0 + 1) = 4 lines. A zero label width throws.
				lineCount = checked(lineCount + ((int)Math.Round((double)size.Width) / label.Width + 1));
			}

			return lineCount;
		}

		/// <summary>
		/// Saves the edited comment when the dialog closes, but only if the row still exists and,
		/// when co_update is set, still holds the value the dialog loaded. Otherwise it warns and
		/// reloads instead of saving.
		/// </summary>
		private void DialogConsultComment_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			DialogConsultCommentAddEdit dialog = (DialogConsultCommentAddEdit)sender;

			if (dialog.is_edited)
			{
				DataSet_ConsultCommet commentData = dialog.co_ds;

				bool isReverted = false;
				// A deleted row is checked first. A non-empty co_update that no longer matches the
				// stored value counts as a conflicting change. An empty co_update skips the second
				// check.
				if (!CommentExists(commentData.consult_id))
				{
					MessageBox.Show((string)g.kk.apgk(), (string)g.kk.aoex(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					isReverted = true;
				}
				else if (Operators.CompareString(commentData.co_update, "", false) != 0 && !IsCommentUnchanged(commentData.co_update, commentData.consult_id))
				{
					MessageBox.Show((string)g.kk.apgl(), (string)g.kk.aoex(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					isReverted = true;
				}

				// Conflicting edits are discarded: the day view is reloaded and wru() runs, and
				// nothing is written.
				if (isReverted)
				{
					RefreshConsultDay();
					wru();
				}
				else
				{
					// Both updates share one transaction on a single connection, so the last-visit
					// update is never committed without the comment update.
					var connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1);
					try
					{
						System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
						connection.Open();
						// BeginTransaction needs an open connection, so Open must come first. The
						// command must carry the transaction before it executes.
						command.Transaction = connection.BeginTransaction();

						try
						{
							command.CommandText = BuildCommentUpdateSql(commentData);
							command.ExecuteNonQuery();

							// 新規に相談を登録した場合は、最終来院日を更新する
							if (commentData.is_update_lastvisit)
							{
								// The comment's date is written to the customer record for
								// CurrentKarte.aam. This step only runs when the dialog set
								// is_update_lastvisit.
								command.CommandText = g.kk.yyj() + w.ac.TBL_CUSTDATA + g.kk.agis() + commentData.comment_date + g.kk.alby() + Conversions.ToString(CurrentKarte.aam);
								command.ExecuteNonQuery();
							}

							// Commit runs only after both statements succeed. Any exception in
							// between rolls back both and shows its message.
							command.Transaction.Commit();
						}
						catch (Exception ex)
						{
							command.Transaction.Rollback();
							MessageBox.Show(ex.Message);
						}
						// An exception from Open or BeginTransaction is outside the inner catch
						// and leaves this handler. The outer finally still disposes the
						// connection.
						connection.Close();
					}
					finally
					{
						if (connection != null)
							((IDisposable)connection).Dispose();
					}

					// The day view is reloaded after a save attempt, whether it committed or
					// rolled back.
					RefreshConsultDay();
				}
			}
		}

		/// <summary>
		/// 相談記録をDBに更新するSQLを作成する
		/// </summary>
		private string BuildCommentUpdateSql(DataSet_ConsultCommet commentData)
		{
			// Text fields pass through EscapeSqlText and booleans are written as 1 or 0, so each
			// value forms a valid SQL literal.
			System.Text.StringBuilder sql = new System.Text.StringBuilder();
			sql.Append(g.kk.yyj() + w.ac.TBL_COMMENT + g.kk.absj());
			sql.Append(g.kk.apgc() + Conversions.ToString(commentData.subject_idx));
			sql.Append(g.kk.apgd() + EscapeSqlText(commentData.subject) + g.kk.ydw());
			sql.Append(g.kk.apge() + EscapeSqlText(commentData.comment) + g.kk.ydw());
			sql.Append(g.kk.apgf() + EscapeSqlText(commentData.anamnesis) + g.kk.ydw());
			sql.Append(g.kk.apgg() + Conversions.ToString(commentData.is_op ? 1 : 0));
			sql.Append(g.kk.apgh() + Conversions.ToString(commentData.is_anesthesia ? 1 : 0));
			// The update time is the current local time, formatted with the g.kk.zfl pattern.
			sql.Append(g.kk.apgi() + DateAndTime.Now.ToString((string)g.kk.zfl()) + g.kk.ydw());
			sql.Append(g.kk.apgj());
			// The row is keyed by consult_id with the same anfu fragment that CommentExists and
			// IsCommentUnchanged use, so the update hits the row they checked.
			sql.Append(g.kk.anfu() + Conversions.ToString(commentData.consult_id));
			string result = sql.ToString();
			return result;
		}

		/// <summary>
		/// Doubles each single quote so text stays inside one SQL string literal, e.g. it's becomes
		/// it''s. Null gives "".
		/// </summary>
		private static string EscapeSqlText(string value)
		{
			return value == null ? "" : value.Replace("'", "''");
		}

		/// <summary>
		/// Assigning a form moves the FormClosed handler from the previous form to the new one.
		/// Assigning null only detaches it, so the handler fires for the current form alone.
		/// </summary>
		private DropDownSelectDate frm_item_va
		{
			get
			{
				return _frm_item_va;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (_frm_item_va != null)
				{
					_frm_item_va.FormClosed -= new System.Windows.Forms.FormClosedEventHandler(frm_item_va_FormClosed);
				}
				_frm_item_va = value;
				if (_frm_item_va != null)
				{
					_frm_item_va.FormClosed += new System.Windows.Forms.FormClosedEventHandler(frm_item_va_FormClosed);
				}
			}
		}

		private FormSelectConsultDay frm_selectday_va
		{
			get
			{
				return _frm_selectday_va;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (_frm_selectday_va != null)
				{
					_frm_selectday_va.FormClosed -= new System.Windows.Forms.FormClosedEventHandler(frm_selectday_va_FormClosed);
				}
				_frm_selectday_va = value;
				if (_frm_selectday_va != null)
				{
					_frm_selectday_va.FormClosed += new System.Windows.Forms.FormClosedEventHandler(frm_selectday_va_FormClosed);
				}
			}
		}

		/// <summary>
		/// VaccineTable is cleared first, so a failed load leaves it empty and shows the error
		/// message.
		/// </summary>
		private void LoadVaccineHistory()
		{
			VaccineTable.Clear();
			try
			{
				string sql = g.kk.ypv() + w.ac.TBL_VACCINE + g.kk.anmp() + w.ac.TBL_CONSULT_HISTORY + g.kk.apfy();
				sql = sql + g.kk.apfz() + Conversions.ToString(CurrentKarte.w) + g.kk.anmr();
				System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sql, w.ac.ConnectionString1);
				adapter.Fill(VaccineTable);
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
			}
		}

		/// <summary>
		/// Handles the vaccine date drop-down closing. "Today" opens the vaccine add dialog for
		/// today once EnsureConsultHistory succeeds. "Set day" opens FormSelectConsultDay at the
		/// drop-down's position.
		/// </summary>
		private void frm_item_va_FormClosed(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			DropDownSelectDate dropDown = (DropDownSelectDate)sender;
			System.Drawing.Point location = dropDown.Location;
			// The flags are read before ReleaseDialog, because the drop-down is no longer used
			// after that.
			IsNewToday = dropDown.is_new_today;
			IsNewSetDay = dropDown.is_new_setday;
			w.EtcFunction.ReleaseDialog(dropDown);

			//今日を選択した。
			if (IsNewToday)
			{
				System.DateTime today = DateAndTime.Today;
				string day = today.ToString((string)g.kk.ydn());
				// A false result from EnsureConsultHistory stops here, and no add dialog opens.
				if (!EnsureConsultHistory(day))
				{
					return;
				}
				OpenVaccineAdd(day);
				//日付選択
			}
			else if (IsNewSetDay)
			{
				// Going through the property attaches frm_selectday_va_FormClosed, which continues
				// the flow once a day is picked.
				frm_selectday_va = new FormSelectConsultDay();
				frm_selectday_va.Location = location;
				frm_selectday_va.Show();
			}
			IsNewToday = false;
			IsNewSetDay = false;
		}

		/// <summary>
		/// Reads the chosen day before disposing the form. Setting the property to null detaches
		/// its handler. A confirmed day goes through EnsureConsultHistory before the add dialog
		/// opens.
		/// </summary>
		private void frm_selectday_va_FormClosed(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			bool isOk = frm_selectday_va.is_ok;
			string selectedDay = frm_selectday_va.selected_day;
			frm_selectday_va.Dispose();
			frm_selectday_va = null;
			if (isOk)
			{
				if (EnsureConsultHistory(selectedDay))
				{
					OpenVaccineAdd(selectedDay);
				}
			}
		}

		/// <summary>
		/// Refreshes the pet record for vaccine types 1 and 2, in that order.
		/// </summary>
		private void UpdatePetVaccines()
		{
			UpdatePetVaccine(1);
			UpdatePetVaccine(2);
		}

		/// <summary>
		/// 該当ワクチンをペットデータに記録する
		/// </summary>
		private void UpdatePetVaccine(int vaccineType)
		{
			// Reads vaccine rows for the current pet and this vaccineType. Only the first returned
			// row is used.
			var sql = g.kk.ypv() + w.ac.TBL_VACCINE + g.kk.ypz() + Conversions.ToString(CurrentKarte.w);
			sql = sql + g.kk.ajkc() + Conversions.ToString(vaccineType);
			sql = sql + g.kk.abcc();
			System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sql, w.ac.ConnectionString1);
			System.Data.DataTable table = new System.Data.DataTable();
			adapter.Fill(table);
			string vaccineValue = "";
			string vaccineText1 = "";
			string vaccineText2 = "";

			// Without a row, the value falls back to the g.kk.absg text and both texts are
			// cleared.
			if (table.Rows.Count > 0)
			{
				System.Data.DataRow row = table.Rows[0];
				vaccineValue = Conversions.ToString(row[(string)g.kk.acgr()]);
				vaccineText1 = Conversions.ToString(row[(string)g.kk.ajkr()]);
				vaccineText2 = Conversions.ToString(row[(string)g.kk.abce()]);
			}
			else
			{
				// The fallback still runs the update, so the pet record is overwritten even when
				// no vaccine row exists.
				vaccineValue = (string)g.kk.absg();
				vaccineText1 = "";
				vaccineText2 = "";
			}

			var connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1);
			try
			{
				System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
				try
				{
					string updateSql = "";
					// The column names are built from vaccineType, so type 1 and type 2 write
					// separate column sets of TBL_PETDATA.
					updateSql = updateSql + g.kk.yyj() + w.ac.TBL_PETDATA;
					updateSql = updateSql + g.kk.apfa() + Conversions.ToString(vaccineType);
					// vaccineValue goes in without quoting or escaping, while the two texts go
					// through EscapeSqlText.
					updateSql = updateSql + g.kk.acce() + vaccineValue;
					updateSql = updateSql + g.kk.apfb() + Conversions.ToString(vaccineType);
					updateSql = updateSql + g.kk.aful() + EscapeSqlText(vaccineText2) + g.kk.ydw();
					updateSql = updateSql + g.kk.apfc() + Conversions.ToString(vaccineType);
					updateSql = updateSql + g.kk.aful() + EscapeSqlText(vaccineText1) + g.kk.ydw();
					updateSql = updateSql + g.kk.aarb() + DateAndTime.Now.ToString((string)g.kk.zfl()) + g.kk.ydw();
					updateSql = updateSql + g.kk.ypz() + Conversions.ToString(CurrentKarte.w) + g.kk.yqa();

					// A failure while opening or updating is caught and ignored, and the pet
					// record keeps its old values. A Fill error above is not caught.
					connection.Open();
					command.CommandText = updateSql;
					command.ExecuteNonQuery();
				}
				catch (Exception)
				{
				}
			}
			finally
			{
				if (connection != null)
					((IDisposable)connection).Dispose();
			}
		}

		/// <summary>
		/// Handles the vaccine drop-down that also offers a list mode. Today and set-day behave as
		/// in frm_item_va_FormClosed. List mode opens DialogVaccineAddEdit with no day and both
		/// vaccine type names.
		/// </summary>
		private void DropDownVaccine_FormClosed(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			DropDownSelectDataNonePvnt dropDown = (DropDownSelectDataNonePvnt)sender;
			System.Drawing.Point location = dropDown.Location;
			IsNewToday = dropDown.IsToday;
			IsNewSetDay = dropDown.IsSetDay;
			// IsNoneDate is read before ReleaseDialog, like the other flags.
			bool isListSelected = dropDown.IsNoneDate;
			w.EtcFunction.ReleaseDialog(dropDown);

			//今日を選択した。
			if (IsNewToday)
			{
				System.DateTime today = DateAndTime.Today;
				string day = today.ToString((string)g.kk.ydn());
				if (!EnsureConsultHistory(day))
				{
					return;
				}
				OpenVaccineAdd(day);
				//日付選択
			}
			else if (IsNewSetDay)
			{
				frm_selectday_va = new FormSelectConsultDay();
				frm_selectday_va.Location = location;
				frm_selectday_va.Show();
			}
			else if (isListSelected)
			{
				string vaccineName = w.ac.VAC_TYPE1_NAME;
				string selectedDay = "";
				// An empty day and the flag pair (true, false) open the dialog in list mode.
				// VaccineList_FormClosed handles its close.
				var dialog = new DialogVaccineAddEdit(CurrentKarte, vaccineName, selectedDay, new string[] { w.ac.VAC_TYPE1_NAME, w.ac.VAC_TYPE2_NAME }, true, false, DialogVaccineAddEdit.DispMode.Vac);
				dialog.FormClosed += new System.Windows.Forms.FormClosedEventHandler(VaccineList_FormClosed);
				dialog.ShowDialog(this);
			}
			IsNewToday = false;
			IsNewSetDay = false;
		}

		/// <summary>
		/// Returns the vaccine row count for petId, or 0 when the query fails.
		/// </summary>
		private int GetVaccineCount(int petId)
		{
			int count = 0;
			var connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1);
			try
			{
				var sqlParts = new string[] {
					(string)g.kk.yxz(),
					w.ac.TBL_VACCINE,
					(string)g.kk.ypz(),
					Conversions.ToString(petId),
					(string)g.kk.yqa()
				};
				System.Data.SqlClient.SqlCommand command = new System.Data.SqlClient.SqlCommand(string.Concat(sqlParts), connection);

				try
				{
					connection.Open();
					count = Conversions.ToInteger(command.ExecuteScalar());
				}
				catch (Exception)
				{
				}
				finally
				{
					connection.Close();
				}
			}
			finally
			{
				if (connection != null)
					((IDisposable)connection).Dispose();
			}
			return count;
		}

		/// <summary>
		/// Like frm_item_va, but this setter wires both FormClosing and FormClosed on the filaria
		/// drop-down.
		/// </summary>
		private DropDownSelectDate frm_item_fila
		{
			get
			{
				return _frm_item_fila;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (_frm_item_fila != null)
				{
					_frm_item_fila.FormClosing -= new System.Windows.Forms.FormClosingEventHandler(frm_item_fila_FormClosing);
					_frm_item_fila.FormClosed -= new System.Windows.Forms.FormClosedEventHandler(frm_item_fila_FormClosed);
				}
				_frm_item_fila = value;
				if (_frm_item_fila != null)
				{
					_frm_item_fila.FormClosing += new System.Windows.Forms.FormClosingEventHandler(frm_item_fila_FormClosing);
					_frm_item_fila.FormClosed += new System.Windows.Forms.FormClosedEventHandler(frm_item_fila_FormClosed);
				}
			}
		}

		private FormSelectConsultDay frm_selectday_fi
		{
			get
			{
				return _frm_selectday_fi;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (_frm_selectday_fi != null)
				{
					_frm_selectday_fi.FormClosed -= new System.Windows.Forms.FormClosedEventHandler(frm_selectday_fi_FormClosed);
				}
				_frm_selectday_fi = value;
				if (_frm_selectday_fi != null)
				{
					_frm_selectday_fi.FormClosed += new System.Windows.Forms.FormClosedEventHandler(frm_selectday_fi_FormClosed);
				}
			}
		}

		/// <summary>
		/// Same clear-then-fill load as LoadVaccineHistory, for FilariaTable.
		/// </summary>
		private void LoadFilariaHistory()
		{
			FilariaTable.Clear();
			try
			{
				string sql = g.kk.ypv() + w.ac.TBL_FILARIA + g.kk.anmm() + w.ac.TBL_CONSULT_HISTORY + g.kk.aper();
				sql = sql + g.kk.apes() + Conversions.ToString(CurrentKarte.w) + g.kk.anmo();
				System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sql, w.ac.ConnectionString1);
				adapter.Fill(FilariaTable);
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
			}
		}

		/// <summary>
		/// Empty handler that can be attached where an event must be consumed without effect.
		/// </summary>
		private void IgnoreEvent(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// Copies the drop-down's flags during closing. FormClosed reads them again, so both
		/// handlers see the same values.
		/// </summary>
		private void frm_item_fila_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			IsNewToday = frm_item_fila.is_new_today;
			IsNewSetDay = frm_item_fila.is_new_setday;
		}

		/// <summary>
		/// Handles the filaria drop-down closing. "Today" opens the add dialog after the day checks
		/// pass. "Set day" opens FormSelectConsultDay at the drop-down's position.
		/// </summary>
		private void frm_item_fila_FormClosed(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			System.Drawing.Point location = frm_item_fila.Location;
			IsNewToday = frm_item_fila.is_new_today;
			IsNewSetDay = frm_item_fila.is_new_setday;
			// The form is disposed here, but the property still points at it until reassigned.
			frm_item_fila.Dispose();

			//今日を選択した。
			if (IsNewToday)
			{
				System.DateTime today = DateAndTime.Today;
				string day = today.ToString((string)g.kk.ydn());
				if (!EnsureConsultHistory(day))
				{
					return;
				}

				// An existing filaria record on the day needs a Yes to continue. No is the default
				// button, and any answer other than Yes stops here.
				if (HasFilariaOn(day) && MessageBox.Show((string)g.kk.anmw(), (string)g.kk.anmx(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
				{
					return;
				}

				// This path stores the dialog in frm_fila_add and attaches no FormClosing handler,
				// unlike the other filaria entry points.
				frm_fila_add = new DialogFilariaAddEdit(CurrentKarte, day, false);
				frm_fila_add.ShowDialog();
				//日付選択
			}
			else if (IsNewSetDay)
			{
				frm_selectday_fi = new FormSelectConsultDay();
				frm_selectday_fi.Location = location;
				frm_selectday_fi.Show();
			}
			IsNewToday = false;
			IsNewSetDay = false;
		}

		/// <summary>
		/// Continues the set-day flow: a confirmed day passes EnsureConsultHistory and the same
		/// duplicate-day question, then opens the filaria add dialog.
		/// </summary>
		private void frm_selectday_fi_FormClosed(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			bool isOk = frm_selectday_fi.is_ok;
			string selectedDay = frm_selectday_fi.selected_day;
			frm_selectday_fi.Dispose();

			if (isOk)
			{
				if (EnsureConsultHistory(selectedDay))
				{
					// Same Yes/No rule as the today path, with No as the default.
					if (HasFilariaOn(selectedDay) && MessageBox.Show((string)g.kk.anmw(), (string)g.kk.anmx(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
					{
						return;
					}

					DialogFilariaAddEdit dialog = new DialogFilariaAddEdit(CurrentKarte, selectedDay, false);
					dialog.FormClosing += new System.Windows.Forms.FormClosingEventHandler(FilariaAddEdit_FormClosing);
					dialog.ShowDialog(this);
				}
			}
		}

		/// <summary>
		/// Empty FormClosing handler that consumes the event with no effect.
		/// </summary>
		private void IgnoreFormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
		}

		/// <summary>
		/// Copies the first filaria row for the current pet into the pet record, or a fallback
		/// value and blank texts when no row exists. Update errors are swallowed.
		/// </summary>
		private void UpdatePetFilaria()
		{
			string[] sqlParts = new string[] { (string)g.kk.ypv(), w.ac.TBL_FILARIA, (string)g.kk.ypz(), Conversions.ToString(CurrentKarte.w), (string)g.kk.abcm() };
			System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(string.Concat(sqlParts), w.ac.ConnectionString1);
			System.Data.DataTable table = new System.Data.DataTable();
			adapter.Fill(table);
			string filariaValue = "";
			string filariaText1 = "";
			string filariaText2 = "";

			// Without a row, filariaValue falls back to the same g.kk.absg text used for vaccines.
			if (table.Rows.Count > 0)
			{
				System.Data.DataRow row = table.Rows[0];
				filariaValue = Conversions.ToString(row[(string)g.kk.acey()]);
				filariaText1 = Conversions.ToString(row[(string)g.kk.acez()]);
				filariaText2 = Conversions.ToString(row[(string)g.kk.abcn()]);
			}
			else
			{
				filariaValue = (string)g.kk.absg();
				filariaText1 = "";
				filariaText2 = "";
			}

			var connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1);
			try
			{
				System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
				try
				{
					string updateSql = "";
					updateSql = updateSql + g.kk.yyj() + w.ac.TBL_PETDATA;
					// filariaValue goes in unquoted, and the two texts are escaped.
					updateSql = updateSql + g.kk.apdt() + filariaValue;
					updateSql = updateSql + g.kk.apdu() + EscapeSqlText(filariaText2) + g.kk.ydw();
					updateSql = updateSql + g.kk.apdv() + EscapeSqlText(filariaText1) + g.kk.ydw();
					updateSql = updateSql + g.kk.aarb() + DateAndTime.Now.ToString((string)g.kk.zfl()) + g.kk.ydw();
					updateSql = updateSql + g.kk.ypz() + Conversions.ToString(CurrentKarte.w) + g.kk.yqa();

					connection.Open();
					command.CommandText = updateSql;
					command.ExecuteNonQuery();
				}
				catch (Exception)
				{
				}
			}
			finally
			{
				if (connection != null)
					((IDisposable)connection).Dispose();
			}
		}

		/// <summary>
		/// Draws each cell normally, then adds thumbnails to data cells whose matching flag column
		/// in FilariaTable is true. e.Handled is set, so the grid does not draw the cell again.
		/// </summary>
		private void FilariaGrid_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			// The default drawing comes first, so thumbnails are painted on top of the cell
			// content.
			e.DrawCell();
			if (e.Row != 0)
			{
				//入力行か？
				if (!(FilariaTable == null || FilariaTable.Rows.Count == 0))
				{
					try
					{
						// Grid row 0 is the header, so grid row r maps to table row r - 1. A row
						// past the table throws, and the empty catch skips the thumbnail.
						System.Data.DataRow row = FilariaTable.Rows[checked(e.Row - 1)];
						// Twelve columns, mux through mux + 11, each map to their own flag column.
						if (e.Col >= mux & e.Col <= checked(mux + 11))
						{
							// The flag column name has a 1-based number. Example: with mux 5, grid
							// column 7 reads flag number 7 - 5 + 1 = 3.
							if (Conversions.ToBoolean(row[g.kk.apds() + Conversions.ToString(checked(e.Col - mux + 1)) + g.kk.zrf()]))
							{
								DispThumbnails(e);
							}
						}
						else if ((e.Col == muw ? true : false) && Conversions.ToBoolean(row[(string)g.kk.anum()]))
						{
							DispThumbnails(e);
						}
					}
					catch (Exception)
					{
					}
				}
			}
			// Handled is set for every cell, header included, since DrawCell has already painted
			// it.
			e.Handled = true;
		}

		/// <summary>
		/// Filaria version of DropDownVaccine_FormClosed. Today opens the add dialog with
		/// FilariaAddEdit_FormClosing attached, set-day opens the day picker, and list mode opens
		/// the dialog with no day and the list flag true.
		/// </summary>
		private void DropDownFilaria_FormClosed(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			DropDownSelectDataNonePvnt dropDown = (DropDownSelectDataNonePvnt)sender;
			System.Drawing.Point location = dropDown.Location;
			IsNewToday = dropDown.IsToday;
			IsNewSetDay = dropDown.IsSetDay;
			bool isListSelected = dropDown.IsNoneDate;
			// The flags are copied before Dispose, and the form is not used afterwards.
			dropDown.Dispose();

			//今日を選択した。
			if (IsNewToday)
			{
				System.DateTime today = DateAndTime.Today;
				string day = today.ToString((string)g.kk.ydn());
				if (!EnsureConsultHistory(day))
				{
					return;
				}
				DialogFilariaAddEdit dialog = new DialogFilariaAddEdit(CurrentKarte, day, false);
				dialog.FormClosing += new System.Windows.Forms.FormClosingEventHandler(FilariaAddEdit_FormClosing);
				dialog.ShowDialog(this);
				//日付選択
			}
			else if (IsNewSetDay)
			{
				frm_selectday_fi = new FormSelectConsultDay();
				frm_selectday_fi.Location = location;
				frm_selectday_fi.Show();
			}
			else if (isListSelected)
			{
				string selectedDay = "";
				// true as the third argument selects list mode. FilariaList_FormClosed handles its
				// close.
				DialogFilariaAddEdit listDialog = new DialogFilariaAddEdit(CurrentKarte, selectedDay, true);
				listDialog.FormClosed += new System.Windows.Forms.FormClosedEventHandler(FilariaList_FormClosed);
				listDialog.ShowDialog(this);
			}
			IsNewToday = false;
			IsNewSetDay = false;
		}

		/// <summary>
		/// Returns the filaria row count for petId, or 0 when the query fails.
		/// </summary>
		private int GetFilariaCount(int petId)
		{
			int count = 0;
			var connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1);
			try
			{
				var sqlParts = new string[] {
					(string)g.kk.yxz(),
					w.ac.TBL_FILARIA,
					(string)g.kk.ypz(),
					Conversions.ToString(petId),
					(string)g.kk.yqa()
				};
				System.Data.SqlClient.SqlCommand command = new System.Data.SqlClient.SqlCommand(string.Concat(sqlParts), connection);

				try
				{
					connection.Open();
					count = Conversions.ToInteger(command.ExecuteScalar());
				}
				catch (Exception)
				{
				}
				finally
				{
					connection.Close();
				}
			}
			finally
			{
				if (connection != null)
					((IDisposable)connection).Dispose();
			}
			return count;
		}

		/// <summary>
		/// Same handler-rewiring property as frm_selectday_va, for the nomi day picker.
		/// </summary>
		private FormSelectConsultDay frm_selectday_nomi
		{
			get
			{
				return _frm_selectday_nomi;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (_frm_selectday_nomi != null)
				{
					_frm_selectday_nomi.FormClosed -= new System.Windows.Forms.FormClosedEventHandler(frm_selectday_nomi_FormClosed);
				}
				_frm_selectday_nomi = value;
				if (_frm_selectday_nomi != null)
				{
					_frm_selectday_nomi.FormClosed += new System.Windows.Forms.FormClosedEventHandler(frm_selectday_nomi_FormClosed);
				}
			}
		}

		/// <summary>
		/// Same clear-then-fill load as LoadVaccineHistory, for NomiTable.
		/// </summary>
		private void LoadNomiHistory()
		{
			NomiTable.Clear();
			try
			{
				string sql = g.kk.ypv() + w.ac.TBL_NOMI + g.kk.anmj() + w.ac.TBL_CONSULT_HISTORY + g.kk.apdn();
				sql = sql + g.kk.apdo() + Conversions.ToString(CurrentKarte.w) + g.kk.anml();
				System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sql, w.ac.ConnectionString1);
				adapter.Fill(NomiTable);
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
			}
		}

		/// <summary>
		/// The nomi day picker's close is forwarded unchanged to FormClosed_add_NewNomi.
		/// </summary>
		private void frm_selectday_nomi_FormClosed(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			FormClosed_add_NewNomi(sender, e);
		}
	}
}
