/*
 * Exports five in-memory DataTables (rch paired with rci, then rcs, rcu, rcw and rda) to
 * single-sheet Excel workbooks through C1Excel, one method per table, each saving to the path f it
 * is given. Each method follows the same sequence: clear builder, create a book and its styles,
 * style and fill header row 0, then copy table row t into sheet row t+1. A row that fails to read
 * or convert is logged with its 1-based number and skipped, so the export carries on. A failure
 * outside the row loop, including Save, is logged and shown in a warning box, and FlushErrorLog
 * runs after the try/catch in either case.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using g;
using w;

namespace EvviZo
{
    public partial class FormSpreadsheet
    {
        /// <summary>
        /// Writes the 17-column sheet from two parallel tables: rch supplies the date label and the
        /// raw numbers in columns 1, 3, 5 … 15, and rci, read at the same row index, supplies the
        /// formatted text in columns 2, 4 … 16.
        /// </summary>
        private void SaveSummarySheet(string f)
        {
            try
            {
                // builder is cleared first, so it is null even when the export fails.
                builder = null;
                // A fresh book is built on every call, and only its first sheet, Sheets[0], is
                // filled.
                var newInformation = new C1.C1Excel.C1XLBook();
                var newSheet = newInformation.Sheets[0];

                // デフォルトの書式用意
                var styl = new C1.C1Excel.XLStyle(newInformation);
                // styl is used for the header and the label cells. mny has the same format but is
                // right-aligned so the text-built amount cells line up like numbers. numr carries
                // the numeric format for raw values.
                styl.Format = (string)kk.abin();
                styl.Font = new Font((string)kk.yge(), 10);
                var mny = new C1.C1Excel.XLStyle(newInformation);
                mny.Format = (string)kk.abin();
                mny.Font = new Font((string)kk.yge(), 10);
                mny.AlignHorz = C1.C1Excel.XLAlignHorzEnum.Right;
                var numr = new C1.C1Excel.XLStyle(newInformation);
                numr.Format = (string)kk.ylh();
                numr.Font = new Font((string)kk.yge(), 10);

                int i;
                // Only the first n cells of the header row get styl, where n is rch's column
                // count. Header values are still written to fixed columns 0–16, so if rch has
                // fewer than 17 columns, the cells past n hold text without this style.
                int n = rch.Columns.Count;
                int j = 0;
                int loopTo = n - 1;
                for (i = 0; i <= loopTo; i++)
                    newSheet[j, i].Style = styl;
                newSheet[j, 0].Value = kk.aecp();
                newSheet[j, 1].Value = kk.aecq();
                newSheet[j, 2].Value = kk.aecr();
                newSheet[j, 3].Value = kk.aecs();
                newSheet[j, 4].Value = kk.aect();
                newSheet[j, 5].Value = kk.aecu();
                newSheet[j, 6].Value = kk.aecv();
                newSheet[j, 7].Value = kk.aecw();
                newSheet[j, 8].Value = kk.aecx();
                newSheet[j, 9].Value = kk.aecy();
                newSheet[j, 10].Value = kk.aecz();
                newSheet[j, 11].Value = kk.aeda();
                newSheet[j, 12].Value = kk.aedb();
                newSheet[j, 13].Value = kk.aedc();
                newSheet[j, 14].Value = kk.aedd();
                newSheet[j, 15].Value = kk.aecj();
                newSheet[j, 16].Value = kk.aede();

                // Drawing it
                int t;
                // rch alone sets the row count. rci is expected to have at least as many rows,
                // because it is read with the same index t.
                int loopTo1 = rch.Rows.Count - 1;
                for (t = 0; t <= loopTo1; t++)
                {
                    // j starts at 0 for the header and is raised before each write, so table row t
                    // lands on sheet row t+1. For example, 3 rows in rch fill sheet rows 1, 2 and
                    // 3.
                    j += 1;
                    try
                    {
                        DataRow ntg = rch.Rows[t];
                        // If rci has fewer rows than rch, this indexing throws. The row is then
                        // logged by the inner catch and left holding only the cells written before
                        // the failure, which here is none.
                        DataRow btg = rci.Rows[t];
                        newSheet[j, 0].Style = styl;
                        // Every row except the last has its date column formatted with the
                        // kk.zqd() pattern. The last row of rch gets the fixed text from kk.aedf()
                        // instead, so with 3 rows, sheet rows 1–2 show dates and row 3 shows that
                        // text.
                        if (t != rch.Rows.Count - 1)
                        {
                            newSheet[j, 0].Value = Conversions.ToDate(ntg[(string)kk.aecp()]).ToString((string)kk.zqd());
                        }
                        else
                        {
                            newSheet[j, 0].Value = kk.aedf();
                        }
                        newSheet[j, 1].Style = numr;
                        // Odd columns take the raw decimal from rch under the same key used for
                        // the header, and are styled with numr.
                        newSheet[j, 1].Value = Conversions.ToDecimal(ntg[(string)kk.aeci()]);
                        newSheet[j, 2].Style = mny;
                        // Even columns are text, not numbers. A zero in rci becomes the kk.ylh()
                        // string; any other value is formatted with the kk.aedg() pattern. The
                        // kk.yzd() suffix is appended in both cases. The same pattern repeats for
                        // columns 4 to 16.
                        newSheet[j, 2].Value = (0m == Conversions.ToDecimal(btg[(string)kk.aeci()]) ? (string)kk.ylh() : Conversions.ToDecimal(btg[(string)kk.aeci()]).ToString((string)kk.aedg())) + (string)kk.yzd();
                        newSheet[j, 3].Style = numr;
                        newSheet[j, 3].Value = Conversions.ToDecimal(ntg[(string)kk.aecs()]);
                        newSheet[j, 4].Style = mny;
                        newSheet[j, 4].Value = (0m == Conversions.ToDecimal(btg[(string)kk.aecs()]) ? (string)kk.ylh() : Conversions.ToDecimal(btg[(string)kk.aecs()]).ToString((string)kk.aedg())) + (string)kk.yzd();
                        newSheet[j, 5].Style = numr;
                        newSheet[j, 5].Value = Conversions.ToDecimal(ntg[(string)kk.aecu()]);
                        newSheet[j, 6].Style = mny;
                        newSheet[j, 6].Value = (0m == Conversions.ToDecimal(btg[(string)kk.aecu()]) ? (string)kk.ylh() : Conversions.ToDecimal(btg[(string)kk.aecu()]).ToString((string)kk.aedg())) + (string)kk.yzd();
                        newSheet[j, 7].Style = numr;
                        newSheet[j, 7].Value = Conversions.ToDecimal(ntg[(string)kk.aecw()]);
                        newSheet[j, 8].Style = mny;
                        newSheet[j, 8].Value = (0m == Conversions.ToDecimal(btg[(string)kk.aecw()]) ? (string)kk.ylh() : Conversions.ToDecimal(btg[(string)kk.aecw()]).ToString((string)kk.aedg())) + (string)kk.yzd();
                        newSheet[j, 9].Style = numr;
                        newSheet[j, 9].Value = Conversions.ToDecimal(ntg[(string)kk.aecy()]);
                        newSheet[j, 10].Style = mny;
                        newSheet[j, 10].Value = (0m == Conversions.ToDecimal(btg[(string)kk.aecy()]) ? (string)kk.ylh() : Conversions.ToDecimal(btg[(string)kk.aecy()]).ToString((string)kk.aedg())) + (string)kk.yzd();
                        newSheet[j, 11].Style = numr;
                        newSheet[j, 11].Value = Conversions.ToDecimal(ntg[(string)kk.aeda()]);
                        newSheet[j, 12].Style = mny;
                        newSheet[j, 12].Value = (0m == Conversions.ToDecimal(btg[(string)kk.aeda()]) ? (string)kk.ylh() : Conversions.ToDecimal(btg[(string)kk.aeda()]).ToString((string)kk.aedg())) + (string)kk.yzd();
                        newSheet[j, 13].Style = numr;
                        // The data key here is kk.aedh(), while column 13's header came from
                        // kk.aedc(). The lookup key and the header text are separate values.
                        newSheet[j, 13].Value = Conversions.ToDecimal(ntg[(string)kk.aedh()]);
                        newSheet[j, 14].Style = mny;
                        newSheet[j, 14].Value = (0m == Conversions.ToDecimal(btg[(string)kk.aedh()]) ? (string)kk.ylh() : Conversions.ToDecimal(btg[(string)kk.aedh()]).ToString((string)kk.aedg())) + (string)kk.yzd();
                        newSheet[j, 15].Style = numr;
                        // Column 15 is converted with ToInteger rather than ToDecimal. A
                        // fractional value is rounded by the VB conversion rules, and a
                        // non-numeric value throws into the row catch.
                        newSheet[j, 15].Value = Conversions.ToInteger(ntg[(string)kk.aecj()]);
                        newSheet[j, 16].Style = mny;
                        newSheet[j, 16].Value = (0m == Conversions.ToDecimal(btg[(string)kk.aecj()]) ? (string)kk.ylh() : Conversions.ToDecimal(btg[(string)kk.aecj()]).ToString((string)kk.aedg())) + (string)kk.yzd();
                    }
                    catch (Exception ex)
                    {
                        // Logs the 1-based sheet row (t + 1) with the message and stack trace.
                        // Cells already written for that row stay in the sheet.
                        AppendErrorLog((string)kk.aedi() + (string)kk.zcy() + Conversions.ToString(t + 1) + (string)kk.ypq() + ex.Message + (string)kk.ypq() + ex.StackTrace + (string)kk.ypq());
                    }
                }
                // Save runs after the loop, so failed rows do not stop the file from being
                // written. An exception from Save goes to the outer catch, and the success notice
                // is then not shown.
                newInformation.Save(f);
                EtcFunction.ShowNotice((string)kk.aedj());
            }
            catch (Exception ex)
            {
                // Failures before or after the row loop land here; the error is logged and then
                // shown to the user as a warning.
                AppendErrorLog((string)kk.aedk() + ex.Message + (string)kk.ypq() + ex.StackTrace + (string)kk.ypq());
                MessageBox.Show(ex.Message, (string)kk.aebw(), MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            // Sits after the try/catch, so errors appended on either path are flushed before the
            // method returns.
            FlushErrorLog();
        }

        /// <summary>
        /// Writes a four-column sheet from rcs: two text columns, then a decimal and an integer,
        /// each row converted inside its own try.
        /// </summary>
        private void SaveSalesSheet(string f)
        {
            try
            {
                builder = null;
                var newInformation = new C1.C1Excel.C1XLBook();
                var newSheet = newInformation.Sheets[0];

                // デフォルトの書式用意
                var styl = new C1.C1Excel.XLStyle(newInformation);
                styl.Format = (string)kk.abin();
                styl.Font = new Font((string)kk.yge(), 10);
                var numr = new C1.C1Excel.XLStyle(newInformation);
                numr.Format = (string)kk.ylh();
                numr.Font = new Font((string)kk.yge(), 10);

                int i;
                // The header style spans rcs's column count, while header values go to columns
                // 0–3.
                int n = rcs.Columns.Count;
                int j = 0;
                int loopTo = n - 1;
                for (i = 0; i <= loopTo; i++)
                    newSheet[j, i].Style = styl;
                newSheet[j, 0].Value = kk.aauo();
                newSheet[j, 1].Value = kk.aaur();
                newSheet[j, 2].Value = kk.aecb();
                newSheet[j, 3].Value = kk.aecc();

                // Drawing it
                int t;
                int loopTo1 = rcs.Rows.Count - 1;
                for (t = 0; t <= loopTo1; t++)
                {
                    j += 1;
                    try
                    {
                        DataRow ntg = rcs.Rows[t];
                        newSheet[j, 0].Style = styl;
                        newSheet[j, 0].Value = Conversions.ToString(ntg[(string)kk.aauo()]);
                        newSheet[j, 1].Style = styl;
                        // Column 1 is read from kk.aaut(), while its header text came from
                        // kk.aaur(); header and data key are separate values.
                        newSheet[j, 1].Value = Conversions.ToString(ntg[(string)kk.aaut()]);
                        newSheet[j, 2].Style = numr;
                        newSheet[j, 2].Value = Conversions.ToDecimal(ntg[(string)kk.aeci()]);
                        newSheet[j, 3].Style = numr;
                        newSheet[j, 3].Value = Conversions.ToInteger(ntg[(string)kk.aecj()]);
                    }
                    catch (Exception ex)
                    {
                        // Reports the failing sheet row number (t + 1); the loop then continues
                        // with the next row.
                        AppendErrorLog((string)kk.aecn() + Conversions.ToString(t + 1) + (string)kk.ypq() + ex.Message + (string)kk.ypq() + ex.StackTrace + (string)kk.ypq());
                    }
                }
                // The same kk.aecg() notice is shown after a successful SaveBillingSheet.
                newInformation.Save(f);
                EtcFunction.ShowNotice((string)kk.aecg());
            }
            catch (Exception ex)
            {
                AppendErrorLog((string)kk.aeco() + ex.Message + (string)kk.ypq() + ex.StackTrace + (string)kk.ypq());
                MessageBox.Show(ex.Message, (string)kk.aebw(), MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            FlushErrorLog();
        }

        /// <summary>
        /// Writes a three-column sheet from rcu: a category label, a decimal and an integer.
        /// </summary>
        private void SaveKindSheet(string f)
        {
            try
            {
                builder = null;
                var newInformation = new C1.C1Excel.C1XLBook();
                var newSheet = newInformation.Sheets[0];

                // デフォルトの書式用意
                var styl = new C1.C1Excel.XLStyle(newInformation);
                styl.Format = (string)kk.abin();
                styl.Font = new Font((string)kk.yge(), 10);
                var numr = new C1.C1Excel.XLStyle(newInformation);
                numr.Format = (string)kk.ylh();
                numr.Font = new Font((string)kk.yge(), 10);

                int i;
                int n = rcu.Columns.Count;
                int j = 0;
                int loopTo = n - 1;
                for (i = 0; i <= loopTo; i++)
                    newSheet[j, i].Style = styl;
                newSheet[j, 0].Value = kk.aazc();
                newSheet[j, 1].Value = kk.aecb();
                newSheet[j, 2].Value = kk.aecc();

                // Drawing it
                int t;
                int loopTo1 = rcu.Rows.Count - 1;
                for (t = 0; t <= loopTo1; t++)
                {
                    j += 1;
                    try
                    {
                        DataRow ntg = rcu.Rows[t];
                        newSheet[j, 0].Style = styl;
                        // An empty category string is replaced with ac.KIND_EMPTY, so the cell is
                        // never written blank. Any other value is written as read.
                        newSheet[j, 0].Value = Conversions.ToString(ntg[(string)kk.aazc()]).Equals("") ? ac.KIND_EMPTY : Conversions.ToString(ntg[(string)kk.aazc()]);
                        newSheet[j, 1].Style = numr;
                        newSheet[j, 1].Value = Conversions.ToDecimal(ntg[(string)kk.aeci()]);
                        newSheet[j, 2].Style = numr;
                        // The integer column follows the same ToInteger conversion as the other
                        // sheets; a failure here leaves columns 0 and 1 of this row filled.
                        newSheet[j, 2].Value = Conversions.ToInteger(ntg[(string)kk.aecj()]);
                    }
                    catch (Exception ex)
                    {
                        // Builds the log line from the same kk.zcy() separator and 1-based row
                        // number used by SaveSummarySheet.
                        AppendErrorLog((string)kk.aeck() + (string)kk.zcy() + Conversions.ToString(t + 1) + (string)kk.ypq() + ex.Message + (string)kk.ypq() + ex.StackTrace + (string)kk.ypq());
                    }
                }
                newInformation.Save(f);
                EtcFunction.ShowNotice((string)kk.aecl());
            }
            catch (Exception ex)
            {
                AppendErrorLog((string)kk.aecm() + ex.Message + (string)kk.ypq() + ex.StackTrace + (string)kk.ypq());
                MessageBox.Show(ex.Message, (string)kk.aebw(), MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            FlushErrorLog();
        }

        /// <summary>
        /// Writes a four-column sheet from rcw in the same layout as SaveSalesSheet, but with its
        /// own column keys.
        /// </summary>
        private void SaveBillingSheet(string f)
        {
            try
            {
                builder = null;
                var newInformation = new C1.C1Excel.C1XLBook();
                var newSheet = newInformation.Sheets[0];

                // デフォルトの書式用意
                var styl = new C1.C1Excel.XLStyle(newInformation);
                styl.Format = (string)kk.abin();
                styl.Font = new Font((string)kk.yge(), 10);
                var numr = new C1.C1Excel.XLStyle(newInformation);
                numr.Format = (string)kk.ylh();
                numr.Font = new Font((string)kk.yge(), 10);

                int i;
                int n = rcw.Columns.Count;
                int j = 0;
                int loopTo = n - 1;
                for (i = 0; i <= loopTo; i++)
                    newSheet[j, i].Style = styl;
                newSheet[j, 0].Value = kk.ypt();
                newSheet[j, 1].Value = kk.yxo();
                newSheet[j, 2].Value = kk.aecb();
                newSheet[j, 3].Value = kk.aecc();

                // Drawing it
                int t;
                int loopTo1 = rcw.Rows.Count - 1;
                for (t = 0; t <= loopTo1; t++)
                {
                    j += 1;
                    try
                    {
                        var dtr = rcw.Rows[t];
                        newSheet[j, 0].Style = styl;
                        // Columns 1–3 are read from kk.aecd(), kk.aece() and kk.zbj(), not from
                        // the keys whose text forms the header row.
                        newSheet[j, 0].Value = Conversions.ToString(dtr[(string)kk.ypt()]);
                        newSheet[j, 1].Style = styl;
                        newSheet[j, 1].Value = Conversions.ToString(dtr[(string)kk.aecd()]);
                        newSheet[j, 2].Style = numr;
                        newSheet[j, 2].Value = Conversions.ToDecimal(dtr[(string)kk.aece()]);
                        newSheet[j, 3].Style = numr;
                        newSheet[j, 3].Value = Conversions.ToInteger(dtr[(string)kk.zbj()]);
                    }
                    catch (Exception ex)
                    {
                        // Failed rows are logged with their 1-based number and the export
                        // continues.
                        AppendErrorLog((string)kk.aecf() + Conversions.ToString(t + 1) + (string)kk.ypq() + ex.Message + (string)kk.ypq() + ex.StackTrace + (string)kk.ypq());
                    }
                }
                newInformation.Save(f);
                EtcFunction.ShowNotice((string)kk.aecg());
            }
            catch (Exception ex)
            {
                AppendErrorLog((string)kk.aech() + ex.Message + (string)kk.ypq() + ex.StackTrace + (string)kk.ypq());
                MessageBox.Show(ex.Message, (string)kk.aebw(), MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            FlushErrorLog();
        }

        /// <summary>
        /// Writes a seven-column sheet from rda, reshaping two of its text fields before writing
        /// them.
        /// </summary>
        private void SaveInsuranceSheet(string f)
        {
            // Excel としてのヘッドを括りつけて送り出します

            try
            {
                builder = null;
                var newInformation = new C1.C1Excel.C1XLBook();
                var newSheet = newInformation.Sheets[0];

                // デフォルトの書式用意
                var styl = new C1.C1Excel.XLStyle(newInformation);
                styl.Format = (string)kk.abin();
                styl.Font = new Font((string)kk.yge(), 10);
                var numr = new C1.C1Excel.XLStyle(newInformation);
                numr.Format = (string)kk.ylh();
                numr.Font = new Font((string)kk.yge(), 10);

                int i;
                int n = rda.Columns.Count;
                int j = 0;
                int loopTo = n - 1;
                for (i = 0; i <= loopTo; i++)
                    newSheet[j, i].Style = styl;
                newSheet[j, 0].Value = kk.aauo();
                newSheet[j, 1].Value = kk.aaur();
                newSheet[j, 2].Value = kk.aebx();
                newSheet[j, 3].Value = kk.aayt();
                newSheet[j, 4].Value = kk.aauv();
                newSheet[j, 5].Value = kk.aebm();
                newSheet[j, 6].Value = kk.aebn();

                // Drawing it
                int t;
                int loopTo1 = rda.Rows.Count - 1;
                for (t = 0; t <= loopTo1; t++)
                {
                    j += 1;
                    // Styles are set before the try, so a row that fails still keeps its
                    // formatting, even with no values in it.
                    newSheet[j, 0].Style = styl;
                    newSheet[j, 1].Style = styl;
                    newSheet[j, 2].Style = numr;
                    newSheet[j, 3].Style = styl;
                    newSheet[j, 4].Style = styl;
                    newSheet[j, 5].Style = styl;
                    newSheet[j, 6].Style = styl;
                    try
                    {
                        DataRow dtr = rda.Rows[t];
                        newSheet[j, 0].Value = Conversions.ToString(dtr[(string)kk.aauo()]);
                        newSheet[j, 1].Value = Conversions.ToString(dtr[(string)kk.aebo()]);
                        // Only column 2 is numeric; all other columns in this sheet are written as
                        // text with styl.
                        newSheet[j, 2].Value = Conversions.ToDecimal(dtr[(string)kk.aebp()]);
                        // A value equal to kk.aebq() is written as an empty cell. Otherwise the
                        // first three characters are kept, the fourth is dropped, kk.yif() is
                        // inserted in its place, and the rest is appended, so "ABCDEFG" becomes
                        // "ABC" + separator + "EFG". A value shorter than four characters throws
                        // and is logged as a row error.
                        newSheet[j, 3].Value = Conversions.ToString(dtr[(string)kk.aayt()]).Equals((string)kk.aebq()) ? "" : Conversions.ToString(dtr[(string)kk.aayt()]).Substring(0, 3) + (string)kk.yif() + Conversions.ToString(dtr[(string)kk.aayt()]).Substring(4);
                        // Two rda fields are joined into one cell with kk.yly() between them.
                        newSheet[j, 4].Value = Conversions.ToString(dtr[(string)kk.aayu()]) + (string)kk.yly() + Conversions.ToString(dtr[(string)kk.aayv()]);
                        newSheet[j, 5].Value = Conversions.ToString(dtr[(string)kk.aebr()]);
                        newSheet[j, 6].Value = Conversions.ToString(dtr[(string)kk.aebs()]);
                    }
                    catch (Exception ex)
                    {
                        // Because columns 0–2 are written first, a failure in column 3 or later
                        // leaves those earlier values in the row.
                        AppendErrorLog((string)kk.aeby() + Conversions.ToString(t + 1) + (string)kk.ypq() + ex.Message + (string)kk.ypq() + ex.StackTrace + (string)kk.ypq());
                    }
                }
                // The book is saved even when some rows were logged as failures.
                newInformation.Save(f);
                EtcFunction.ShowNotice((string)kk.aebz());
            }
            catch (Exception ex)
            {
                AppendErrorLog((string)kk.aeca() + ex.Message + (string)kk.ypq() + ex.StackTrace + (string)kk.ypq());
                MessageBox.Show(ex.Message, (string)kk.aebw(), MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            // Flushes the row and save errors appended during this export.
            FlushErrorLog();
        }
    }
}
