/*
 * Builds text exports for the spreadsheet form and runs the SQL queries that feed some of them.
 * One method queries a join of the two sales tables and returns the distinct values of one column.
 * A small writer turns string-array rows into a titled, delimited file. A larger writer dumps the
 * rbx grid and then one block per entry in sectionTitles. Two more methods pick sales rows, either
 * by first id in rbd or by a queried range, and hand the table to E to write. Each string argument
 * put into SQL text goes through EscapeSqlLiteral, and both writers here overwrite their target
 * file.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using w;
using System.IO;

namespace EvviZo
{
    public partial class FormSpreadsheet : Form
    {
        /// <summary>
        /// Returns the distinct values of one result column, in the order they first appear in the
        /// query result; an empty result gives an empty list.
        /// </summary>
        private List<string> rde(string filter, int number)
        {
            var values = new List<string>();
            var table = new DataTable();
            var sql = new StringBuilder();

            // The query is built from fixed fragments, the two table names from w.ac, the escaped
            // filter and the number, so the order of these Append calls is the order of the SQL
            // clauses.
            sql.Append((string)global::g.kk.aeie());
            sql.Append((string)global::g.kk.yos() + w.ac.TBL_SALES + (string)global::g.kk.abks() + w.ac.TBL_SALES_DETAIL + (string)global::g.kk.zhv());
            sql.Append((string)global::g.kk.zdl());
            sql.Append((string)global::g.kk.aehf() + EscapeSqlLiteral(filter) + (string)global::g.kk.ydw());
            // number is an int, so it is formatted straight into the text and needs no quote
            // doubling.
            sql.Append((string)global::g.kk.aehg() + Conversions.ToString(number));
            sql.Append((string)global::g.kk.zhx());
            sql.Append((string)global::g.kk.aeif());
            sql.Append((string)global::g.kk.yqa());

            // The adapter opens and closes its own connection during Fill; the finally below
            // disposes it even when Fill throws, and the exception still reaches the caller.
            var adapter = new SqlDataAdapter(sql.ToString(), w.ac.ConnectionString1);

            try
            {
                adapter.Fill(table);
            }
            finally
            {
                if (adapter != null)
                {
                    adapter.Dispose();
                }
            }

            // List.Contains is a linear scan, so the cost grows with rows times distinct values; a
            // value seen again is skipped, so the first occurrence fixes its position.
            foreach (DataRow row in table.Rows)
            {
                string value = Conversions.ToString(row[(string)global::g.kk.aeig()]);
                if (!values.Contains(value))
                {
                    values.Add(value);
                }
            }

            return values;
        }

        /// <summary>
        /// Writes a title line and then one line per row, with fields joined by the zae separator,
        /// to filePath, replacing any existing file.
        /// </summary>
        private void ExportListToText(string filePath, List<string[]> rows)
        {
            // The whole text is built in memory before the file is opened, so an error in the
            // fields cannot leave a half-written file behind.
            var text = new StringBuilder();

            text.Append(outputTitle + (string)global::g.kk.ypq());

            foreach (string[] fields in rows)
            {
                for (int index = 0; index < fields.Length; index++)
                {
                    // The separator goes before every field except the first, so a row with n
                    // fields gets n-1 separators; an empty array gives an empty line.
                    text.Append(((index != 0) ? ((string)global::g.kk.zae()) : "") + fields[index]);
                }

                text.Append((string)global::g.kk.ypq());
            }

            try
            {
                // append is false, so an existing file is truncated; the encoding is looked up by
                // name, and an unknown name throws into the catch below.
                var writer = new StreamWriter(filePath, false, Encoding.GetEncoding((string)global::g.kk.zcx()));

                try
                {
                    writer.Write(text.ToString());
                    // Close flushes the buffered text; the Dispose in finally repeats it
                    // harmlessly and also runs when Write throws.
                    writer.Close();
                }
                finally
                {
                    if (writer != null)
                    {
                        writer.Dispose();
                    }
                }

                // The notice is reached only after the write and close succeed.
                EtcFunction.ShowNotice((string)global::g.kk.aeid());
            }
            catch (Exception ex)
            {
                // SetProjectError and ClearProjectError keep the VB runtime error state in step
                // around the handled exception; the failure is shown to the user but not logged.
                ProjectData.SetProjectError(ex);

                MessageBox.Show(ex.Message, (string)global::g.kk.aeic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);

                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Needs rbx to have at least one row. It writes the rbx grid first and then every section,
        /// in table form or, when asList is true, as list rows, into one file.
        /// </summary>
        private void ExportSummaryToText(string filePath, bool asList)
        {
            if (rbx.Rows.Count == 0)
            {
                MessageBox.Show((string)global::g.kk.aedo(), (string)global::g.kk.aeht(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
            else
            {
                // The wait cursor is restored in the outer finally, whichever way the export ends.
                Cursor = Cursors.WaitCursor;

                try
                {
                    try
                    {
                        var writer = new StreamWriter(filePath, false, Encoding.GetEncoding((string)global::g.kk.zcx()));

                        try
                        {
                            writer.Write((string)global::g.kk.aedv());
                            writer.Write((string)global::g.kk.ypq());
                            writer.Write((string)global::g.kk.aehu() + (string)global::g.kk.aehv());

                            // Columns from index 2 up to Count-3 are read as amount and count
                            // pairs, stepping by two. With 8 columns, lastColumn is 5, so pairs
                            // (2,3) and (4,5) are written, and the last two columns are left for
                            // the total fields read by name below.
                            int lastColumn = rbx.Columns.Count - 3;

                            for (int column = 2; column <= lastColumn; column += 2)
                            {
                                writer.Write(rbx.Columns[column].Caption + (string)global::g.kk.zae());
                                writer.Write((string)global::g.kk.aehw());
                            }

                            writer.Write((string)global::g.kk.aehx());
                            writer.Write((string)global::g.kk.aeds());
                            writer.Write((string)global::g.kk.ypq());

                            int lastRow = rbx.Rows.Count - 1;

                            // Each row is written on its own line. An exception in a row is logged
                            // and the row still gets its line break, so that line may end after
                            // only part of its fields.
                            for (int rowIndex = 0; rowIndex <= lastRow; rowIndex++)
                            {
                                try
                                {
                                    DataRow row = rbx.Rows[rowIndex];

                                    // Only the final row skips date parsing: its date-column value
                                    // is written as plain text, followed by an empty field so the
                                    // columns still line up. With a single row, that row is
                                    // treated as the final one.
                                    if (rowIndex != rbx.Rows.Count - 1)
                                    {
                                        DateTime date = Conversions.ToDate(row[(string)global::g.kk.aedq()]);
                                        writer.Write(date.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.zae());
                                        writer.Write(date.ToString((string)global::g.kk.aedt()) + (string)global::g.kk.zae());
                                    }
                                    else
                                    {
                                        writer.Write(Conversions.ToString(row[(string)global::g.kk.aedq()]) + (string)global::g.kk.zae());
                                        writer.Write((string)global::g.kk.zae());
                                    }

                                    int lastValueColumn = rbx.Columns.Count - 3;

                                    for (int column = 2; column <= lastValueColumn; column += 2)
                                    {
                                        string amountColumn = rbx.Columns[column].Caption;
                                        string countColumn = rbx.Columns[column + 1].Caption;
                                        // Each pair becomes an amount formatted with the yie
                                        // pattern and wrapped in the xua and aehy fragments, then
                                        // the count written as an integer followed by the
                                        // separator.
                                        writer.Write((string)global::g.kk.xua() + Conversions.ToDecimal(row[amountColumn]).ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
                                        writer.Write(Conversions.ToString(Conversions.ToInteger(row[countColumn])) + (string)global::g.kk.zae());
                                    }

                                    writer.Write((string)global::g.kk.xua() + Conversions.ToDecimal(row[(string)global::g.kk.aeci()]).ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
                                    // The total count ends the line without a separator after it.
                                    writer.Write(Conversions.ToInteger(row[(string)global::g.kk.aecj()]));
                                }
                                catch (Exception ex)
                                {
                                    ProjectData.SetProjectError(ex);

                                    // Row numbers in the log are 1-based, so rowIndex 0 is logged
                                    // as row 1.
                                    string rowLabel = (string)global::g.kk.zcy() + Conversions.ToString(rowIndex + 1);
                                    string[] parts = new string[]
                                    {
                                        (string)global::g.kk.aehz(), rowLabel, (string)global::g.kk.ypq(), ex.Message,
                                        (string)global::g.kk.ypq(), ex.StackTrace, (string)global::g.kk.ypq()
                                    };
                                    string message = string.Concat(parts);
                                    AppendErrorLog(message);

                                    ProjectData.ClearProjectError();
                                }

                                writer.Write((string)global::g.kk.ypq());
                            }

                            writer.Write((string)global::g.kk.ypq());
                            writer.Write((string)global::g.kk.aedx());

                            int lastSection = sectionTitles.Length - 1;

                            // Section numbers passed to GetSectionTable and GetSectionRows are
                            // 1-based, matching sectionTitles index + 1.
                            for (int sectionIndex = 0; sectionIndex <= lastSection; sectionIndex++)
                            {
                                int sectionNumber = sectionIndex + 1;
                                string sectionTitle = sectionTitles[sectionIndex];

                                if (!asList)
                                {
                                    DataTable sectionTable = this.GetSectionTable(sectionNumber);
                                    writer.Write((string)global::g.kk.ypq());
                                    writer.Write(sectionTitle);
                                    writer.Write((string)global::g.kk.ypq());
                                    writer.Write((string)global::g.kk.aehu() + (string)global::g.kk.aehv());

                                    int lastSectionColumn = sectionTable.Columns.Count - 3;

                                    // Same pair layout as the rbx grid, but headers come from
                                    // ColumnName with its last three characters cut. A name
                                    // shorter than three characters makes Substring throw, which
                                    // ends the whole export in the outer catch.
                                    for (int column = 2; column <= lastSectionColumn; column += 2)
                                    {
                                        string columnName = sectionTable.Columns[column].ColumnName;
                                        columnName = columnName.Substring(0, columnName.Length - 3);
                                        writer.Write(columnName + (string)global::g.kk.zae());
                                        writer.Write((string)global::g.kk.aehw());
                                    }

                                    writer.Write((string)global::g.kk.aehx());
                                    writer.Write((string)global::g.kk.aeds());
                                    writer.Write((string)global::g.kk.ypq());

                                    int lastSectionRow = sectionTable.Rows.Count - 1;

                                    for (int rowIndex = 0; rowIndex <= lastSectionRow; rowIndex++)
                                    {
                                        try
                                        {
                                            DataRow row = sectionTable.Rows[rowIndex];

                                            // As in the rbx grid, the last row of each section
                                            // table is written as plain text rather than as a
                                            // date.
                                            if (rowIndex != sectionTable.Rows.Count - 1)
                                            {
                                                DateTime date = Conversions.ToDate(row[(string)global::g.kk.aedq()]);
                                                writer.Write(date.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.zae());
                                                writer.Write(date.ToString((string)global::g.kk.aedt()) + (string)global::g.kk.zae());
                                            }
                                            else
                                            {
                                                writer.Write(Conversions.ToString(row[(string)global::g.kk.aedq()]) + (string)global::g.kk.zae());
                                                writer.Write((string)global::g.kk.zae());
                                            }

                                            int lastValueColumn = sectionTable.Columns.Count - 3;

                                            for (int column = 2; column <= lastValueColumn; column += 2)
                                            {
                                                string amountColumn = sectionTable.Columns[column].ColumnName;
                                                string countColumn = sectionTable.Columns[column + 1].ColumnName;
                                                writer.Write((string)global::g.kk.xua() + Conversions.ToDecimal(row[amountColumn]).ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
                                                writer.Write(Conversions.ToString(Conversions.ToInteger(row[countColumn])) + (string)global::g.kk.zae());
                                            }

                                            writer.Write((string)global::g.kk.xua() + Conversions.ToDecimal(row[(string)global::g.kk.aeci()]).ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
                                            writer.Write(Conversions.ToInteger(row[(string)global::g.kk.aecj()]));
                                        }
                                        catch (Exception ex)
                                        {
                                            ProjectData.SetProjectError(ex);

                                            string rowLabel = (string)global::g.kk.zcy() + Conversions.ToString(rowIndex + 1);
                                            string[] parts = new string[]
                                            {
                                                (string)global::g.kk.aehz(), rowLabel, (string)global::g.kk.ypq(), ex.Message,
                                                (string)global::g.kk.ypq(), ex.StackTrace, (string)global::g.kk.ypq()
                                            };
                                            string message = string.Concat(parts);
                                            AppendErrorLog(message);

                                            ProjectData.ClearProjectError();
                                        }

                                        writer.Write((string)global::g.kk.ypq());
                                    }
                                }
                                else
                                {
                                    writer.Write((string)global::g.kk.ypq());
                                    writer.Write(sectionTitle + (string)global::g.kk.ypq());

                                    // List form writes the rows from GetSectionRows with the same
                                    // separator rule as ExportListToText, followed by a blank line
                                    // after the section.
                                    List<string[]> sectionRows = this.GetSectionRows(sectionNumber, false);

                                    foreach (string[] fields in sectionRows)
                                    {
                                        for (int index = 0; index < fields.Length; index++)
                                        {
                                            writer.Write(((index != 0) ? ((string)global::g.kk.zae()) : "") + fields[index]);
                                        }

                                        writer.Write((string)global::g.kk.ypq());
                                    }

                                    writer.Write((string)global::g.kk.ypq());
                                }
                            }

                            // Close flushes everything written. If an exception escapes the row
                            // catches, the finally still disposes the writer, and the file keeps
                            // whatever was flushed before the failure.
                            writer.Close();
                        }
                        finally
                        {
                            if (writer != null)
                            {
                                writer.Dispose();
                            }
                        }

                        EtcFunction.ShowNotice((string)global::g.kk.aeia());
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        string[] parts = new string[]
                        {
                            (string)global::g.kk.aeib(), ex.Message, (string)global::g.kk.ypq(), ex.StackTrace, (string)global::g.kk.ypq()
                        };
                        string message = string.Concat(parts);
                        AppendErrorLog(message);

                        MessageBox.Show(ex.Message, (string)global::g.kk.aeic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        ProjectData.ClearProjectError();
                    }
                }
                finally
                {
                    Cursor = Cursors.Default;
                }

                // Runs after the cursor is restored, both after success and after a handled
                // failure; it is skipped when rbx is empty.
                FlushErrorLog();
            }
        }

        private void ExportDistinctSales(string filePath)
        {
            // Clone copies only the schema of rbd, so distinctTable starts empty with matching
            // columns for ImportRow.
            DataTable distinctTable = rbd.Clone();
            List<int> seenIds = new List<int>();

            foreach (DataRow row in rbd.Rows)
            {
                int id = Conversions.ToInteger(row[(string)global::g.kk.zhz()]);

                // Only the first row for each id is kept, and later rows with the same id are
                // dropped. Ids 5, 7, 5 keep the first and second rows. Order follows rbd.
                if (!seenIds.Contains(id))
                {
                    distinctTable.ImportRow(row);
                    seenIds.Add(id);
                }
            }

            E(filePath, distinctTable);
        }

        /// <summary>
        /// Selects sales rows between the two escaped bounds and passes the table to E. Errors from
        /// the query or from E are shown in a message box and are not written to the error log.
        /// </summary>
        private void ExportSalesRange(string filePath, string rangeStart, string rangeEnd)
        {
            try
            {
                var table = new DataTable();
                string sql = (string)global::g.kk.ypv() + w.ac.TBL_SALES
                    + (string)global::g.kk.aegt() + EscapeSqlLiteral(rangeStart) + (string)global::g.kk.aegu() + EscapeSqlLiteral(rangeEnd) + (string)global::g.kk.ydw()
                    + (string)global::g.kk.zhx()
                    + (string)global::g.kk.aegg();

                // The finally disposes the adapter before E runs, so E only works with the filled
                // table.
                var adapter = new SqlDataAdapter(sql, w.ac.ConnectionString1);

                try
                {
                    adapter.Fill(table);
                }
                finally
                {
                    if (adapter != null)
                    {
                        adapter.Dispose();
                    }
                }

                E(filePath, table);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);

                MessageBox.Show((string)global::g.kk.aegh() + ex.Message, (string)global::g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
        }

        private static string EscapeSqlLiteral(string value)
        {
            // Doubles each single quote so the value stays inside a quoted SQL literal; O'Neil
            // becomes O''Neil. null is returned as null, and C# concatenation turns it into
            // nothing between the surrounding fragments.
            return value == null ? null : value.Replace("'", "''");
        }
    }
}
