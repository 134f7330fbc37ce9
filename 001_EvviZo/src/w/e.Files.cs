using System;
using System.Data;
using System.IO;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
	// Members of w.e used by the sales spreadsheet and analysis screens.
	static partial class e
	{
		// A typed date is accepted when it reads as a date; else err says why.
		internal static bool a(string date_text, ref string err)
		{
			if (Information.IsDate(date_text))
			{
				err = "";
				return true;
			}
			err = "日付が正しくありません。";
			return false;
		}

		// A typed month (year and month) is accepted when it reads as a date; else err says why.
		internal static bool w(string month_text, ref string err)
		{
			return a(month_text, ref err);
		}

		// Asks where to save, with the given default name and filter; "" when cancelled.
		internal static string AskSavePath(IWin32Window owner, string file_name, string filter)
		{
			using (SaveFileDialog dlg = new SaveFileDialog())
			{
				dlg.FileName = file_name;
				dlg.Filter = filter;
				dlg.OverwritePrompt = true;
				return dlg.ShowDialog(owner) == DialogResult.OK ? dlg.FileName : "";
			}
		}

		// The table as CSV: a header line of column names, then one line per row, each field quoted.
		internal static void SaveTableAsCsv(DataTable table, string path)
		{
			using (StreamWriter writer = new StreamWriter(path, false, Encoding.GetEncoding(932)))
			{
				string[] fields = new string[table.Columns.Count];
				for (int i = 0; i < fields.Length; i++)
				{
					fields[i] = CsvField(table.Columns[i].ColumnName);
				}
				writer.WriteLine(string.Join(",", fields));
				foreach (DataRow row in table.Rows)
				{
					for (int i = 0; i < fields.Length; i++)
					{
						fields[i] = CsvField(Conversions.ToString(row[i] is DBNull ? "" : row[i]));
					}
					writer.WriteLine(string.Join(",", fields));
				}
			}
		}

		private static string CsvField(string text)
		{
			return "\"" + text.Replace("\"", "\"\"") + "\"";
		}

		// The table as a workbook: column names in the first row, the rows below.
		internal static void SaveTableAsXls(DataTable table, string path)
		{
			C1.C1Excel.C1XLBook book = new C1.C1Excel.C1XLBook();
			C1.C1Excel.XLSheet sheet = book.Sheets[0];
			for (int c = 0; c < table.Columns.Count; c++)
			{
				sheet[0, c].Value = table.Columns[c].ColumnName;
			}
			for (int r = 0; r < table.Rows.Count; r++)
			{
				for (int c = 0; c < table.Columns.Count; c++)
				{
					object value = table.Rows[r][c];
					sheet[r + 1, c].Value = value is DBNull ? null : value;
				}
			}
			book.Save(path);
		}
	}
}
