/*
 * Brings database tables up to a required shape using an SqlCommand passed in by the caller, and
 * also handles the output files of an external process once the UI is idle. Every SQL text is
 * built from g.kk string methods and w.ac names. Most steps query first and write only when the
 * result shows that the target is missing. The schema methods share one command and overwrite its
 * CommandText at each step, and ExecuteNonQuery needs its connection to be open. The idle handler
 * waits until two files can be renamed, then reads the second file and hands its text to the
 * update check and the news display.
 */
using System;

namespace EvviZo
{
    public partial class MDIParentStart
    {
        /// <summary>
        /// Checks nine codes (acld, aclf, aclg, acli, aclj, aclk, acll, acln, aclp) on
        /// w.ac.TBL_KYOKEN. For each code it sends a probe query and, only when the probe returns
        /// DBNull.Value, runs a second statement built from the same table and code plus a per-code
        /// suffix (acle, aclh, acla, acky, aclm or aclo).
        /// </summary>
        private static void AddKyokenColumns(System.Data.SqlClient.SqlCommand command)
        {
            try
            {
                // This statement is sent first, so a failure here ends the method before any code
                // is checked.
                command.CommandText = g.kk.abqo() + w.ac.d + g.kk.yqa();
                command.ExecuteNonQuery();
                string table = w.ac.TBL_KYOKEN;
                string code = "";
                code = g.kk.acld();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                // A probe that returns no row makes ExecuteScalar yield null, not DBNull.Value,
                // and IsDBNull is false for null. In that case the second statement is skipped,
                // and only a real DBNull result triggers it.
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.acle();
                    command.ExecuteNonQuery();
                }

                // The blocks are independent: when one code is skipped, the next is still probed.
                code = g.kk.aclf();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.acle();
                    command.ExecuteNonQuery();
                }

                code = g.kk.aclg();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.aclh();
                    command.ExecuteNonQuery();
                }

