using System;
using System.Collections.Generic;
using System.Data;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormSpreadsheet
	{
		// Members the pieces call that no piece of the class holds; each names its callers. Those whose statements no
		// piece holds throw NotSupportedException.

		// displayDateButton, closeDateButton: the calendar of the date boxes, kept through the accessors of FormSpreadsheetAccessors as the
		// other short-named members are.
		private FormCalendar frm_calendar
		{
			get { return FormSpreadsheetAccessors.GetCalendar(this); }
			set { FormSpreadsheetAccessors.SetCalendar(this, value); }
		}

		// FormSpreadsheetAccessors.SetDropDownItems: the item drop-down's FormClosed
		private void a(object sender, FormClosedEventArgs e)
		{
			throw new NotSupportedException("FormSpreadsheet.a");
		}

		// prepareTables
		private void WA()
		{
			throw new NotSupportedException("FormSpreadsheet.WA");
		}

		// prepareTables
		private void W3()
		{
			throw new NotSupportedException("FormSpreadsheet.W3");
		}

		// prepareTables, prcMode_GotFocus
		private void WJ()
		{
			throw new NotSupportedException("FormSpreadsheet.WJ");
		}

		// showDistinctRows, loadSalesTable
		private void t(string name, DataTable table)
		{
			throw new NotSupportedException("FormSpreadsheet.t");
		}

		// ExportSummaryToExcel, x (the table of one section)
		private DataTable x(int sectionNumber)
		{
			throw new NotSupportedException("FormSpreadsheet.x");
		}

		// ExportSummaryToExcel, x (the rows of one section)
		private List<string[]> a(int sectionNumber, bool p1)
		{
			throw new NotSupportedException("FormSpreadsheet.a");
		}

		// wB, b (writes a table to a file)
		private void E(string filePath, DataTable table)
		{
			throw new NotSupportedException("FormSpreadsheet.E");
		}

		// The export's error log under the names out_syna gives it (err_make adds a line, errOutput writes
		// what was gathered), as AppendErrorLog and FlushErrorLog do.
		private void err_make(string text)
		{
			AppendErrorLog(text);
		}

		private void errOutput()
		{
			FlushErrorLog();
		}

		// ossingetsurvey, ossinsyuka, ossinitb1bymth (writes a table to the export file)
		private void M(string path, DataTable table)
		{
			throw new NotSupportedException("FormSpreadsheet.M");
		}

		// PrintReport_w; the piece names it w, which the namespace w hides
		private C1.C1Report.C1Report BuildReport_w(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildReport_w");
		}

		// rde
		private C1.C1Report.C1Report rde(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.rde");
		}

		// x
		private C1.C1Report.C1Report x(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.x");
		}

		// c
		private C1.C1Report.C1Report c(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.c");
		}

		// PrintReport_g; the piece names it g, which the namespace g hides
		private C1.C1Report.C1Report BuildReport_g(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildReport_g");
		}

		// F
		private C1.C1Report.C1Report F(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.F");
		}

		// b
		private C1.C1Report.C1Report b(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.b");
		}

		// a
		private C1.C1Report.C1Report a(string filename, DialogPrintSettingSpreadSheet setting, int printType)
		{
			throw new NotSupportedException("FormSpreadsheet.a");
		}

		// rgk
		private System.Collections.Generic.List<C1.C1Report.C1Report> xde(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.xde");
		}

		// W
		private System.Collections.Generic.List<C1.C1Report.C1Report> xdf(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.xdf");
		}

		// h
		private C1.C1Report.C1Report rgk(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.rgk");
		}

		// PrintReport_e
		private C1.C1Report.C1Report W(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.W");
		}

		// v (the piece names it e)
		private C1.C1Report.C1Report BuildReport_e(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildReport_e");
		}

		// H
		private C1.C1Report.C1Report v(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.v");
		}

		// r
		private C1.C1Report.C1Report G(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.G");
		}

		// rgk, W ... (prints the report with the setting and margins)
		private bool a(DialogPrintSettingSpreadSheet setting, C1.C1Report.C1Report report, double top, double bottom)
		{
			throw new NotSupportedException("FormSpreadsheet.a");
		}

		// rgm
		private void xcp()
		{
			throw new NotSupportedException("FormSpreadsheet.xcp");
		}
	}
}
