using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
	// Files and other programs: the files that hand a customer and pet to the FCR, Regius and CR links, tables saved
	// as CSV or workbook, the print trace, and other programs started.
	static partial class EtcFunction
	{
		// FCR and Regius links: the customer and pet go out in the files Impl.WriteFcrFile and
		// Impl.WriteRegiusFile write (patient = karte no, family name = owner, first name = pet).
		internal static bool OutputFcr(string karte_no, string cust_name, string cust_name_ruby, string pet_name, string pet_name_ruby, string birthday, string sex)
		{
			return Impl.WriteFcrFile(karte_no, cust_name, cust_name_ruby, pet_name, pet_name_ruby, birthday, sex);
		}

		internal static bool OutputRegius(string karte_no, string cust_name, string cust_name_ruby, string pet_name, string pet_name_ruby, string birthday, string sex)
		{
			return Impl.WriteRegiusFile(karte_no, cust_name, cust_name_ruby, pet_name, pet_name_ruby, birthday, sex);
		}

		// The CR link (ClinicSettings.IsUseSugodaseCR) for every karte added at once, as FormCustInfo sends one (OutputSugodaseCR).
		internal static void OutputSugodaseCR(List<string> karte_nos)
		{
			foreach (string karte_no in karte_nos)
			{
				OutputSugodaseCR(karte_no);
			}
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

		/// <summary>
		/// 印刷の途中経過を記録する (トレースに時刻付きで書く)
		/// </summary>
		internal static void WriteTrace(object message)
		{
			System.Diagnostics.Trace.WriteLine(System.DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff ") + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(message));
		}

		// Before another program runs from the utilities: pending window messages are handled first.
		internal static void PrepareExternalRun()
		{
			Application.DoEvents();
		}

		// Starts another program; false when it is missing or does not start.
		internal static bool RunExternal(string path)
		{
			try
			{
				string fullPath = System.IO.Path.GetFullPath(path);
				if (!System.IO.File.Exists(fullPath))
				{
					return false;
				}
				System.Diagnostics.Process.Start(fullPath);
				return true;
			}
			catch (Exception)
			{
				return false;
			}
		}

		// Starts the reminder tool (its path is rqi).
		internal static void StartHelperApp()
		{
			System.Diagnostics.Process.Start(rqi);
		}
	}
}
