/*
 * Writes export files from DataTables for a spreadsheet form. Each line is built from resource
 * strings: cells are wrapped or separated by SPREADSHEET_0016, 0019 and 0071, and lines end with
 * SPREADSHEET_0040. out_syna writes a fixed set of per-row detail columns, plus login and
 * isDispExclude columns when those are enabled. ossinitb1table and ossinitb1bydate write a summary
 * with a variable number of amount and count column pairs taken from rbt or rbx, and
 * ossinitb1bydate then adds category sections. ossinsyuka fills a table from SQL, and it and two
 * other methods hand a table to M. Row-level failures go to err_make and stay in the output, and
 * each writer that gets past its empty check ends by calling errOutput.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using C1.C1Excel;
using System.Diagnostics;
using System.IO;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Resources = g.kk;
using GeneralUtils = global::w.EtcFunction;
using Tables = App.Settings.AppConfig;

namespace EvviZo
{
    public partial class FormSpreadsheet : Form
    {
        /// <summary>
        /// Writes pDataTable to the file at pgss. It writes one header line, then one line per data
        /// row in the same column order. Conversion errors are handled one cell group at a time, so
        /// one bad row never stops the export.
        /// </summary>
        private void out_syna(string pgss, DataTable pDataTable)
        {
            // When the table is empty, a message is shown and the method returns before the file
            // is opened. errOutput is not called on this path either.
            if (pDataTable.Rows.Count == 0)
            {
                MessageBox.Show(Resources.SPREADSHEET_0001, Resources.SYSTEM_MSG_0005, MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;
            }

            try
            {
                // builder is cleared before writing starts, so later code never sees a value left from
                // an earlier run.
                builder = null;
                // Passing false to StreamWriter replaces any existing file instead of appending to
                // it. Encoding.GetEncoding throws for an unknown code page name, and the outer
                // catch then reports that error.
                using (var strfs = new StreamWriter(pgss, false, Encoding.GetEncoding(Resources.CPCODE_SJIS)))
                {
                    // The header cells are written in this exact order. The per-row writes below
                    // must keep the same order, or the columns drift out of line.
                    strfs.Write(Resources.SPREADSHEET_0002);
                    strfs.Write(Resources.SPREADSHEET_0003);
                    strfs.Write(Resources.SPREADSHEET_0004);
                    strfs.Write(Resources.SPREADSHEET_0005);
                    strfs.Write(Resources.SPREADSHEET_0006);
                    strfs.Write(Resources.SPREADSHEET_0007);
                    strfs.Write(Resources.SPREADSHEET_0008);
                    strfs.Write(Resources.SPREADSHEET_0009);
                    strfs.Write(Resources.SPREADSHEET_0010);
                    strfs.Write(Resources.SPREADSHEET_0011);
                    strfs.Write(Resources.SPREADSHEET_0012);
                    strfs.Write(Resources.SPREADSHEET_0013);
                    strfs.Write(Resources.SPREADSHEET_0014);
                    strfs.Write(Resources.SPREADSHEET_0015);
                    // The header text for this column and for the one written two lines below
                    // depends on mGlobal.hasLogin().
                    strfs.Write(Resources.SPREADSHEET_0016 + (mGlobal.hasLogin() ? Resources.SPREADSHEET_0017 : Resources.SPREADSHEET_0018) + Resources.SPREADSHEET_0019);
                    strfs.Write(Resources.SPREADSHEET_0020);
                    strfs.Write(Resources.SPREADSHEET_0016 + (mGlobal.hasLogin() ? Resources.SPREADSHEET_0021 : Resources.SPREADSHEET_0022) + Resources.SPREADSHEET_0019);
                    strfs.Write(Resources.SPREADSHEET_0023);
                    strfs.Write(Resources.SPREADSHEET_0024);
                    strfs.Write(Resources.SPREADSHEET_0025);
                    strfs.Write(Resources.SPREADSHEET_0026);
                    strfs.Write(Resources.SPREADSHEET_0027);
                    strfs.Write(Resources.SPREADSHEET_0028);
                    strfs.Write(Resources.SPREADSHEET_0016 + mGlobal.getPCTNM() + Resources.SPREADSHEET_0019);
                    // This cell closes with SPREADSHEET_0016 rather than 0019, like the last fixed
                    // cell of each row. The optional login and isDispExclude header cells that
                    // follow supply their own separators.
                    strfs.Write(Resources.SPREADSHEET_0016 + mGlobal.getPCTID() + Resources.SPREADSHEET_0016);
                    // This header cell is matched by the per-row cell written under the same
                    // hasLogin() check further down.
                    if (mGlobal.hasLogin())
                    {
                        strfs.Write(Resources.SPREADSHEET_0029);
                    }
                    // The two isDispExclude header cells are matched by the two isDispExclude cells written per row.
                    // Add or remove them together.
                    if (isDispExclude)
                    {
                        strfs.Write(Resources.SPREADSHEET_0030);
                        strfs.Write(Resources.SPREADSHEET_0031);
                    }

                    // SPREADSHEET_0040 ends the header line. The same string also ends every data
                    // row and separates the parts of each err_make message.
                    strfs.Write(Resources.SPREADSHEET_0040);

                    int ndx;

                    var loopTo = pDataTable.Rows.Count - 1;
                    for (ndx = 0; ndx <= loopTo; ndx++)
                    {
                        var currentDataRow = pDataTable.Rows[ndx];
                        // SPREADSHEET_0033 is the fallback cell value when the 0034 column is
                        // non-numeric or fails to convert.
                        string str_part_ord = Resources.SPREADSHEET_0033;
                        try
                        {
                            str_part_ord = Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0034]);
                            // Values that contain ':' are written unchanged. Any other numeric
                            // value is converted to an int and reformatted with SPREADSHEET_0035.
                            // For example, "12" becomes 12 and is then formatted. "3000000000"
                            // overflows Int32, so it lands in the catch and is replaced by 0033.
                            if (!str_part_ord.Contains(":"))
                            {
                                if (Versioned.IsNumeric(str_part_ord))
                                {
                                    int int_part_ord = Conversions.ToInteger(str_part_ord);
                                    str_part_ord = int_part_ord.ToString(Resources.SPREADSHEET_0035);
                                }
                                else
                                {
                                    str_part_ord = Resources.SPREADSHEET_0033;
                                }
                            }
                        }
                        catch (Exception ex)
                        {
                            // SetProjectError and ClearProjectError keep the Visual Basic Err
                            // state in step with each caught exception. Every catch in this file
                            // pairs the two calls.
                            ProjectData.SetProjectError(ex);
                            var strerr = ex;
                            // Row numbers in messages are one-based (ndx + 1). The original value
                            // is shown as SPREADSHEET_0134 when it is DBNull.
                            var str_cnt = Resources.SPREADSHEET_0036 + Conversions.ToString(ndx + 1);
                            string str_org = Resources.SPREADSHEET_0037;
                            string str_after = Resources.SPREADSHEET_0038 + (Information.IsDBNull(currentDataRow[Resources.SPREADSHEET_0034]) ? Resources.SPREADSHEET_0134 : Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0034]));
                            string str_err_cont = Resources.SPREADSHEET_00395 + str_cnt + Resources.SPREADSHEET_0039 + str_org + Resources.SPREADSHEET_0039 + str_after + Resources.SPREADSHEET_0040 + strerr.Message + Resources.SPREADSHEET_0040 + strerr.StackTrace + Resources.SPREADSHEET_0040;
                            err_make(str_err_cont);
                            str_part_ord = Resources.SPREADSHEET_0033;
                            ProjectData.ClearProjectError();
                        }

                        int int_weight = 0;
                        string str_weight = int_weight.ToString(Resources.SPREADSHEET_0035);
                        // ToInteger throws on DBNull or non-numeric text. The catch then logs the
                        // row and writes 0033 instead of a formatted number.
                        try
                        {
                            int_weight = Conversions.ToInteger(currentDataRow[Resources.SPREADSHEET_0041]);
                            str_weight = int_weight.ToString(Resources.SPREADSHEET_0035);
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            var strerr = ex;
                            var str_cnt = Resources.SPREADSHEET_0036 + Conversions.ToString(ndx + 1);
                            string str_org = Resources.SPREADSHEET_0042;
                            string str_after = Resources.SPREADSHEET_0038 + (Information.IsDBNull(currentDataRow[Resources.SPREADSHEET_0041]) ? Resources.SPREADSHEET_0134 : Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0041]));
                            string str_err_cont = Resources.SPREADSHEET_00395 + str_cnt + Resources.SPREADSHEET_0039 + str_org + Resources.SPREADSHEET_0039 + str_after + Resources.SPREADSHEET_0040 + strerr.Message + Resources.SPREADSHEET_0040 + strerr.StackTrace + Resources.SPREADSHEET_0040;
                            err_make(str_err_cont);
                            str_weight = Resources.SPREADSHEET_0033;
                            ProjectData.ClearProjectError();
                        }

                        try
                        {
                            // The 0043 column is read twice and written as two cells, one
                            // formatted with 0044 and one with 0045.
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToDate(currentDataRow[Resources.SPREADSHEET_0043]).ToString(Resources.SPREADSHEET_0044) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToDate(currentDataRow[Resources.SPREADSHEET_0043]).ToString(Resources.SPREADSHEET_0045) + Resources.SPREADSHEET_0019);
                            // This cell opens with SPREADSHEET_00396 instead of 0016.
                            strfs.Write(Resources.SPREADSHEET_00396 + Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0046]) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0047]) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0048]) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0049]) + Resources.SPREADSHEET_0019);
                            // Decimal columns are all formatted with the same SPREADSHEET_0035
                            // pattern as the part and weight values.
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToDecimal(currentDataRow[Resources.SPREADSHEET_0050]).ToString(Resources.SPREADSHEET_0035) + Resources.SPREADSHEET_0019);
                            // str_part_ord and str_weight were already converted and checked
                            // above. A bad value there has already been replaced, so it cannot
                            // fail this block.
                            strfs.Write(Resources.SPREADSHEET_0016 + str_part_ord + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + str_weight + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToDecimal(currentDataRow[Resources.SPREADSHEET_0051]).ToString(Resources.SPREADSHEET_0035) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToDecimal(currentDataRow[Resources.SPREADSHEET_0052]).ToString(Resources.SPREADSHEET_0035) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToDecimal(currentDataRow[Resources.SPREADSHEET_0053]).ToString(Resources.SPREADSHEET_0035) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToDecimal(currentDataRow[Resources.SPREADSHEET_0054]).ToString(Resources.SPREADSHEET_0035) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToDecimal(currentDataRow[Resources.SPREADSHEET_0055]).ToString(Resources.SPREADSHEET_0035) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToDecimal(currentDataRow[Resources.SPREADSHEET_0056]).ToString(Resources.SPREADSHEET_0035) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToDecimal(currentDataRow[Resources.SPREADSHEET_0057]).ToString(Resources.SPREADSHEET_0035) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0058]) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0059]) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0060]) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0061]) + Resources.SPREADSHEET_0019);
                            // Only this column and the login column map DBNull to an empty cell.
                            // The other Conversions.ToString calls here have no DBNull check.
                            strfs.Write(Resources.SPREADSHEET_0016 + (Information.IsDBNull(currentDataRow[Resources.SPREADSHEET_0062]) ? "" : Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0062])) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0063]) + Resources.SPREADSHEET_0019);
                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0064]) + Resources.SPREADSHEET_0019);
                            // Boolean columns are written as SPREADSHEET_0033 when false and 0067
                            // when true.
                            strfs.Write(Resources.SPREADSHEET_0016 + ((Conversions.ToBoolean(currentDataRow[Resources.SPREADSHEET_0065]) == false) ? Resources.SPREADSHEET_0033 : Resources.SPREADSHEET_0067) + Resources.SPREADSHEET_0019);
                            // The last fixed cell closes with SPREADSHEET_0016 instead of
                            // SPREADSHEET_0019. This is followed by the optional login and isDispExclude
                            // cells, which bring their own leading separators.
                            strfs.Write(Resources.SPREADSHEET_0016 + ((Conversions.ToBoolean(currentDataRow[Resources.SPREADSHEET_0068]) == false) ? Resources.SPREADSHEET_0033 : Resources.SPREADSHEET_0067) + Resources.SPREADSHEET_0016);
                            if (mGlobal.hasLogin())
                            {
                                // The login cell opens with SPREADSHEET_0069 and closes with 0016,
                                // matching the trailing 0016 of the previous cell.
                                strfs.Write(Resources.SPREADSHEET_0069 + (Information.IsDBNull(currentDataRow[Resources.SPREADSHEET_0070]) ? "" : Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0070])) + Resources.SPREADSHEET_0016);
                            }

                            if (isDispExclude)
                            {
                                // The isDispExclude cells start with SPREADSHEET_0071 and only quote the
                                // second value when it is present. A DBNull value writes the
                                // SPREADSHEET_0073 placeholder instead.
                                strfs.Write(Resources.SPREADSHEET_0071 + ((Conversions.ToBoolean(currentDataRow[Resources.SPREADSHEET_0072]) == false) ? Resources.SPREADSHEET_0073 : Resources.SPREADSHEET_0074));
                                strfs.Write(Resources.SPREADSHEET_0071 + (Information.IsDBNull(currentDataRow[Resources.SPREADSHEET_0075]) ? Resources.SPREADSHEET_0073 : Resources.SPREADSHEET_0016 + Conversions.ToString(currentDataRow[Resources.SPREADSHEET_0075]) + Resources.SPREADSHEET_0016));
                            }
                        }
                        catch (Exception ex)
                        {
                            // If any cell in this block throws, the cells already written for the
                            // row stay in the file. The rest of the row is skipped and the failure
                            // is logged with the row number.
                            ProjectData.SetProjectError(ex);
                            var strerr = ex;
                            string str_org = Resources.SPREADSHEET_0036 + Conversions.ToString(ndx + 1);
                            string str_after = strerr.Message + Resources.SPREADSHEET_0040 + strerr.StackTrace;
                            err_make(Resources.SPREADSHEET_00395 + str_org + Resources.SPREADSHEET_0040 + str_after + Resources.SPREADSHEET_0040);
                            ProjectData.ClearProjectError();
                        }

                        // The line ending is written even after a failed row, so the next row
                        // still starts on a new line.
                        strfs.Write(Resources.SPREADSHEET_0040);
                    }

                    // Close flushes the buffered text before the notice is shown. Dispose at the
                    // end of the using block then has nothing left to do.
                    strfs.Close();
                }

                // The notice is reached whenever no exception escapes. Rows that failed and were
                // logged inside the loop do not stop it.
                GeneralUtils.ShowNotice(Resources.SPREADSHEET_0077);
            }
            catch (Exception ex)
            {
                // Errors from opening the file, writing the header, or anything else not caught
                // per row end up here. Such an error is logged with the 0078 prefix and shown in a
                // message box.
                ProjectData.SetProjectError(ex);
                var strerr = ex;
                string str_err_cont = Resources.SPREADSHEET_0078 + strerr.Message + Resources.SPREADSHEET_0040 + strerr.StackTrace + Resources.SPREADSHEET_0040;
                err_make(str_err_cont);
                MessageBox.Show(ex.Message, Resources.SYSTEM_MSG_0078, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }

            // errOutput runs after both the success path and the failure path, but not after the
            // early return for an empty table.
            errOutput();
        }

        /// <summary>
        /// Passes pgss and the rbd field straight to M, with no empty check here.
        /// </summary>
        private void ossingetsurvey(string pgss)
        {
            M(pgss, rbd);
        }

        /// <summary>
        /// Builds a query over TBL_SALES and TBL_SALES_DETAIL limited by the two range values,
        /// fills a new table, and passes it to M.
        /// </summary>
        private void ossinsyuka(string pgss, string pymd_sta, string pymd_end)
        {
            var wttbl = new DataTable();
            string stra = Resources.SPREADSHEET_0079 + Tables.TBL_SALES + Resources.SPREADSHEET_0080 + Tables.TBL_SALES_DETAIL + Resources.SPREADSHEET_0081;
            // A null range value becomes empty, and each single quote is doubled so the value
            // stays inside its SQL string literal. For example, a'b becomes a''b.
            stra = stra + Resources.SPREADSHEET_0082 + (pymd_sta ?? "").Replace("'", "''") + Resources.SPREADSHEET_0083 + (pymd_end ?? "").Replace("'", "''") + Resources.SPREADSHEET_00398;
            stra = stra + Resources.SPREADSHEET_0084;
            stra = stra + Resources.SPREADSHEET_0085;
            // The adapter is built from a connection string (Tables.PCA). Fill opens and closes
            // the connection by itself.
            var dadp = new SqlDataAdapter(stra, Tables.PCA);
            try
            {
                // Exceptions from Fill are not caught here. The finally block disposes the
                // adapter, the exception goes to the caller, and M is not reached.
                dadp.Fill(wttbl);
            }
            finally
            {
                dadp?.Dispose();
            }

            // The filled table goes to M even when the query returned no rows.
            M(pgss, wttbl);
        }

        /// <summary>
        /// Same delegation as ossingetsurvey: pgss and rbd are passed to M.
        /// </summary>
        private void ossinitb1bymth(string pgss)
        {
            M(pgss, rbd);
        }

        /// <summary>
        /// Writes rbt as a summary. Columns 0 and 1 come before the pairs. Columns from index 2 up
        /// to Count-3 are read as (amount, count) pairs, and the last two columns are left out of
        /// the pair loop. For example, Count = 8 gives pairs (2,3) and (4,5). Count = 4 gives no
        /// pairs.
        /// </summary>
        private void ossinitb1table(string pgss)
        {
            if (rbt.Rows.Count == 0)
            {
                MessageBox.Show(Resources.SPREADSHEET_0001, Resources.SYSTEM_MSG_0005, MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;
            }

            try
            {
                using (var strfs = new StreamWriter(pgss, false, Encoding.GetEncoding(Resources.CPCODE_SJIS)))
                {
                    strfs.Write(Resources.SPREADSHEET_0121);
                    strfs.Write(Resources.SPREADSHEET_0122);
                    int lastFeeCol = rbt.Columns.Count - 3;
                    for (int ndx_col = 2; ndx_col <= lastFeeCol; ndx_col += 2)
                    {
                        // Each pair gets two header cells: the amount column's Caption, then
                        // SPREADSHEET_0123 for its count column.
                        strfs.Write(rbt.Columns[ndx_col].Caption + Resources.SPREADSHEET_0071);
                        strfs.Write(Resources.SPREADSHEET_0123);
                    }

                    strfs.Write(Resources.SPREADSHEET_0124);
                    strfs.Write(Resources.SPREADSHEET_0125);
                    strfs.Write(Resources.SPREADSHEET_0040);

                    int lastRow = rbt.Rows.Count - 1;
                    for (int ndx_row = 0; ndx_row <= lastRow; ndx_row++)
                    {
                        try
                        {
                            var currentDataRow = rbt.Rows[ndx_row];
                            // Every row but the last holds a date in 00101 and writes it in two
                            // formats. The last row writes its 00101 value as plain text followed
                            // by an empty cell, so that row need not hold a date.
                            if (ndx_row != rbt.Rows.Count - 1)
                            {
                                DateTime dt_row = Conversions.ToDate(currentDataRow[Resources.SPREADSHEET_00101]);
                                strfs.Write(dt_row.ToString(Resources.SPREADSHEET_0044) + Resources.SPREADSHEET_0071);
                                strfs.Write(dt_row.ToString(Resources.SPREADSHEET_0045) + Resources.SPREADSHEET_0071);
                            }
                            else
                            {
                                strfs.Write(Conversions.ToString(currentDataRow[Resources.SPREADSHEET_00101]) + Resources.SPREADSHEET_0071);
                                strfs.Write(Resources.SPREADSHEET_0071);
                            }

                            int lastRowFeeCol = rbt.Columns.Count - 3;
                            for (int ndx_fee = 2; ndx_fee <= lastRowFeeCol; ndx_fee += 2)
                            {
                                string str_amt_col = rbt.Columns[ndx_fee].Caption;
                                string str_cnt_col = rbt.Columns[ndx_fee + 1].Caption;
                                // DataRow's string indexer looks up by column name, so this
                                // depends on each pair column's Caption equalling its ColumnName.
                                // If they differ, the indexer throws and the row is logged.
                                strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToDecimal(currentDataRow[str_amt_col]).ToString(Resources.SPREADSHEET_0035) + Resources.SPREADSHEET_0019);
                                // Amounts are wrapped in 0016 and 0019, while counts are written
                                // as bare integers followed by 0071.
                                strfs.Write(Conversions.ToString(Conversions.ToInteger(currentDataRow[str_cnt_col])) + Resources.SPREADSHEET_0071);
                            }

                            strfs.Write(Resources.SPREADSHEET_0016 + Conversions.ToDecimal(currentDataRow[Resources.SPREADSHEET_00106]).ToString(Resources.SPREADSHEET_0035) + Resources.SPREADSHEET_0019);
                            // Write(int) writes the number as text, with no trailing separator
                            // because the line ends next.
                            strfs.Write(Conversions.ToInteger(currentDataRow[Resources.SPREADSHEET_0125]));
                        }
                        catch (Exception ex)
                        {
                            // The failed row keeps whatever cells were written before the error.
                            // The message carries the 0127 prefix and the one-based row number.
                            ProjectData.SetProjectError(ex);
                            var strerr = ex;
                            string str_org = Resources.SPREADSHEET_0036 + Conversions.ToString(ndx_row + 1);
                            err_make(Resources.SPREADSHEET_0127 + str_org + Resources.SPREADSHEET_0040 + strerr.Message + Resources.SPREADSHEET_0040 + strerr.StackTrace + Resources.SPREADSHEET_0040);
                            ProjectData.ClearProjectError();
                        }

                        // The line ending is written even when the row failed, so later rows stay
                        // on their own lines.
                        strfs.Write(Resources.SPREADSHEET_0040);
                    }

                    strfs.Close();
                }

                GeneralUtils.ShowNotice(Resources.SPREADSHEET_0128);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                var strerr = ex;
                string str_err_cont = Resources.SPREADSHEET_0129 + strerr.Message + Resources.SPREADSHEET_0040 + strerr.StackTrace + Resources.SPREADSHEET_0040;
                err_make(str_err_cont);
                MessageBox.Show(strerr.Message, Resources.SYSTEM_MSG_0078, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }

            // errOutput runs after the notice or after the error box, but not after the
            // empty-table return.
            errOutput();
        }

        /// <summary>
        /// Writes the rbx table the same way as ossinitb1table, and then adds one block per
        /// category name in sectionTitles with the item lists that GetSectionRows() returns.
        /// </summary>
        private void ossinitb1bydate(string pgss)
        {
            // The check covers only rbx. When it is empty, the category sections are not written
            // either.
            if (rbx.Rows.Count == 0)
            {
                MessageBox.Show(Resources.SPREADSHEET_0001, Resources.SYSTEM_MSG_0005, MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;
            }

            try
            {
                using (var strftebl = new StreamWriter(pgss, false, Encoding.GetEncoding(Resources.CPCODE_SJIS)))
                {
                    // A 0130 line comes first. After it, the header is built the same way as in
                    // ossinitb1table, with one pair of header cells per amount and count column
                    // pair in rbx.
                    strftebl.Write(Resources.SPREADSHEET_0130);
                    strftebl.Write(Resources.SPREADSHEET_0040);
                    strftebl.Write(Resources.SPREADSHEET_0121);
                    strftebl.Write(Resources.SPREADSHEET_0122);
                    int lastFeeCol = rbx.Columns.Count - 3;
                    for (int ndx_col = 2; ndx_col <= lastFeeCol; ndx_col += 2)
                    {
                        strftebl.Write(rbx.Columns[ndx_col].Caption + Resources.SPREADSHEET_0071);
                        strftebl.Write(Resources.SPREADSHEET_0123);
                    }

                    strftebl.Write(Resources.SPREADSHEET_0124);
                    strftebl.Write(Resources.SPREADSHEET_0125);
                    strftebl.Write(Resources.SPREADSHEET_0040);

                    int ndx_slsrw;
                    int ndx_fee;
                    var loopTo1 = rbx.Rows.Count - 1;
                    for (ndx_slsrw = 0; ndx_slsrw <= loopTo1; ndx_slsrw++)
                    {
                        try
                        {
                            var nowSlsRow = rbx.Rows[ndx_slsrw];
                            if (ndx_slsrw != rbx.Rows.Count - 1)
                            {
                                DateTime dt_row = Conversions.ToDate(nowSlsRow[Resources.SPREADSHEET_00101]);
                                strftebl.Write(dt_row.ToString(Resources.SPREADSHEET_0044) + Resources.SPREADSHEET_0071);
                                strftebl.Write(dt_row.ToString(Resources.SPREADSHEET_0045) + Resources.SPREADSHEET_0071);
                            }
                            else
                            {
                                strftebl.Write(Conversions.ToString(nowSlsRow[Resources.SPREADSHEET_00101]) + Resources.SPREADSHEET_0071);
                                strftebl.Write(Resources.SPREADSHEET_0071);
                            }

                            var loopTo2 = rbx.Columns.Count - 3;
                            for (ndx_fee = 2; ndx_fee <= loopTo2; ndx_fee += 2)
                            {
                                string str_amt_col = rbx.Columns[ndx_fee].Caption;
                                string str_cnt_col = rbx.Columns[ndx_fee + 1].Caption;
                                strftebl.Write(Resources.SPREADSHEET_0016 + Conversions.ToDecimal(nowSlsRow[str_amt_col]).ToString(Resources.SPREADSHEET_0035) + Resources.SPREADSHEET_0019);
                                strftebl.Write(Conversions.ToString(Conversions.ToInteger(nowSlsRow[str_cnt_col])) + Resources.SPREADSHEET_0071);
                            }

                            strftebl.Write(Resources.SPREADSHEET_0016 + Conversions.ToDecimal(nowSlsRow[Resources.SPREADSHEET_00106]).ToString(Resources.SPREADSHEET_0035) + Resources.SPREADSHEET_0019);
                            // The total count is read from column SPREADSHEET_0126.
                            strftebl.Write(Conversions.ToInteger(nowSlsRow[Resources.SPREADSHEET_0126]));
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            var strerr = ex;
                            // Row numbers in the log are one-based, and messages from this export
                            // carry the 0132 prefix.
                            string str_org = Resources.SPREADSHEET_0036 + Conversions.ToString(ndx_slsrw + 1);
                            err_make(Resources.SPREADSHEET_0132 + str_org + Resources.SPREADSHEET_0040 + strerr.Message + Resources.SPREADSHEET_0040 + strerr.StackTrace + Resources.SPREADSHEET_0040);
                            ProjectData.ClearProjectError();
                        }

                        strftebl.Write(Resources.SPREADSHEET_0040);
                    }

                    // A blank line separates the table from the sections. SPREADSHEET_0131 has no
                    // line ending of its own; the first section's opening 0040 ends it.
                    strftebl.Write(Resources.SPREADSHEET_0040);
                    strftebl.Write(Resources.SPREADSHEET_0131);

                    int ndx_fee_cate = 0;
                    var loopTo = sectionTitles.Length - 1;
                    for (int ndx_arrcat = 0; ndx_arrcat <= loopTo; ndx_arrcat++)
                    {
                        strftebl.Write(Resources.SPREADSHEET_0040);
                        // Categories passed to GetSectionRows() are numbered from 1, so sectionTitles[0] goes with
                        // category 1.
                        ndx_fee_cate = ndx_arrcat + 1;
                        strftebl.Write(sectionTitles[ndx_arrcat] + Resources.SPREADSHEET_0040);
                        // GetSectionRows returns one string array per output line. Items are
                        // joined with 0071 and written without quoting. For example, {"a","b","c"}
                        // is written as a, 0071, b, 0071, c. An empty list leaves only the title
                        // and a blank line.
                        List<string[]> tarAry = GetSectionRows(ndx_fee_cate, false);
                        foreach (string[] tarTmpAry in tarAry)
                        {
                            for (int ndx_arritem = 0; ndx_arritem < tarTmpAry.Length; ndx_arritem++)
                            {
                                strftebl.Write((ndx_arritem != 0 ? Resources.SPREADSHEET_0071 : "") + tarTmpAry[ndx_arritem]);
                            }

                            strftebl.Write(Resources.SPREADSHEET_0040);
                        }

                        // Each section ends with a blank line, so the next section's title is set
                        // apart.
                        strftebl.Write(Resources.SPREADSHEET_0040);
                    }

                    strftebl.Close();
                }

                // The notice is shown once both the table and all sections have been written
                // without an escaping exception.
                GeneralUtils.ShowNotice(Resources.SPREADSHEET_00812);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                var strerr = ex;
                // Failures outside the per-row catch, including errors from GetSectionRows or
                // sectionTitles, are logged with the 0133 prefix. Anything already written stays
                // in the file.
                string str_err_cont = Resources.SPREADSHEET_0133 + strerr.Message + Resources.SPREADSHEET_0040 + strerr.StackTrace + Resources.SPREADSHEET_0040;
                err_make(str_err_cont);
                MessageBox.Show(strerr.Message, Resources.SYSTEM_MSG_0078, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }

            errOutput();
        }
    }
}
