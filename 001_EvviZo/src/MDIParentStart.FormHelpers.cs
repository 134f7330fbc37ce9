/*
 * Partial class code for the MDI parent form. UpdateCodeAssignments, CopyCodeTable,
 * CopyCodesWithProgress and CopyCodes run database steps through one caller-supplied SqlCommand,
 * replacing its CommandText before every execute. They load rows, derive short codes, and write
 * per-row statements back. RunDailyTask runs a setting-guarded job and reports its errors in a
 * message box. The nested FormHelpers class reads and writes the parent's private child-form
 * fields, moves hiding and closing handlers between the old and new child form, and releases the
 * caller-ID port and UDP client.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using g;
using w;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class MDIParentStart : Form
	{
		/// <summary>
		/// Doubles each single quote so a value can sit inside a single-quoted SQL literal or
		/// DataTable filter; for example, O'Neil becomes O''Neil. Null comes back as null.
		/// </summary>
		private static string EscapeQuotes(string value)
		{
			return value == null ? null : value.Replace("'", "''");
		}

		/// <summary>
		/// Loads rows, gives each distinct kk.ysl() value and each distinct kk.yqm() value a short
		/// code in order of first appearance, then writes combined codes back for every pair of the
		/// two.
		/// </summary>
		private void UpdateCodeAssignments(SqlCommand command)
		{
			// The table is disposed in the finally block, so it is released even when a query or
			// update throws.
			DataTable dataTable = new DataTable();
			try
			{
				// The same command object is reused for every statement below, so each step must
				// set CommandText completely before executing.
				command.CommandText = Conversions.ToString(Operators.AddObject(Operators.AddObject(kk.ypv(), ac.wK), kk.yqa()));
				dataTable.Load(command.ExecuteReader());
				// owner maps kk.ysl() values to codes and dictionary maps kk.yqm() values to
				// codes. Each keeps its own counter, so the same code can appear in both.
				Dictionary<string, string> owner = new Dictionary<string, string>();
				Dictionary<string, string> dictionary = new Dictionary<string, string>();
				// A null filter selects every row, sorted by kk.abqp(), so codes are handed out in
				// that sort order.
				DataRow[] array = dataTable.Select(null, kk.abqp());
				for (int index = 0; index < array.Length; index = checked(index + 1))
				{
					DataRow row = array[index];
					string Index = Conversions.ToString(row[kk.ysl()]);
					if (owner.ContainsKey(Index) == false)
					{
						// count is the number of codes already issued. Up to 99 it is formatted
						// with kk.abgd(). From 100 on, the code is a letter ('A' + (count-100)/36)
						// followed by a base-36 digit for (count-100)%36. Count 100 gives "A0",
						// 109 gives "A9", 110 gives "AA", 135 gives "AZ" and 136 gives "B0".
						int count = owner.Count;
						string str2;
						if (owner.Count <= 99)
						{
							str2 = count.ToString(kk.abgd());
						}
						else
						{
							int num1 = checked(count - 100) / 36;
							string str4 = Conversions.ToString(Strings.ChrW(checked(num1 + 65)));
							int num2 = checked(count - 100) % 36;
							string str6;
							if (num2 <= 9)
							{
								str6 = Conversions.ToString(num2);
							}
							else
							{
								str6 = Conversions.ToString(Strings.ChrW(checked(num2 - 10 + 65)));
							}
							str2 = Conversions.ToString(Operators.AddObject(str4, str6));
						}
						owner.Add(Index, str2);
					}
					// This is the same scheme as above, applied to the second column with its own
					// counter.
					string str7 = Conversions.ToString(row[kk.yqm()]);
					if (dictionary.ContainsKey(str7) == false)
					{
						int count = dictionary.Count;
						string str2;
						if (dictionary.Count <= 99)
						{
							str2 = count.ToString(kk.abgd());
						}
						else
						{
							int num3 = checked(count - 100) / 36;
							string str9 = Conversions.ToString(Strings.ChrW(checked(num3 + 65)));
							int num4 = checked(count - 100) % 36;
							string str11;
							if (num4 <= 9)
							{
								str11 = Conversions.ToString(num4);
							}
							else
							{
								str11 = Conversions.ToString(Strings.ChrW(checked(num4 - 10 + 65)));
							}
							str2 = Conversions.ToString(Operators.AddObject(str9, str11));
						}
						dictionary.Add(str7, str2);
					}
				}
				// Every pairing of a first-column value with a second-column value is visited,
				// including pairs that match no rows. For n first values and m second values, the
				// statement after the inner loop runs n×m times.
				foreach (KeyValuePair<string, string> item in owner)
				{
					string key1 = item.Key;
					string str1 = item.Value;
					foreach (KeyValuePair<string, string> keyValuePair in dictionary)
					{
						string key2 = keyValuePair.Key;
						string str2 = keyValuePair.Value;
						// Both values are escaped so embedded quotes cannot end the filter's
						// string literals early. No sort is passed, so row positions come from the
						// table's own order.
						DataRow[] drArray = dataTable.Select(Conversions.ToString(Operators.AddObject(Operators.AddObject(Operators.AddObject(Operators.AddObject(kk.yql(), EscapeQuotes(key1)), kk.abqq()), EscapeQuotes(key2)), kk.ydw())));
						int index1 = 0;
						// When no rows match, num1 is -1 and the loop body is skipped. The update
						// after the loop still runs for that pair.
						int num1 = checked(drArray.Length - 1);
						int index2 = index1;
						while (index2 <= num1)
						{
							DataRow dataRow = drArray[index2];
							// The integer from kk.ypr() identifies the row that the first update
							// targets.
							int num2 = Conversions.ToInteger(dataRow[kk.ypr()]);
							// The combined code is the first code, then the second code, then the
							// 1-based position formatted with kk.abjm(). For example, first code
							// "A0" (count 100), second code "AB" (count 111) and the first row
							// give "A0AB" followed by 1 formatted that way.
							string str3 = Conversions.ToString(Operators.AddObject(Operators.AddObject(str1, str2), checked(index2 + 1).ToString(kk.abjm())));
							command.CommandText = Conversions.ToString(Operators.AddObject(kk.yyj(), ac.wK));
							SqlCommand sqlCommand1 = command;
							sqlCommand1.CommandText = Conversions.ToString(Operators.AddObject(sqlCommand1.CommandText, Operators.AddObject(Operators.AddObject(kk.abqj(), str3), kk.ydw())));
							SqlCommand sqlCommand2 = command;
							sqlCommand2.CommandText = Conversions.ToString(Operators.AddObject(sqlCommand2.CommandText, Operators.AddObject(Operators.AddObject(kk.abqr(), Conversions.ToString(num2)), kk.yqa())));
							command.ExecuteNonQuery();
							// This second statement is keyed only by key2 and str2, so it runs
							// again with identical values for each matching row and for each
							// first-column value.
							command.CommandText = Conversions.ToString(Operators.AddObject(kk.yyj(), ac.wA));
							SqlCommand sqlCommand3 = command;
							sqlCommand3.CommandText = Conversions.ToString(Operators.AddObject(sqlCommand3.CommandText, Operators.AddObject(Operators.AddObject(kk.abqs(), EscapeQuotes(key2)), kk.ydw())));
							SqlCommand sqlCommand4 = command;
							sqlCommand4.CommandText = Conversions.ToString(Operators.AddObject(sqlCommand4.CommandText, Operators.AddObject(kk.abqt(), Operators.AddObject(str2, kk.aapp()))));
							command.ExecuteNonQuery();
							checked { ++index2; }
						}
						// After a pair's rows are done, the first code is written for key1 through
						// a statement on ac.wX. It repeats once per second-column value.
						command.CommandText = Conversions.ToString(Operators.AddObject(kk.yyj(), ac.wX));
						SqlCommand sqlCommand5 = command;
						sqlCommand5.CommandText = Conversions.ToString(Operators.AddObject(sqlCommand5.CommandText, Operators.AddObject(Operators.AddObject(kk.abqu(), EscapeQuotes(key1)), kk.ydw())));
						SqlCommand sqlCommand6 = command;
						sqlCommand6.CommandText = Conversions.ToString(Operators.AddObject(sqlCommand6.CommandText, Operators.AddObject(Operators.AddObject(kk.abqv(), str1), kk.aapp())));
						command.ExecuteNonQuery();
					}
				}
			}
			catch (Exception ex)
			{
				// The error is recorded with ProjectData and rethrown, so the caller sees the
				// failure. The finally block still disposes the table.
				ProjectData.SetProjectError(ex);
				Exception exception = ex;
				throw exception;
			}
			finally
			{
				dataTable.Dispose();
			}
		}

		/// <summary>
		/// Loads the rows first, then runs the kk.abqo()/ac.d non-query. Because of this order, the
		/// in-memory table keeps the rows as they were before that statement. The same loaded rows
		/// are then sent to the ac.o statements with progress and to the ac.i statements without
		/// it, in that order.
		/// </summary>
		private void CopyCodeTable(SqlCommand command)
		{
			DataTable dataTable = new DataTable();
			try
			{
				command.CommandText = Conversions.ToString(Operators.AddObject(Operators.AddObject(kk.abqn(), ac.wK), kk.yqa()));
				dataTable.Load(command.ExecuteReader());
				command.CommandText = Conversions.ToString(Operators.AddObject(Operators.AddObject(kk.abqo(), ac.d), kk.yqa()));
				command.ExecuteNonQuery();
				CopyCodesWithProgress(command, dataTable);
				CopyCodes(command, dataTable);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception exception = ex;
				throw exception;
			}
			finally
			{
				dataTable.Dispose();
			}
		}

		/// <summary>
		/// Writes each loaded row into the statements built on ac.o and shows row-by-row progress
		/// on the splash screen.
		/// </summary>
		private void CopyCodesWithProgress(SqlCommand command, DataTable table)
		{
			try
			{
				// Value holds the column name kk.abqc(), spliced into both the check query and the
				// set-up statement.
				string Value = Conversions.ToString(kk.abqc());
				SqlCommand sqlCommand1 = command;
				sqlCommand1.CommandText = Conversions.ToString(Operators.AddObject(Operators.AddObject(Operators.AddObject(Operators.AddObject(kk.abqd(), ac.o), kk.abqe()), Value), kk.abqf()));
				// The set-up statement runs only when the scalar check returns DBNull. A null
				// result, meaning no row came back, is not DBNull, so the set-up is skipped in
				// that case.
				if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(command.ExecuteScalar())))
				{
					SqlCommand sqlCommand2 = command;
					sqlCommand2.CommandText = Conversions.ToString(Operators.AddObject(Operators.AddObject(Operators.AddObject(Operators.AddObject(kk.abqg(), ac.o), kk.abqh()), Value), kk.abqi()));
					command.ExecuteNonQuery();
				}
				// The current label text is saved and shown again after the loop. If a row's
				// statement throws, the restore is skipped and the last progress text stays.
				string ActivateForm = Splash.ProgressLabel.Text;
				int index = 0;
				int num = checked(table.Rows.Count - 1);
				int index1 = index;
				while (index1 <= num)
				{
					SplashScreen1 splash = Splash;
					// The progress text is kk.abqm(), then the 1-based row number, kk.xpw(), the
					// total and kk.ycw(). Row index 4 of 10 shows 5 and 10.
					string[] ExtraData = new string[5];
					ExtraData[0] = kk.abqm();
					int index2 = checked(index1 + 1);
					ExtraData[1] = Conversions.ToString(index2);
					ExtraData[2] = kk.xpw();
					int count = table.Rows.Count;
					ExtraData[3] = Conversions.ToString(count);
					ExtraData[4] = kk.ycw();
					splash.ShowProgress(string.Concat(ExtraData));
					DataRow row = table.Rows[index1];
					// Each row supplies an integer key from kk.ypr() and a text value from
					// kk.abqc(). The text is escaped because it goes inside quotes in the
					// statement.
					int num1 = Conversions.ToInteger(row[kk.ypr()]);
					string str = Conversions.ToString(row[kk.abqc()]);
					SqlCommand sqlCommand3 = command;
					sqlCommand3.CommandText = Conversions.ToString(Operators.AddObject(Operators.AddObject(Operators.AddObject(Operators.AddObject(Operators.AddObject(Operators.AddObject(kk.yyj(), ac.o), kk.abqj()), EscapeQuotes(str)), kk.abqk()), Conversions.ToString(num1)), kk.abql()));
					command.ExecuteNonQuery();
					checked { ++index1; }
				}
				Splash.ShowProgress(ActivateForm);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception exception = ex;
				throw exception;
			}
		}

		/// <summary>
		/// Repeats the check, the conditional set-up and the per-row statements of
		/// CopyCodesWithProgress against ac.i instead of ac.o, with no progress display.
		/// </summary>
		private void CopyCodes(SqlCommand command, DataTable table)
		{
			try
			{
				string Value = Conversions.ToString(kk.abqc());
				SqlCommand sqlCommand1 = command;
				sqlCommand1.CommandText = Conversions.ToString(Operators.AddObject(Operators.AddObject(Operators.AddObject(Operators.AddObject(kk.abqd(), ac.i), kk.abqe()), Value), kk.abqf()));
				if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(command.ExecuteScalar())))
				{
					SqlCommand sqlCommand2 = command;
					sqlCommand2.CommandText = Conversions.ToString(Operators.AddObject(Operators.AddObject(Operators.AddObject(Operators.AddObject(kk.abqg(), ac.i), kk.abqh()), Value), kk.abqi()));
					command.ExecuteNonQuery();
				}
				// An empty table runs no per-row statements, but the check and set-up above still
				// run.
				foreach (DataRow row in table.Rows)
				{
					int num1 = Conversions.ToInteger(row[kk.ypr()]);
					string str = Conversions.ToString(row[kk.abqc()]);
					SqlCommand sqlCommand3 = command;
					sqlCommand3.CommandText = Conversions.ToString(Operators.AddObject(Operators.AddObject(Operators.AddObject(Operators.AddObject(Operators.AddObject(Operators.AddObject(kk.yyj(), ac.i), kk.abqj()), EscapeQuotes(str)), kk.abqk()), Conversions.ToString(num1)), kk.abql()));
					command.ExecuteNonQuery();
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception exception = ex;
				throw exception;
			}
		}

		/// <summary>
		/// Errors from EtcFunction.xhl() never reach the caller. They are shown as kk.abqa()
		/// followed by the exception message, with kk.abqb() as the warning box title, and then
		/// cleared.
		/// </summary>
		private void RunDailyTask()
		{
			// The task runs only when ClinicSettings.xjk() is true. A log line and a log entry are written
			// before the work starts.
			if (ClinicSettings.xjk())
			{
				// The log line is the current time formatted with kk.aaoa(), followed by
				// kk.abpy().
				EtcFunction.WriteLog(Conversions.ToString(Operators.AddObject(DateAndTime.Now.ToString(kk.aaoa()), kk.abpy())));
				Splash.AddLog(kk.abpz());
				// ClinicSettings.I() runs before the guarded call, so it is not covered by the message box
				// below.
				ClinicSettings.I();
				try
				{
					EtcFunction.xhl();
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					Exception exception = ex;
					string Message = Conversions.ToString(Operators.AddObject(kk.abqa(), exception.Message));
					MessageBox.Show(Message, kk.abqb(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
				}
			}
		}

		/// <summary>
		/// Gives code outside the form access to MDIParentStart's private child-form fields and
		/// devices. Each Set method detaches handlers from the form it replaces, stores the new
		/// value and attaches to it. Delegates built on the same target and method compare equal,
		/// so the freshly made delegate removes the earlier subscription. Setting the same form
		/// again leaves one subscription, not two. Setting null only detaches.
		/// </summary>
		internal class FormHelpers
		{
			internal static FormHome GetHome(MDIParentStart form)
			{
				return form._childFormHome;
			}

			internal static void SetHome(MDIParentStart form, FormHome value)
			{
				// Home, CustInfo and Search also hook FormClosing. Home uses
				// ChildForm_FormClosing, while CustInfo and Search share ChildForm_FormClosing2.
				FormHome.FormHidingEventHandler hidingHandler = new FormHome.FormHidingEventHandler(form.RefreshWithHomeOnTop);
				FormClosingEventHandler closingHandler = new FormClosingEventHandler(form.ChildForm_FormClosing);
				if (form._childFormHome != null)
				{
					form._childFormHome.FormHiding -= hidingHandler;
					form._childFormHome.FormClosing -= closingHandler;
				}
				form._childFormHome = value;
				if (form._childFormHome != null)
				{
					form._childFormHome.FormHiding += hidingHandler;
					form._childFormHome.FormClosing += closingHandler;
				}
			}

			internal static FormCustInfo GetCustInfo(MDIParentStart form)
			{
				return form._childFormCustInfo;
			}

			internal static void SetCustInfo(MDIParentStart form, FormCustInfo value)
			{
				FormCustInfo.FormHidingEventHandler hidingHandler = new FormCustInfo.FormHidingEventHandler(form.RefreshWithCustInfoOnTop);
				FormClosingEventHandler closingHandler = new FormClosingEventHandler(form.ChildForm_FormClosing2);
				if (form._childFormCustInfo != null)
				{
					form._childFormCustInfo.FormHiding -= hidingHandler;
					form._childFormCustInfo.FormClosing -= closingHandler;
				}
				form._childFormCustInfo = value;
				if (form._childFormCustInfo != null)
				{
					form._childFormCustInfo.FormHiding += hidingHandler;
					form._childFormCustInfo.FormClosing += closingHandler;
				}
			}

			internal static FormSearch GetSearch(MDIParentStart form)
			{
				return form._childFormSearch;
			}

			internal static void SetSearch(MDIParentStart form, FormSearch value)
			{
				FormSearch.FormHidingEventHandler hidingHandler = new FormSearch.FormHidingEventHandler(form.RefreshAfterSearch);
				FormClosingEventHandler closingHandler = new FormClosingEventHandler(form.ChildForm_FormClosing2);
				if (form._childFormSearch != null)
				{
					form._childFormSearch.FormHiding -= hidingHandler;
					form._childFormSearch.FormClosing -= closingHandler;
				}
				form._childFormSearch = value;
				if (form._childFormSearch != null)
				{
					form._childFormSearch.FormHiding += hidingHandler;
					form._childFormSearch.FormClosing += closingHandler;
				}
			}

			internal static FormAccount GetAccount(MDIParentStart form)
			{
				return form._childFormAccount;
			}

			internal static void SetAccount(MDIParentStart form, FormAccount value)
			{
				// This and the setters that follow hook only FormHiding, each to its own refresh
				// or change handler on the parent.
				FormAccount.FormHidingEventHandler hidingHandler = new FormAccount.FormHidingEventHandler(form.ChildForm_Changed1);
				if (form._childFormAccount != null)
				{
					form._childFormAccount.FormHiding -= hidingHandler;
				}
				form._childFormAccount = value;
				if (form._childFormAccount != null)
				{
					form._childFormAccount.FormHiding += hidingHandler;
				}
			}

			internal static FormConsultHistory GetConsultHistory(MDIParentStart form)
			{
				return form._childFormConsultHistory;
			}

			internal static void SetConsultHistory(MDIParentStart form, FormConsultHistory value)
			{
				FormConsultHistory.FormHidingEventHandler hidingHandler = new FormConsultHistory.FormHidingEventHandler(form.RefreshWithConsultHistoryOnTop);
				if (form._childFormConsultHistory != null)
				{
					form._childFormConsultHistory.FormHiding -= hidingHandler;
				}
				form._childFormConsultHistory = value;
				if (form._childFormConsultHistory != null)
				{
					form._childFormConsultHistory.FormHiding += hidingHandler;
				}
			}

			internal static FormReserve GetReserve(MDIParentStart form)
			{
				return form._childFormReserve;
			}

			internal static void SetReserve(MDIParentStart form, FormReserve value)
			{
				FormReserve.FormHidingEventHandler hidingHandler = new FormReserve.FormHidingEventHandler(form.RefreshWithReserveOnTop);
				if (form._childFormReserve != null)
				{
					form._childFormReserve.FormHiding -= hidingHandler;
				}
				form._childFormReserve = value;
				if (form._childFormReserve != null)
				{
					form._childFormReserve.FormHiding += hidingHandler;
				}
			}

			internal static FormSales GetSales(MDIParentStart form)
			{
				return form._childFormSales;
			}

			internal static void SetSales(MDIParentStart form, FormSales value)
			{
				FormSales.FormHidingEventHandler hidingHandler = new FormSales.FormHidingEventHandler(form.RefreshWithSalesOnTop);
				if (form._childFormSales != null)
				{
					form._childFormSales.FormHiding -= hidingHandler;
				}
				form._childFormSales = value;
				if (form._childFormSales != null)
				{
					form._childFormSales.FormHiding += hidingHandler;
				}
			}

			internal static FormSpreadsheet GetSpreadsheet(MDIParentStart form)
			{
				return form._childFormSpreadSheet;
			}

			internal static void SetSpreadsheet(MDIParentStart form, FormSpreadsheet value)
			{
				FormSpreadsheet.FormHidingEventHandler hidingHandler = new FormSpreadsheet.FormHidingEventHandler(form.RefreshWithSpreadSheetOnTop);
				if (form._childFormSpreadSheet != null)
				{
					form._childFormSpreadSheet.FormHiding -= hidingHandler;
				}
				form._childFormSpreadSheet = value;
				if (form._childFormSpreadSheet != null)
				{
					form._childFormSpreadSheet.FormHiding += hidingHandler;
				}
			}

			internal static FormInsRezept GetInsRezept(MDIParentStart form)
			{
				return form._childFormInsRezept;
			}

			internal static void SetInsRezept(MDIParentStart form, FormInsRezept value)
			{
				FormInsRezept.FormHidingEventHandler hidingHandler = new FormInsRezept.FormHidingEventHandler(form.RefreshWithInsRezeptOnTop);
				if (form._childFormInsRezept != null)
				{
					form._childFormInsRezept.FormHiding -= hidingHandler;
				}
				form._childFormInsRezept = value;
				if (form._childFormInsRezept != null)
				{
					form._childFormInsRezept.FormHiding += hidingHandler;
				}
			}

			internal static FormDM GetDM(MDIParentStart form)
			{
				return form._childFormDM;
			}

			internal static void SetDM(MDIParentStart form, FormDM value)
			{
				FormDM.FormHidingEventHandler hidingHandler = new FormDM.FormHidingEventHandler(form.ChildForm_Changed3);
				if (form._childFormDM != null)
				{
					form._childFormDM.FormHiding -= hidingHandler;
				}
				form._childFormDM = value;
				if (form._childFormDM != null)
				{
					form._childFormDM.FormHiding += hidingHandler;
				}
			}

			internal static FormSpecList GetSpecList(MDIParentStart form)
			{
				return form._childFormSpecList;
			}

			internal static void SetSpecList(MDIParentStart form, FormSpecList value)
			{
				FormSpecList.FormHidingEventHandler hidingHandler = new FormSpecList.FormHidingEventHandler(form.ChildForm_Changed2);
				if (form._childFormSpecList != null)
				{
					form._childFormSpecList.FormHiding -= hidingHandler;
				}
				form._childFormSpecList = value;
				if (form._childFormSpecList != null)
				{
					form._childFormSpecList.FormHiding += hidingHandler;
				}
			}

			internal static FormBizVisitCount GetBizVisitCount(MDIParentStart form)
			{
				return form._childFormBizVisitCount;
			}

			internal static void SetBizVisitCount(MDIParentStart form, FormBizVisitCount value)
			{
				FormBizVisitCount.FormHidingEventHandler hidingHandler = new FormBizVisitCount.FormHidingEventHandler(form.RefreshWithBizVisitCountOnTop);
				if (form._childFormBizVisitCount != null)
				{
					form._childFormBizVisitCount.FormHiding -= hidingHandler;
				}
				form._childFormBizVisitCount = value;
				if (form._childFormBizVisitCount != null)
				{
					form._childFormBizVisitCount.FormHiding += hidingHandler;
				}
			}

			internal static FormBizCustDataByRyokinNo GetBizCustDataByRyokinNo(MDIParentStart form)
			{
				return form._childFormBizCustDataByRyokinNo;
			}

			internal static void SetBizCustDataByRyokinNo(MDIParentStart form, FormBizCustDataByRyokinNo value)
			{
				FormBizCustDataByRyokinNo.FormHidingEventHandler hidingHandler = new FormBizCustDataByRyokinNo.FormHidingEventHandler(form.RefreshWithBizVisitCountOnTop2);
				if (form._childFormBizCustDataByRyokinNo != null)
				{
					form._childFormBizCustDataByRyokinNo.FormHiding -= hidingHandler;
				}
				form._childFormBizCustDataByRyokinNo = value;
				if (form._childFormBizCustDataByRyokinNo != null)
				{
					form._childFormBizCustDataByRyokinNo.FormHiding += hidingHandler;
				}
			}

			internal static FormBizByMonth GetBizByMonth(MDIParentStart form)
			{
				// The field name differs from the accessor name: this reads
				// _childFormBizByItemByMonth.
				return form._childFormBizByItemByMonth;
			}

			internal static void SetBizByMonth(MDIParentStart form, FormBizByMonth value)
			{
				FormBizByMonth.FormHidingEventHandler hidingHandler = new FormBizByMonth.FormHidingEventHandler(form.RefreshWithBizByItemByMonthOnTop);
				if (form._childFormBizByItemByMonth != null)
				{
					form._childFormBizByItemByMonth.FormHiding -= hidingHandler;
				}
				form._childFormBizByItemByMonth = value;
				if (form._childFormBizByItemByMonth != null)
				{
					form._childFormBizByItemByMonth.FormHiding += hidingHandler;
				}
			}

			internal static bool GetOptionFlag(MDIParentStart form)
			{
				// Returns _isServer.
				return form._isServer;
			}

			internal static string GetOptionText(MDIParentStart form)
			{
				// Returns _version.
				return form._version;
			}

			internal static bool IsNotLocked(MDIParentStart form)
			{
				// True while _isStarted is false.
				return !form._isStarted;
			}

			internal static string GetStatusText(MDIParentStart form)
			{
				return form._lastMessage;
			}

			internal static float GetScale()
			{
				// Reads the static _appSize field, so no form instance is needed.
				return MDIParentStart._appSize;
			}

			/// <summary>
			/// When the display port is open, the buffers for the configured caller-ID terminal are
			/// cleared first. Terminal names are compared case-sensitively, and a name matching
			/// none of the branches sends nothing. The ALOHA branch only clears state. The
			/// TA_NTT/TA_ATERM and TA_ALEXON branches write the current time, formatted with the
			/// given kk pattern and encoded with kk.adnr(), to the port.
			/// </summary>
			internal static void ReleaseDevices(MDIParentStart form)
			{
				if (form._displayPort != null && form._displayPort.IsOpen)
				{
					string terminal = ClinicSettings.GetCallerIdTerminal();
					if (Operators.CompareString(terminal, ac.ALOHA, false) == 0)
					{
						form._line1Buffer.Clear();
						form._line1TelNo = "";
						form._line2Buffer.Clear();
						form._line2TelNo = "";
					}
					else if (Operators.CompareString(terminal, ac.TA_NTT, false) == 0 || Operators.CompareString(terminal, ac.TA_ATERM, false) == 0)
					{
						form._sendBuffer.Clear();
						form._sendText = "";
						byte[] firstBytes = Encoding.GetEncoding(kk.adnr()).GetBytes(DateAndTime.Now.ToString(kk.advz()));
						form._displayPort.Write(firstBytes, 0, firstBytes.Length);
						byte[] secondBytes = Encoding.GetEncoding(kk.adnr()).GetBytes(DateAndTime.Now.ToString(kk.adwa()));
						form._displayPort.Write(secondBytes, 0, secondBytes.Length);
						// A third string is sent only when ClinicSettings.rtd() returns 3.
						if (ClinicSettings.rtd() == 3)
						{
							byte[] thirdBytes = Encoding.GetEncoding(kk.adnr()).GetBytes(DateAndTime.Now.ToString(kk.adwb()));
							form._displayPort.Write(thirdBytes, 0, thirdBytes.Length);
						}
					}
					else if (Operators.CompareString(terminal, ac.TA_ALEXON, false) == 0)
					{
						form._lastBuffer.Clear();
						form._lastTelNo = "";
						byte[] resetBytes = Encoding.GetEncoding(kk.adnr()).GetBytes(DateAndTime.Now.ToString(kk.adwc()));
						form._displayPort.Write(resetBytes, 0, resetBytes.Length);
					}
				}
				// ClosePorts() runs whether or not the port was open.
				form.ClosePorts();
				if (form._udpClient != null)
				{
					try
					{
						// Close errors are swallowed so shutdown can go on. If Close throws, _udpClient
						// stays set.
						form._udpClient.Close();
						form._udpClient = null;
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						ProjectData.ClearProjectError();
					}
				}
			}

			internal static void ShowCallingHistory(MDIParentStart form, object sender, EventArgs args)
			{
				bool isAloha = Operators.CompareString(ClinicSettings.GetCallerIdTerminal(), ac.ALOHA, false) == 0;
				// Only one dialog is kept. A second call brings the open one to the front, and
				// isAloha is used only when a dialog is created.
				if (form._callingHistoryDialog == null)
				{
					form._callingHistoryDialog = new DialogCallingHistory(form, form._isCalling, isAloha);
					// OnCallingHistoryClosed is hooked before Show, so a close right after opening
					// still reaches the parent.
					form._callingHistoryDialog.FormClosed += new FormClosedEventHandler(form.OnCallingHistoryClosed);
					form._callingHistoryDialog.Show();
				}
				else
				{
					form._callingHistoryDialog.Activate();
				}
			}
		}

		/// <summary>
		/// The delegate takes the calling data as one string.
		/// </summary>
		public delegate void Delegate_DispCalling(string calling_data);
	}
}
