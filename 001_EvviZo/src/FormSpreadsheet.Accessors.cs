/*
 * Exports the rows of rdb to a workbook with a fixed seven-column layout and holds helpers that
 * other code reaches through FormSpreadsheetAccessors. AppendErrorLog gathers export errors in
 * builder, and FlushErrorLog writes them as one log entry and then resets builder. The accessors
 * take the form as an object and cast it. They read or swap its child-form fields, moving the
 * close-event handlers to the new form, or they add and remove FormHidingEvent handlers.
 */
namespace EvviZo {
	using System;
	using System.Diagnostics;
	using System.Windows.Forms;
	
	public partial class FormSpreadsheet : Form {
		enum DispDataType : int {
			SalesAndWosales,
			PayAndIns
		}
		enum DispSalesType : int {
			Both,
			Sales,
			WoSales
		}
		enum DispPayInsType : int {
			Both,
			Payment,
			Ins
		}
		enum GraphType : int {
			Bar,
			XYPlot
		}

		public delegate void FormHidingEventHandler(object sender, EventArgs e);

		private void ExportExcel(string fileName)
		{
			C1.C1Excel.C1XLBook book;
			
			C1.C1Excel.XLSheet sheet;
			C1.C1Excel.XLStyle textStyle;
			C1.C1Excel.XLStyle numberStyle;
			int columnCount;
			int row;
			int lastColumn;
			int col;
			
			int rowCount;
			int index;
			System.Data.DataRow dataRow;
			
			System.Exception rowException;
			string[] parts;
			try {
				// Nulling builder first drops any text left over from an earlier run.
				this.builder = null;
				book = new C1.C1Excel.C1XLBook();
				
				sheet = book.Sheets[0];
				
				textStyle = new C1.C1Excel.XLStyle(book);
				textStyle.Format = global::g.ResourceStrings.abin();
				textStyle.Font = new System.Drawing.Font(global::g.ResourceStrings.yge(), 10);
				
				numberStyle = new C1.C1Excel.XLStyle(book);
				numberStyle.Format = global::g.ResourceStrings.ylh();
				numberStyle.Font = new System.Drawing.Font(global::g.ResourceStrings.yge(), 10);
				
				// Header styling covers every column of rdb, but values are always written to
				// columns 0 to 6, whatever that count is.
				columnCount = this.rdb.Columns.Count;
				
				row = 0;
				{
					lastColumn = checked(columnCount - 1);
					col = 0;
					
					for (; col <= lastColumn; col = checked(col + 1))
					{
						
						sheet[row, col].Style = textStyle;
					}
				}
				
				// Only columns 0 and 3 use the same resource string for the header and for the
				// data key read below.
				sheet[row, 0].Value = global::g.ResourceStrings.aauo();
				sheet[row, 1].Value = global::g.ResourceStrings.aaur();
				sheet[row, 2].Value = global::g.ResourceStrings.aebl();
				sheet[row, 3].Value = global::g.ResourceStrings.aayt();
				sheet[row, 4].Value = global::g.ResourceStrings.aauv();
				sheet[row, 5].Value = global::g.ResourceStrings.aebm();
				sheet[row, 6].Value = global::g.ResourceStrings.aebn();
				
				rowCount = rdb.Rows.Count;
				
				index = 0;
				for (; index < rowCount; index = checked(index + 1))
				{
					
					row = checked(row + 1);
					
					sheet[row, 0].Style = textStyle;
					sheet[row, 1].Style = textStyle;
					sheet[row, 2].Style = numberStyle;
					sheet[row, 3].Style = textStyle;
					sheet[row, 4].Style = textStyle;
					sheet[row, 5].Style = textStyle;
					sheet[row, 6].Style = textStyle;
					
					
					
					try {
						
						dataRow = rdb.Rows[index];
						sheet[row, 0].Value = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[global::g.ResourceStrings.aauo()]);
						sheet[row, 1].Value = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[global::g.ResourceStrings.aebo()]);
						// Column 2 holds the magnitude only, so a stored -1500 is written as 1500.
						sheet[row, 2].Value = System.Math.Abs(global::Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dataRow[global::g.ResourceStrings.aebp()]));
						// Unless the value equals a resource string, the character at index 3 is
						// replaced by a separator: "ABCDEFG" becomes "ABC", then the separator,
						// then "EFG". A matching value leaves the cell empty, and a value shorter
						// than four characters throws into the row catch.
						if (!global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[global::g.ResourceStrings.aayt()]).Equals(global::g.ResourceStrings.aebq())) {
							sheet[row, 3].Value = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[global::g.ResourceStrings.aayt()]).Substring(0, 3) + global::g.ResourceStrings.yif() + global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[global::g.ResourceStrings.aayt()]).Substring(4);
						} else {
							sheet[row, 3].Value = "";
						}
						// Column 4 joins two fields with a separator between them.
						sheet[row, 4].Value = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[global::g.ResourceStrings.aayu()]) + global::g.ResourceStrings.yly() + global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[global::g.ResourceStrings.aayv()]);
						sheet[row, 5].Value = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[global::g.ResourceStrings.aebr()]);
						sheet[row, 6].Value = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[global::g.ResourceStrings.aebs()]);

						
					} catch (Exception ex) {
						// A failing row is logged with its 1-based number and skipped. Cells
						// written before the error stay, and the loop goes on.
						rowException = ex;
						parts = new string[7];
						parts[0] = global::g.ResourceStrings.aebt();
						parts[1] = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(checked(index + 1));
						parts[2] = global::g.ResourceStrings.ypq();
						parts[3] = rowException.Message;
						parts[4] = global::g.ResourceStrings.ypq();
						parts[5] = rowException.StackTrace;
						parts[6] = global::g.ResourceStrings.ypq();
						string rowMessage = string.Concat(parts);
						this.AppendErrorLog(rowMessage);
						global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
					}
				}
				
				// Save is reached only if nothing escaped the per-row catch, and the notice
				// appears only after a successful save.
				book.Save(fileName);
				
				global::w.EtcFunction.ShowNotice(global::g.ResourceStrings.aebu());
				
				
			} catch (Exception ex2) {
				System.Exception exportException = ex2;
				parts = new string[5];
				parts[0] = global::g.ResourceStrings.aebv();
				parts[1] = exportException.Message;
				parts[2] = global::g.ResourceStrings.ypq();
				parts[3] = exportException.StackTrace;
				parts[4] = global::g.ResourceStrings.ypq();
				string exportMessage = string.Concat(parts);
				
				this.AppendErrorLog(exportMessage);
				
				MessageBox.Show(exportException.Message, global::g.ResourceStrings.aebw(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				
				global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
			}
			
			// This runs after both success and failure, so row errors and export errors reach the
			// log together.
			this.FlushErrorLog();
		}
		private void AppendErrorLog(string text)
		{
			// builder is created on first use, so FlushErrorLog logs nothing when no error was
			// added.
			if (this.builder == null) {
				this.builder = new System.Text.StringBuilder();
			}
			this.builder.Append(text);
		}
		private void FlushErrorLog()
		{
			if (this.builder != null) {
				global::w.EtcFunction.LogError(this.builder.ToString());
				// Clearing builder and setting it to null keeps the next export from logging the
				// same text again.
				this.builder.Clear();
				this.builder = null;
			}
		}
		private bool CheckCode(string code)
		{
			bool result = false;
			string message;
			// When this setting is off, every code is accepted without any check.
			if (global::w.ClinicSettings.xko()) {
				// A non-numeric code is replaced by a fixed resource string before the comparison.
				if (!global::Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(code)) {
					code = global::g.ResourceStrings.zaf();
				}
				// CompareString with textCompare false compares binary values, so case matters. A
				// mismatch shows a message and returns false.
				if (global::Microsoft.VisualBasic.CompilerServices.Operators.CompareString(global::w.ClinicSettings.i(), code, false) == 0) {
					result = true;
				} else {
					result = false;
					message = global::g.ResourceStrings.aebj();
					MessageBox.Show(message, global::g.ResourceStrings.aebk(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
				}
			} else {
				result = true;
			}
			bool ret = result;
			return ret;
		}
		private void BaseDispose(bool disposing)
		{
			base.Dispose(disposing);
		}
		
		/// <summary>
		/// Every member casts its object argument to FormSpreadsheet, so passing any other type
		/// throws InvalidCastException.
		/// </summary>
		internal  class FormSpreadsheetAccessors
		{
			
			public FormSpreadsheetAccessors() { }
			
			/// <summary>
			/// Base disposal sits in finally, so it runs even if components.Dispose throws.
			/// components is disposed only when disposing is true.
			/// </summary>
			internal static void DisposeForm(object form , bool disposing)
			{
				try {
					if (disposing && ((FormSpreadsheet)form).components != null) {
						((FormSpreadsheet)form).components.Dispose();
					}
				} finally {
					((FormSpreadsheet)form).BaseDispose(disposing);
				}
			}
			
			internal static global::EvviZo.FormCalendar GetCalendar(object form )
			{
				return ((global::EvviZo.FormSpreadsheet)form)._frm_calendar;
			}
			
			internal static void SetCalendar(object form , global::EvviZo.FormCalendar value)
			{
				// New delegates over the same target and method compare equal, so -= removes the
				// handlers that an earlier call added.
				System.Windows.Forms.FormClosingEventHandler closingHandler = new System.Windows.Forms.FormClosingEventHandler(((FormSpreadsheet)form).frm_calendar_FormClosing);
				System.Windows.Forms.FormClosedEventHandler closedHandler = new System.Windows.Forms.FormClosedEventHandler(((FormSpreadsheet)form).closeDateButton);
				// Handlers are removed from the old calendar before the field changes and added to
				// the new one afterwards, so only the current calendar is wired. A null on either
				// side is skipped.
				if (((FormSpreadsheet)form)._frm_calendar != null) {
					((FormSpreadsheet)form)._frm_calendar.FormClosing -= closingHandler;
					((FormSpreadsheet)form)._frm_calendar.FormClosed -= closedHandler;
				}
				
				((FormSpreadsheet)form)._frm_calendar = value;
				
				if (((FormSpreadsheet)form)._frm_calendar != null) {
					((FormSpreadsheet)form)._frm_calendar.FormClosing += closingHandler;
					((FormSpreadsheet)form)._frm_calendar.FormClosed += closedHandler;
				}
			}
			
			/// <summary>
			/// Delegate.Combine appends the handler. A null FormHidingEvent simply becomes the
			/// handler, and adding the same handler twice makes it run twice.
			/// </summary>
			internal static void AddHidingHandler(object form , global::EvviZo.FormSpreadsheet.FormHidingEventHandler handler)
			{
				((FormSpreadsheet)form).FormHidingEvent = (FormSpreadsheet.FormHidingEventHandler)System.Delegate.Combine(((FormSpreadsheet)form).FormHidingEvent, handler);
			}
			/// <summary>
			/// Delegate.Remove drops the last matching occurrence, and a handler that isn't in the
			/// list leaves it unchanged.
			/// </summary>
			internal static void RemoveHidingHandler(object form , global::EvviZo.FormSpreadsheet.FormHidingEventHandler handler)
			{
				((FormSpreadsheet)form).FormHidingEvent = (FormSpreadsheet.FormHidingEventHandler)System.Delegate.Remove(((FormSpreadsheet)form).FormHidingEvent, handler);
			}
			
			internal static int GetSheetRowCount(object form )
			{return ((global::EvviZo.FormSpreadsheet)form).rbd.Rows.Count;
			}
			
			internal static global::EvviZo.DropDownItems GetDropDownItems(object form )
			{
				return ((global::EvviZo.FormSpreadsheet)form)._frm_item;
			}
			
			/// <summary>
			/// This does the same swap as SetCalendar, with only FormClosed wired.
			/// </summary>
			internal static void SetDropDownItems(object form , global::EvviZo.DropDownItems value)
			{
				System.Windows.Forms.FormClosedEventHandler closedHandler = new System.Windows.Forms.FormClosedEventHandler(((FormSpreadsheet)form).frm_item_FormClosed);
				if (((FormSpreadsheet)form)._frm_item != null) {
					((FormSpreadsheet)form)._frm_item.FormClosed -= closedHandler;
				}
				
				((FormSpreadsheet)form)._frm_item = value;
				
				if (((FormSpreadsheet)form)._frm_item != null) {
					((FormSpreadsheet)form)._frm_item.FormClosed += closedHandler;
				}
			}
			
			internal static global::EvviZo.DialogPrintSettingSpreadSheet GetPrintSettings(object form )
			{
				return ((global::EvviZo.FormSpreadsheet)form)._frm_prtsetting;
			}
			
			/// <summary>
			/// Unlike the other setters, this one wires no events to the dialog.
			/// </summary>
			internal static void SetPrintSettings(object form , global::EvviZo.DialogPrintSettingSpreadSheet value)
			{
				((FormSpreadsheet)form)._frm_prtsetting = value;
			}
		}
	}
}