                code = g.kk.acli();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.acla();
                    command.ExecuteNonQuery();
                }

                code = g.kk.aclj();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.acky();
                    command.ExecuteNonQuery();
                }

                code = g.kk.aclk();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.acla();
                    command.ExecuteNonQuery();
                }

                code = g.kk.acll();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.aclm();
                    command.ExecuteNonQuery();
                }

                code = g.kk.acln();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.aclo();
                    command.ExecuteNonQuery();
                }

                code = g.kk.aclp();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.acky();
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                // Only the message survives here; the original exception type, inner exception and
                // stack trace are dropped. Statements that ran before the failure are not undone
                // here.
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Uses the same probe-then-write pattern on w.ac.TBL_FILA_EXAM with four codes (ackx,
        /// ackz, aclb, aclc). The first code takes the suffix acky and the other three take acla.
        /// </summary>
        private static void AddFilaExamColumns(System.Data.SqlClient.SqlCommand command)
        {
            try
            {
                command.CommandText = g.kk.abqo() + w.ac.d + g.kk.yqa();
                command.ExecuteNonQuery();
                string table = w.ac.TBL_FILA_EXAM;
                string code = "";
                code = g.kk.ackx();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.acky();
                    command.ExecuteNonQuery();
                }

                code = g.kk.ackz();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.acla();
                    command.ExecuteNonQuery();
                }

                code = g.kk.aclb();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.acla();
                    command.ExecuteNonQuery();
                }

                code = g.kk.aclc();
                command.CommandText = g.kk.abqd() + table + g.kk.abqe() + code + g.kk.abqf();
                if (Microsoft.VisualBasic.Information.IsDBNull(command.ExecuteScalar()))
                {
                    command.CommandText = g.kk.abqg() + table + g.kk.abqh() + code + g.kk.acla();
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Runs the w.ac.y statement, then w7, wW and wh in that order on the same command. Each of
        /// them rethrows, so an exception in one stops the ones after it.
        /// </summary>
        private void wQ(System.Data.SqlClient.SqlCommand command)
        {
            try
            {
                command.CommandText = g.kk.abqo() + w.ac.y + g.kk.yqa();
                command.ExecuteNonQuery();
                w7(command);
                wW(command);
                wh(command);
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Works on table w.ac.wd. Three count-gated updates run first, then eight rows go through
        /// InsertRowIfMissing, every one of them with value2 = g.kk.acjt().
        /// </summary>
        private void w7(System.Data.SqlClient.SqlCommand command)
        {
            try
            {
                string value1 = "";
                string value2 = "";
                string value3 = "";
                string value4 = "";
                command.CommandText = g.kk.yxz() + w.ac.wd + g.kk.acjr();
                // A positive count triggers the update; a count of zero skips it.
                if (Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(command.ExecuteScalar()) > 0)
                {
                    value1 = g.kk.acjs();
                    value2 = g.kk.acjt();
                    value3 = g.kk.acju();
                    value4 = g.kk.acjv();
                    command.CommandText = g.kk.yyj() + w.ac.wd + g.kk.acjw() + value1 + g.kk.acjx() + value2 + g.kk.acjy() + value3 + g.kk.acjz() + value4 + g.kk.acka();
                    command.ExecuteNonQuery();
                }

                command.CommandText = g.kk.yxz() + w.ac.wd + g.kk.ackb();
                if (Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(command.ExecuteScalar()) > 0)
                {
                    value1 = g.kk.ackc();
                    value2 = g.kk.acjt();
                    value3 = g.kk.ackd();
                    value4 = g.kk.acjv();
                    // The second and third blocks share the acke/acjn layout and differ only in
                    // the count filter and in value1 (ackc versus abds). In this layout value1
                    // comes after value2 to value4, unlike the first block, where it comes first.
                    command.CommandText = g.kk.yyj() + w.ac.wd + g.kk.acke() + value2 + g.kk.acjy() + value3 + g.kk.acjz() + value4 + g.kk.acjn() + value1 + g.kk.aapp();
                    command.ExecuteNonQuery();
                }

                command.CommandText = g.kk.yxz() + w.ac.wd + g.kk.ackf();
                if (Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(command.ExecuteScalar()) > 0)
                {
                    value1 = g.kk.abds();
                    value2 = g.kk.acjt();
                    value3 = g.kk.ackd();
                    value4 = g.kk.acjv();
                    command.CommandText = g.kk.yyj() + w.ac.wd + g.kk.acke() + value2 + g.kk.acjy() + value3 + g.kk.acjz() + value4 + g.kk.acjn() + value1 + g.kk.aapp();
                    command.ExecuteNonQuery();
                }

                // From here on, a row is added only if no row with the same value1 and value3
                // exists, so repeating these calls adds nothing new.
                value1 = g.kk.ackg();
                value2 = g.kk.acjt();
                value3 = g.kk.ackh();
                value4 = g.kk.acjv();
                this.InsertRowIfMissing(command, value1, value2, value3, value4);
                value1 = g.kk.acki();
                value2 = g.kk.acjt();
                value3 = g.kk.ackj();
                value4 = g.kk.ackk();
                this.InsertRowIfMissing(command, value1, value2, value3, value4);
                value1 = g.kk.ackl();
                value2 = g.kk.acjt();
                value3 = g.kk.ackm();
                value4 = g.kk.acjv();
                this.InsertRowIfMissing(command, value1, value2, value3, value4);
                value1 = g.kk.ackn();
                value2 = g.kk.acjt();
                value3 = g.kk.acko();
                value4 = g.kk.yzd();
                this.InsertRowIfMissing(command, value1, value2, value3, value4);
                value1 = g.kk.ackp();
                value2 = g.kk.acjt();
                value3 = g.kk.ackq();
                value4 = g.kk.acjv();
                this.InsertRowIfMissing(command, value1, value2, value3, value4);
                value1 = g.kk.ackr();
                value2 = g.kk.acjt();
                value3 = g.kk.acks();
                value4 = g.kk.yzd();
                this.InsertRowIfMissing(command, value1, value2, value3, value4);
                value1 = g.kk.ackt();
                value2 = g.kk.acjt();
                value3 = g.kk.acku();
                value4 = g.kk.yzd();
                this.InsertRowIfMissing(command, value1, value2, value3, value4);
                value1 = g.kk.ackv();
                value2 = g.kk.acjt();
                value3 = g.kk.ackw();
                value4 = g.kk.acjv();
                this.InsertRowIfMissing(command, value1, value2, value3, value4);
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Handles the value1 = acji entry on its own. If a row for it exists, a second count with
        /// the acjl suffix decides whether value3 is written into that row. If no row exists, one
        /// is inserted with the next order number. Afterwards one more row goes through
        /// InsertRowIfMissing.
        /// </summary>
        private void wW(System.Data.SqlClient.SqlCommand command)
        {
            try
            {
                string value1 = "";
                string value2 = "";
                string value3 = "";
                string value4 = "";
                value1 = g.kk.acji();
                value2 = g.kk.aciy();
                value3 = g.kk.acjj();
                value4 = g.kk.acjk();
                command.CommandText = g.kk.yxz() + w.ac.wd + g.kk.acir() + value1 + g.kk.aapp();
                // This count matches value1 alone, while InsertRowIfMissing also matches value3.
                // Any existing row for value1 therefore leads to the update branch instead of an
                // insert.
                if (Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(command.ExecuteScalar()) > 0)
                {
                    command.CommandText = g.kk.yxz() + w.ac.wd + g.kk.acir() + value1 + g.kk.acjl();
                    if (Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(command.ExecuteScalar()) > 0)
                    {
                        command.CommandText = g.kk.yyj() + w.ac.wd + g.kk.acjm() + value3 + g.kk.acjn() + value1 + g.kk.aapp();
                        command.ExecuteNonQuery();
                    }
                }
                else
                {
                    command.CommandText = g.kk.acit() + w.ac.wd + g.kk.aciu();
                    // nextOrder is one more than the scalar returned by the acit/aciu query; for
                    // example, 12 gives 13. Because of checked, an int.MaxValue result throws
                    // OverflowException, which the catch rethrows as a plain Exception.
                    int nextOrder = checked(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(command.ExecuteScalar()) + 1);
                    command.CommandText = g.kk.zej() + w.ac.wd + g.kk.aciv() + value1 + g.kk.abre() + value2 + g.kk.abre() + value3 + g.kk.abre() + value4 + g.kk.aciw() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(nextOrder) + g.kk.ytg();
                    command.ExecuteNonQuery();
                }

                value1 = g.kk.acjo();
                value2 = g.kk.acjf();
                value3 = g.kk.acjp();
                value4 = g.kk.acjq();
                this.InsertRowIfMissing(command, value1, value2, value3, value4);
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Adds three rows through InsertRowIfMissing. The third row uses value2 = acjf instead of
        /// aciy.
        /// </summary>
        private void wh(System.Data.SqlClient.SqlCommand command)
        {
            try
            {
                string value1 = "";
                string value2 = "";
                string value3 = "";
                string value4 = "";
                value1 = g.kk.acix();
                value2 = g.kk.aciy();
                value3 = g.kk.aciz();
                value4 = g.kk.acja();
                this.InsertRowIfMissing(command, value1, value2, value3, value4);
                value1 = g.kk.acjb();
                value2 = g.kk.aciy();
                value3 = g.kk.acjc();
                value4 = g.kk.acjd();
                this.InsertRowIfMissing(command, value1, value2, value3, value4);
                value1 = g.kk.acje();
                value2 = g.kk.acjf();
                value3 = g.kk.acjg();
                value4 = g.kk.acjh();
                this.InsertRowIfMissing(command, value1, value2, value3, value4);
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Returns true only when it inserts a row. The existence check compares value1 and value3
        /// only; value2 and value4 are written but never compared, so a row that differs only in
        /// them already counts as present.
        /// </summary>
        private bool InsertRowIfMissing(System.Data.SqlClient.SqlCommand command, string value1, string value2, string value3, string value4)
        {
            bool inserted = false;
            try
            {
                command.CommandText = g.kk.yxz() + w.ac.wd + g.kk.acir() + value1 + g.kk.acis() + value3 + g.kk.aapp();
                if (Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(command.ExecuteScalar()) == 0)
                {
                    command.CommandText = g.kk.acit() + w.ac.wd + g.kk.aciu();
                    // The order value comes from a separate query run just before the insert, so
                    // it takes into account rows inserted by earlier calls on this command.
                    int nextOrder = checked(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(command.ExecuteScalar()) + 1);
                    command.CommandText = g.kk.zej() + w.ac.wd + g.kk.aciv() + value1 + g.kk.abre() + value2 + g.kk.abre() + value3 + g.kk.abre() + value4 + g.kk.aciw() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(nextOrder) + g.kk.ytg();
                    command.ExecuteNonQuery();
                    inserted = true;
                }
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }

            return inserted;
        }

        private void we(System.Data.SqlClient.SqlCommand command)
        {
        }

        private void ReadUpdaterNewsOnIdle(object sender, EventArgs e)
        {
            // The handler detaches itself first, so it runs on the first idle after being attached
            // rather than on every idle.
            System.Windows.Forms.Application.Idle -= new EventHandler(ReadUpdaterNewsOnIdle);
            if (_externalProcess != null)
            {
                string originalName = "";
                // originalName is captured before any rename because FileInfo.MoveTo repoints the
                // object at the new path. After the first move, firstFile.Name would return the
                // suffixed name.
                var firstFile = new System.IO.FileInfo(w.ac.nj);
                originalName = firstFile.Name;
                int attempt = 0;
                // The loop makes up to 31 tries (attempt 0 through 30) with a 100 ms pause each,
                // roughly three seconds in total. A try succeeds when the file can be renamed to
                // its name plus g.kk.acim() and back again. The rename throws while the file is
                // held in a way that blocks a move; that exception is swallowed and the loop
                // retries.
                do
                {
                    firstFile.Refresh();
                    if (firstFile.Exists)
                    {
                        try
                        {
                            firstFile.MoveTo(System.IO.Path.Combine(firstFile.DirectoryName, firstFile.Name + g.kk.acim()));
                            firstFile.MoveTo(System.IO.Path.Combine(firstFile.DirectoryName, originalName));
                            break;
                        }
                        catch (Exception)
                        {
                        }
                    }

                    w.EtcFunction.Sleep(100L);
                    attempt += 1;
                }
                while (attempt <= 30);
                // If the first file never appeared, the process is released and nothing is read.
                if (!firstFile.Exists)
                {
                    _externalProcess.Close();
                    _externalProcess.Dispose();
                    _externalProcess = null;
                }
                else
                {
                    // The second file gets the same rename probe. Its outcome is not checked, so
                    // the process is closed and the file is read even if all 31 tries failed.
                    var resultFile = new System.IO.FileInfo(w.ac.nk);
                    originalName = resultFile.Name;
                    int resultAttempt = 0;
                    do
                    {
                        resultFile.Refresh();
                        if (resultFile.Exists)
                        {
                            try
                            {
                                resultFile.MoveTo(System.IO.Path.Combine(resultFile.DirectoryName, resultFile.Name + g.kk.acim()));
                                resultFile.MoveTo(System.IO.Path.Combine(resultFile.DirectoryName, originalName));
                                break;
                            }
                            catch (Exception)
                            {
                            }
                        }

                        w.EtcFunction.Sleep(100L);
                        resultAttempt += 1;
                    }
                    while (resultAttempt <= 30);

                    _externalProcess.Close();
                    _externalProcess.Dispose();
                    _externalProcess = null;
                    // Only the existence of w.ac.nk decides whether its text is used. The update
                    // check runs before the news is shown.
                    if (System.IO.File.Exists(w.ac.nk))
                    {
                        var builder = new System.Text.StringBuilder();
                        string text = "";
                        var reader = new System.IO.StreamReader(w.ac.nk);
                        try
                        {
                            // ReadToEnd consumes the whole stream, so this loop appends once. An
                            // empty file skips the loop, and an empty string is passed on.
                            while (reader.Peek() >= 0)
                                builder.Append(reader.ReadToEnd());
                        }
                        finally
                        {
                            if (reader != null)
                                reader.Dispose();
                        }

                        text = builder.ToString();
                        StartUpdateIfNewer(text);
                        this.ShowNews(text);
                    }
                }
            }
        }

        /// <summary>
        /// Returns the trimmed text between the end of g.kk.acik()+key and the next g.kk.acil(), or
        /// "" when either one is missing. Example: a marker at index 10 with length 6 and a
        /// delimiter at 30 give the characters from 16 up to 30, trimmed.
        /// </summary>
        private string GetNewsItem(string text, string key)
        {
            int start = text.IndexOf(g.kk.acik() + key);
            string result;
            if (start < 0)
            {
                result = "";
            }
            else
            {
                // The delimiter search starts at the marker's own position, not after the marker.
                int end = text.IndexOf(g.kk.acil(), start);
                if (end < 0)
                {
                    result = "";
                }
                else
                {
                    start += (g.kk.acik() + key).Length;
                    result = text.Substring(start, end - start).Trim();
                }
            }

            return result;
        }

        /// <summary>
        /// Decides from the item under g.kk.acij() whether the news counts as current. Newer dates
        /// are recorded in the registry value w.ac.w5 under g.kk.zac().
        /// </summary>
        private bool IsNewsDateCurrent(string text)
        {
            bool result = false;
            string dateText = this.GetNewsItem(text, g.kk.acij());
            string storedDate = w.EtcFunction.GetRegValue(g.kk.zac(), w.ac.w5, "");
            // A missing or unparseable date counts as current. A stored value is left as it is,
            // and an empty one is written back as "".
            if (string.IsNullOrEmpty(dateText) || !Microsoft.VisualBasic.Information.IsDate(dateText))
            {
                if (string.IsNullOrEmpty(storedDate))
                {
                    w.EtcFunction.SetRegValue(g.kk.zac(), w.ac.w5, "");
                }

                result = true;
            }
            else if (Microsoft.VisualBasic.DateAndTime.DateDiff(Microsoft.VisualBasic.DateInterval.Day, System.DateTime.Today, Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(dateText), Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1) > 0L)
            {
                // DateDiff(today, newsDate) > 0 means the news is dated after today; for example,
                // one day ahead gives 1. Such news is rejected without touching the registry.
                return false;
            }
            else if (Microsoft.VisualBasic.Information.IsDate(storedDate))
            {
                // days is the news date minus the stored date. A positive value means newer news,
                // so StoreNewsTerm runs and the date is saved. Zero means the same news, which
                // stays current. A negative value means older news, which is rejected.
                long days = Microsoft.VisualBasic.DateAndTime.DateDiff(Microsoft.VisualBasic.DateInterval.Day, Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(storedDate), Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(dateText), Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1);
                if (days > 0L)
                {
                    this.StoreNewsTerm(text);
                    w.EtcFunction.SetRegValue(g.kk.zac(), w.ac.w5, dateText);
                    result = true;
                }
                else if (days == 0L)
                {
                    result = true;
                }
                else
                {
                    result = false;
                }
            }
            else
            {
                // When no valid date is stored, any valid news date that is not after today is
                // taken as new, and its term and date are recorded.
                this.StoreNewsTerm(text);
                w.EtcFunction.SetRegValue(g.kk.zac(), w.ac.w5, dateText);
                result = true;
            }

            return result;
        }
    }
}
