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
		private void frm_item_FormClosed(object sender, FormClosedEventArgs e)
		{
			throw new NotSupportedException("FormSpreadsheet.frm_item_FormClosed");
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
		private void ShowTableInGrid(string name, DataTable table)
		{
			throw new NotSupportedException("FormSpreadsheet.ShowTableInGrid");
		}

		// ExportSummaryToExcel, ExportSummaryToText (the table of one section)
		private DataTable GetSectionTable(int sectionNumber)
		{
			throw new NotSupportedException("FormSpreadsheet.GetSectionTable");
		}

		// ExportSummaryToExcel, ExportSummaryToText (the rows of one section)
		private List<string[]> GetSectionRows(int sectionNumber, bool p1)
		{
			throw new NotSupportedException("FormSpreadsheet.GetSectionRows");
		}

		// ExportDistinctSales, ExportSalesRange (writes a table to a file)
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

		// PrintDaySales
		private C1.C1Report.C1Report BuildDaySalesReport(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildDaySalesReport");
		}

		// PrintMonthTotal
		private C1.C1Report.C1Report BuildMonthTotalReport(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildMonthTotalReport");
		}

		// PrintMonthByKind
		private C1.C1Report.C1Report BuildMonthByKindReport(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildMonthByKindReport");
		}

		// PrintMonthByCategory
		private C1.C1Report.C1Report BuildMonthByCategoryReport(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildMonthByCategoryReport");
		}

		// PrintYearTotal
		private C1.C1Report.C1Report BuildYearTotalReport(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildYearTotalReport");
		}

		// PrintYearByCustomer
		private C1.C1Report.C1Report BuildYearByCustomerReport(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildYearByCustomerReport");
		}

		// PrintYearByKind
		private C1.C1Report.C1Report BuildYearByKindReport(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildYearByKindReport");
		}

		// PrintYearByConsult
		private C1.C1Report.C1Report BuildYearByConsultReport(string filename, DialogPrintSettingSpreadSheet setting, int printType)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildYearByConsultReport");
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

		// PrintUnpaid
		private C1.C1Report.C1Report BuildUnpaidReport(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildUnpaidReport");
		}

		// PrintDeposit
		private C1.C1Report.C1Report BuildDepositReport(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildDepositReport");
		}

		// PrintDaySales, rgk, W ... (prints the report with the setting and margins)
		private bool PrintReport(DialogPrintSettingSpreadSheet setting, C1.C1Report.C1Report report, double top, double bottom)
		{
			throw new NotSupportedException("FormSpreadsheet.PrintReport");
		}

		// btn_unpaid_registDB_Click
		private void RegisterUnpaid()
		{
			throw new NotSupportedException("FormSpreadsheet.RegisterUnpaid");
		}
	}
}
