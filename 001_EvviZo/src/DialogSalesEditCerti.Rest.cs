/*
 * Gives the dialog local names for a PDF check, a manual folder path, a sales table name, a
 * connection string and three sales-row column names, each of which forwards to a member of
 * global::w or is a fixed string. When the dialog loads it hooks a custom paint handler onto the
 * PDF button, and a click hands the button's Tag on as a string.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	// The names the dialog reads (ACCOMMON, ACFUNC, the sales row's column names) and its handlers.
	public partial class DialogSalesEditCerti
	{
		private static class ACCOMMON
		{
			internal static bool IsExistPdf()
			{
				return global::w.EtcFunction.IsExistPdf();
			}
		}

		private static class ACFUNC
		{
			/// <summary>
			/// These are static readonly fields, so each is read once, when ACFUNC is first used,
			/// and later changes to the source values are not seen here.
			/// </summary>
			internal static readonly string PATH_MANUAL_DIR = global::w.ac.PATH_MANUAL_DIR;
			internal static readonly string TBL_SALES = global::w.ac.TBL_SALES;
			internal static readonly string CN = global::w.ac.ConnectionString1;
		}

		// 売上行の列名
		private sealed class ACVraiables
		{
			/// <summary>
			/// This is one shared instance, and its column names can't change after construction.
			/// </summary>
			internal static readonly ACVraiables Instance = new ACVraiables();
			internal readonly string ut_SALES_SALESNO1 = "salesno1";
			internal readonly string ut_SALES_SALESNO2 = "salesno2";
			internal readonly string ut_SALES_PCNO = "PCNO";
		}

		private void DialogSalesCertiShow_Load(object sender, EventArgs e)
		{
			// After Load, PAINT_TEXT_PDF runs on every repaint of btn_pdf.
			this.btn_pdf.Paint += new PaintEventHandler(PAINT_TEXT_PDF);
		}

		private void DialogSalesCertiShow_Shown(object sender, EventArgs e)
		{
			this.Activate();
		}

		private void btnPdf_Click(object sender, EventArgs e)
		{
			// The button's Tag, converted to a string, is the only input passed on.
			this.btnOpenPdf_Click(Conversions.ToString(this.btn_pdf.Tag));
		}
	}
}
