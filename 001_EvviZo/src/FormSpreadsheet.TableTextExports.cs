/*
 * Five private exports each write one of the form's DataTable fields (rca, rch with rci, rcs, rcu,
 * rcw) to the file at path f as delimited text, using strings and formats read from g.kk. Every
 * export follows the same steps: open a writer that overwrites f, write header strings, then write
 * one line per row, then close the writer and show a notice. A failure inside a row is passed to
 * AppendErrorLog and the loop goes on to the next row. A failure outside the row loop skips the
 * notice, is passed to AppendErrorLog and is shown in a message box. FlushErrorLog is called once
 * after each export.
 */
using System;
using System.Data;
using System.Text;
using System.IO;

namespace EvviZo
{
    public partial class FormSpreadsheet : System.Windows.Forms.Form
    {
        /// <summary>
        /// Writes rca with a header built from its column captions, then one line per row: a
        /// leading field taken from the aedq column, an amount and count for each column pair, and
        /// the aeci and aecj values. This is the only export that checks for an empty table before
        /// opening the file.
        /// </summary>
        private void wV(string f)
        {
            // An empty table shows a message and returns without creating or truncating the file.
            // FlushErrorLog is not called on this path, unlike the other exports, which always reach their
            // final call.
            if (rca.Rows.Count == 0)
            {
                System.Windows.Forms.MessageBox.Show((string)global::g.kk.aedo(), (string)global::g.kk.aeht(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
            }
            else
            {
                // The writer stays in scope after the inner try so that the finally block can
                // dispose it even when the header or row loop throws.
                System.IO.StreamWriter writer;
                try
                {
                    // The second argument, false, truncates an existing file rather than appending
                    // to it. GetEncoding runs before the constructor, so an unknown encoding name
                    // from zcx() throws before any file is opened, and the outer catch reports it.
                    writer = new System.IO.StreamWriter(f, false, System.Text.Encoding.GetEncoding((string)global::g.kk.zcx()));
                    try
                    {
                        // The header starts with the form's outputTitle field, then fixed strings,
                        // and only then the per-pair captions from the loop below.
                        writer.Write(outputTitle);
                        writer.Write((string)global::g.kk.ypq());
                        writer.Write((string)global::g.kk.aehu());
                        writer.Write((string)global::g.kk.aehv());
                        // Columns are read as pairs starting at index 2, and the last two columns
                        // are left out. For example, with 24 columns lastColumn is 21, so the loop
                        // visits 2, 4, ..., 20 and produces 10 pairs, the last being (20, 21).
                        // Columns 0, 1, 22 and 23 do not enter the loop.
                        int lastColumn = checked(rca.Columns.Count - 3);
                        for (int column = 2; column <= lastColumn; column = checked(column + 2))
                        {
                            string caption = rca.Columns[column].Caption;
                            // Column 20 loses its last two characters and every other paired
                            // column loses one. The index is fixed, so it only matches a
                            // particular pair when the table has enough columns to reach index 20.
                            if (column == 20)
                            {
                                caption = caption.Substring(0, checked(caption.Length - 2));
                            }
                            else
                            {
                                caption = caption.Substring(0, checked(caption.Length - 1));
                            }
                            // A caption shorter than the characters being cut makes Substring
                            // throw. That exception is outside the per-row try, so the outer catch
                            // reports it, no notice is shown, and the file keeps the part of the
                            // header already written.
                            writer.Write(caption + (string)global::g.kk.zae());
                            writer.Write((string)global::g.kk.aehw());
                        }
                        writer.Write((string)global::g.kk.aehx());
                        writer.Write((string)global::g.kk.aeds());
                        writer.Write((string)global::g.kk.ypq());
                        // Each row is handled in its own try, so one bad row is logged and skipped
                        // while the rest are still written.
                        int lastRow = checked(rca.Rows.Count - 1);
                        for (int rowIndex = 0; rowIndex <= lastRow; rowIndex = checked(rowIndex + 1))
                        {
                            try
                            {
                                System.Data.DataRow row = rca.Rows[rowIndex];
                                // Only the final row skips date conversion. Its aedq value is
                                // written as plain text and followed by a lone separator, so it
                                // has the same number of leading fields as the dated rows, which
                                // write two.
                                if (rowIndex != checked(rca.Rows.Count - 1))
                                {
                                    // The same date is written twice, once in the ydn format and
                                    // once in the aedt format. If ToDate cannot convert the value,
                                    // the row goes to the catch after nothing has been written for
                                    // it.
                                    System.DateTime date = Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(row[(string)global::g.kk.aedq()]);
                                    writer.Write(date.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.zae());
                                    writer.Write(date.ToString((string)global::g.kk.aedt()) + (string)global::g.kk.zae());
                                }
                                else
                                {
                                    writer.Write(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.aedq()]) + (string)global::g.kk.zae());
                                    writer.Write((string)global::g.kk.zae());
                                }
                                // This walks the same pairs as the header loop: column dataColumn
                                // holds the amount and dataColumn + 1 holds the count. The values
                                // are looked up by caption, so they depend on captions being
                                // unique among the columns.
                                int lastDataColumn = checked(rca.Columns.Count - 3);
                                for (int dataColumn = 2; dataColumn <= lastDataColumn; dataColumn = checked(dataColumn + 2))
                                {
                                    string amountCaption = rca.Columns[dataColumn].Caption;
                                    string countCaption = rca.Columns[checked(dataColumn + 1)].Caption;
                                    decimal amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(row[amountCaption]);
                                    // An amount is wrapped between the xua() and aehy() strings
                                    // and formatted with yie(). The count that follows is first
                                    // converted to an integer and then back to text.
                                    writer.Write((string)global::g.kk.xua() + amount.ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
                                    writer.Write(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(row[countCaption])) + (string)global::g.kk.zae());
                                }
                                // The aeci and aecj values close the line. The integer is passed
                                // to Write(int) with no separator after it, so the row terminator
                                // written after the try comes straight after it.
                                decimal total = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(row[(string)global::g.kk.aeci()]);
                                writer.Write((string)global::g.kk.xua() + total.ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
                                writer.Write(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(row[(string)global::g.kk.aecj()]));
                            }
                            catch (System.Exception rowError)
                            {
                                // The row label counts from 1, so rowIndex 0 is logged as row 1.
                                // Fields written before the failure stay in the file, which leaves
                                // a partial line.
                                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(rowError);
                                string rowLabel = (string)global::g.kk.zcy() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(checked(rowIndex + 1));
                                // The log entry starts with the name of the running method, found
                                // through reflection. The other exports use a fixed string from
                                // g.kk here instead.
                                string[] parts = new string[] { System.Reflection.MethodBase.GetCurrentMethod().Name, (string)global::g.kk.yly(), rowLabel, (string)global::g.kk.ypq(), rowError.Message, (string)global::g.kk.ypq(), rowError.StackTrace, (string)global::g.kk.ypq() };
                                string message = string.Concat(parts);
                                AppendErrorLog(message);
                                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                            }

                            // The terminator is written whether or not the row succeeded, so a
                            // failed row still ends its line and the next row starts on its own
                            // line.
                            writer.Write((string)global::g.kk.ypq());
                        }

                        // Close flushes and releases the file. The Dispose in finally then only
                        // has work to do when an exception stops execution before this line.
                        writer.Close();
                    }
                    finally
                    {
                        if (writer != null)
                        {
                            ((System.IDisposable)(writer)).Dispose();
                        }
                    }

                    // The notice is reached only when nothing has escaped to the outer catch.
                    global::w.EtcFunction.ShowNotice((string)global::g.kk.aeid());
                }
                catch (System.Exception fileError)
                {
                    // This catches failures opening the file, writing the header, captions and
                    // encoding lookup, and a write failing partway through the file. The same
                    // exception is logged with its stack trace and shown to the user.
                    Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(fileError);
                    System.Exception error = fileError;
                    string[] parts = new string[] { (string)global::g.kk.aesu(), error.Message, (string)global::g.kk.ypq(), error.StackTrace, (string)global::g.kk.ypq() };
                    string message = string.Concat(parts);
                    AppendErrorLog(message);
                    System.Windows.Forms.MessageBox.Show(error.Message, (string)global::g.kk.aeic(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                    Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                }
                
                // It runs after both success and failure, following any AppendErrorLog calls made
                // during this export.
                FlushErrorLog();
            }
        }



        /// <summary>
        /// Writes rch alongside rci, matching rows by index. After each rch value it writes the rci
        /// value from the same column and row, or the ylh() placeholder when that value is zero.
        /// There is no empty-table check, so an empty rch produces a file with the header only.
        /// </summary>
        private void wD(string f)
        {
            System.IO.StreamWriter writer;
			try
			{
                writer = new System.IO.StreamWriter(f, false, System.Text.Encoding.GetEncoding((string)global::g.kk.zcx()));
                try
                {
                    // The header is built entirely from fixed g.kk strings and does not depend on
                    // rch's columns.
                    writer.Write((string)global::g.kk.aesb());
                    writer.Write((string)global::g.kk.aesc());
                    writer.Write((string)global::g.kk.aesd());
                    writer.Write((string)global::g.kk.aese());
                    writer.Write((string)global::g.kk.aesf());
                    writer.Write((string)global::g.kk.aesg());
                    writer.Write((string)global::g.kk.aesh());
                    writer.Write((string)global::g.kk.aesi());
                    writer.Write((string)global::g.kk.aesj());
                    writer.Write((string)global::g.kk.aesk());
                    writer.Write((string)global::g.kk.aesl());
                    writer.Write((string)global::g.kk.aesm());
                    writer.Write((string)global::g.kk.aesn());
                    writer.Write((string)global::g.kk.aeso());
                    writer.Write((string)global::g.kk.aesp());
                    writer.Write((string)global::g.kk.aehw());
                    writer.Write((string)global::g.kk.aede());
                    writer.Write((string)global::g.kk.ypq());
					// When rch has no rows, lastRow is -1 and the loop body never runs, but the
					// file is still created with its header.
					int lastRow = checked(rch.Rows.Count - 1);
					for (int rowIndex = 0; rowIndex <= lastRow; rowIndex = checked(rowIndex + 1))
					{
						try
						{
							System.Data.DataRow row = rch.Rows[rowIndex];
							// rci must have at least as many rows as rch. If it is shorter, this
							// line throws before anything is written for the row, so that row's
							// line is left empty and the error is logged.
							System.Data.DataRow compareRow = rci.Rows[rowIndex];
							decimal amount;
							// The last rch row writes the fixed aesq() string instead of a date.
							// Every other row converts aecp and formats it with zqd().
							if (rowIndex != checked(rch.Rows.Count - 1))
							{
								System.DateTime date = Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(row[(string)global::g.kk.aecp()]);
								writer.Write(date.ToString((string)global::g.kk.zqd()) + (string)global::g.kk.zae());
							}
							else
							{
								writer.Write((string)global::g.kk.aesq());
							}

							// Each of the seven decimal columns, from aeci to aedh, follows the
							// same pattern: the rch value is always written, wrapped and formatted
							// with yie(), even when it is zero. The rci value after it is
							// formatted differently, with aedg().
							amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(row[(string)global::g.kk.aeci()]);
							writer.Write((string)global::g.kk.xua() + amount.ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
							// The rci value is compared to zero and then converted again to write
							// it. For example, a value of 0 writes ylh() followed by aesr(), while
							// any other value writes that value in the aedg format followed by
							// aesr().
							if (decimal.Compare(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aeci()]), decimal.Zero) != 0)
							{
								amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aeci()]);
								writer.Write(amount.ToString((string)global::g.kk.aedg()) + (string)global::g.kk.aesr());
							}
							else
							{
								writer.Write((string)global::g.kk.ylh() + (string)global::g.kk.aesr());
							}

							amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(row[(string)global::g.kk.aecs()]);
							writer.Write((string)global::g.kk.xua() + amount.ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
							if (decimal.Compare(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aecs()]), decimal.Zero) != 0)
							{
								amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aecs()]);
								writer.Write(amount.ToString((string)global::g.kk.aedg()) + (string)global::g.kk.aesr());
							}
							else
							{
								writer.Write((string)global::g.kk.ylh() + (string)global::g.kk.aesr());
							}

							amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(row[(string)global::g.kk.aecu()]);
							writer.Write((string)global::g.kk.xua() + amount.ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
							if (decimal.Compare(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aecu()]), decimal.Zero) != 0)
							{
								amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aecu()]);
								writer.Write(amount.ToString((string)global::g.kk.aedg()) + (string)global::g.kk.aesr());
							}
							else
							{
								writer.Write((string)global::g.kk.ylh() + (string)global::g.kk.aesr());
							}

							amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(row[(string)global::g.kk.aecw()]);
							writer.Write((string)global::g.kk.xua() + amount.ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
							if (decimal.Compare(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aecw()]), decimal.Zero) != 0)
							{
								amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aecw()]);
								writer.Write(amount.ToString((string)global::g.kk.aedg()) + (string)global::g.kk.aesr());
							}
							else
							{
								writer.Write((string)global::g.kk.ylh() + (string)global::g.kk.aesr());
							}

							amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(row[(string)global::g.kk.aecy()]);
							writer.Write((string)global::g.kk.xua() + amount.ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
							if (decimal.Compare(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aecy()]), decimal.Zero) != 0)
							{
								amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aecy()]);
								writer.Write(amount.ToString((string)global::g.kk.aedg()) + (string)global::g.kk.aesr());
							}
							else
							{
								writer.Write((string)global::g.kk.ylh() + (string)global::g.kk.aesr());
							}

							amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(row[(string)global::g.kk.aeda()]);
							writer.Write((string)global::g.kk.xua() + amount.ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
							if (decimal.Compare(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aeda()]), decimal.Zero) != 0)
							{
								amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aeda()]);
								writer.Write(amount.ToString((string)global::g.kk.aedg()) + (string)global::g.kk.aesr());
							}
							else
							{
								writer.Write((string)global::g.kk.ylh() + (string)global::g.kk.aesr());
							}

							amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(row[(string)global::g.kk.aedh()]);
							writer.Write((string)global::g.kk.xua() + amount.ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
							if (decimal.Compare(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aedh()]), decimal.Zero) != 0)
							{
								amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aedh()]);
								writer.Write(amount.ToString((string)global::g.kk.aedg()) + (string)global::g.kk.aesr());
							}
							else
							{
								writer.Write((string)global::g.kk.ylh() + (string)global::g.kk.aesr());
							}

							// The aecj pair differs from the decimal pairs. The rch value is
							// converted to an integer and written unwrapped with a plain
							// separator, while the rci aecj value is still handled as a decimal
							// with the aedg format and the zero placeholder.
							writer.Write(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(row[(string)global::g.kk.aecj()])) + (string)global::g.kk.zae());
							if (decimal.Compare(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aecj()]), decimal.Zero) != 0)
							{
								amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(compareRow[(string)global::g.kk.aecj()]);
								writer.Write(amount.ToString((string)global::g.kk.aedg()) + (string)global::g.kk.aesr());
							}
							else
							{
								writer.Write((string)global::g.kk.ylh() + (string)global::g.kk.aesr());
							}
						}
						catch (System.Exception rowError)
						{
							// The log entry starts with the fixed aedi() string and the row number
							// counted from 1. This is the only row-level failure this method
							// reports; nothing is shown to the user.
							Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(rowError);
							string rowLabel = (string)global::g.kk.zcy() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(checked(rowIndex + 1));
							string[] parts = new string[] { (string)global::g.kk.aedi(), rowLabel, (string)global::g.kk.ypq(), rowError.Message, (string)global::g.kk.ypq(), rowError.StackTrace, (string)global::g.kk.ypq() };
							string message = string.Concat(parts);
							AppendErrorLog(message);
							Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
						}

						// The terminator is written even after a row failure, so the line count in
						// the file matches rch's row count.
						writer.Write((string)global::g.kk.ypq());
					}

					writer.Close();
                }
                finally
                {
                    if (writer != null)
                    {
                        ((IDisposable)writer).Dispose();
                    }
                }

                // The success notice uses aess(). This is reached only if the file and all rows
                // were processed without an exception escaping the row catches.
                global::w.EtcFunction.ShowNotice((string)global::g.kk.aess());
            }
            catch (System.Exception fileError)
            {
                // The message box shows only the exception text. The full detail, including the
                // stack trace, goes to AppendErrorLog.
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(fileError);
                System.Exception error = fileError;
                string[] parts = new string[] { (string)global::g.kk.aest(), error.Message, (string)global::g.kk.ypq(), error.StackTrace, (string)global::g.kk.ypq() };
                string message = string.Concat(parts);
                AppendErrorLog(message);
                System.Windows.Forms.MessageBox.Show(error.Message, (string)global::g.kk.aeic(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
            
            // It is called after both outcomes, so row errors logged above are included even when
            // the export as a whole succeeded.
            FlushErrorLog();
        }



        /// <summary>
        /// Writes rcs as four fields per row: two text columns, one amount and one count. All rows,
        /// including the last, are treated the same way, and an empty table produces a file with
        /// the header only.
        /// </summary>
        private void wR(string f)
        {
            System.IO.StreamWriter writer;
			try
			{
                writer = new System.IO.StreamWriter(f, false, System.Text.Encoding.GetEncoding((string)global::g.kk.zcx()));
                try
                {
                    // The header is four fixed strings followed by the row terminator. aert() and
                    // aecc() are also used in the w6 and wT headers.
                    writer.Write((string)global::g.kk.aerd());
                    writer.Write((string)global::g.kk.aere());
                    writer.Write((string)global::g.kk.aert());
                    writer.Write((string)global::g.kk.aecc());
                    writer.Write((string)global::g.kk.ypq());
					int lastRow = checked(rcs.Rows.Count - 1);
					for (int rowIndex = 0; rowIndex <= lastRow; rowIndex = checked(rowIndex + 1))
					{
						try
						{
							System.Data.DataRow row = rcs.Rows[rowIndex];
							// The first field starts with the aerj() string rather than the xua()
							// string that begins the other wrapped fields. Its value is written as
							// text with no formatting.
							writer.Write((string)global::g.kk.aerj() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.aauo()]) + (string)global::g.kk.aehy());
							writer.Write((string)global::g.kk.xua() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.aaut()]) + (string)global::g.kk.aehy());
							// The amount is written with the yie() format, the same as the amount
							// columns in the other exports.
							decimal amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(row[(string)global::g.kk.aeci()]);
							writer.Write((string)global::g.kk.xua() + amount.ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
							// The count is passed to Write(int) with no separator after it. If the
							// value cannot be converted, the fields already written for the row
							// remain and the catch logs the row.
							writer.Write(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(row[(string)global::g.kk.aecj()]));
						}
						catch (System.Exception rowError)
						{
							// The log entry starts with aerz() and the row number counted from 1,
							// and the loop goes on to the next row.
							Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(rowError);
							string rowLabel = (string)global::g.kk.zcy() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(checked(rowIndex + 1));
							string[] parts = new string[] { (string)global::g.kk.aerz(), rowLabel, (string)global::g.kk.ypq(), rowError.Message, (string)global::g.kk.ypq(), rowError.StackTrace, (string)global::g.kk.ypq() };
							string message = string.Concat(parts);
							AppendErrorLog(message);
							Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
						}

                        // The terminator comes after the row's try block, so it is written even
                        // when the row failed partway through.
                        writer.Write((string)global::g.kk.ypq());
                    }

                    writer.Close();
                }
                finally
                {
                    if (writer != null)
                    {
                        ((IDisposable)writer).Dispose();
                    }
                }

                // The notice string aecg() is the same one wT uses.
                global::w.EtcFunction.ShowNotice((string)global::g.kk.aecg());
            }
            catch (System.Exception fileError)
            {
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(fileError);
                System.Exception error = fileError;
                // File-level failures are logged under aesa(), which keeps them apart from the
                // row-level entries logged under aerz().
                string[] parts = new string[] { (string)global::g.kk.aesa(), error.Message, (string)global::g.kk.ypq(), error.StackTrace, (string)global::g.kk.ypq() };
                string message = string.Concat(parts);
                AppendErrorLog(message);
                System.Windows.Forms.MessageBox.Show(error.Message, (string)global::g.kk.aeic(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
            
            // It is called once after the export, whether it succeeded or failed.
            FlushErrorLog();
        }



        /// <summary>
        /// Writes rcu as three fields per row: a kind value, an amount and a count. An empty kind
        /// is replaced by a constant from w.ac.
        /// </summary>
        private void w6(string f)
        {
            System.IO.StreamWriter writer;
			try
			{
                writer = new System.IO.StreamWriter(f, false, System.Text.Encoding.GetEncoding((string)global::g.kk.zcx()));
                try
                {
                    // The header begins with aerw() and then reuses aert() and aecc(), which also
                    // appear in the wR and wT headers.
                    writer.Write((string)global::g.kk.aerw());
                    writer.Write((string)global::g.kk.aert());
                    writer.Write((string)global::g.kk.aecc());
                    writer.Write((string)global::g.kk.ypq());
					int lastRow = checked(rcu.Rows.Count - 1);
					for (int rowIndex = 0; rowIndex <= lastRow; rowIndex = checked(rowIndex + 1))
					{
						try
						{
							System.Data.DataRow row = rcu.Rows[rowIndex];
							// The aazc value is converted to text twice, once for the test and
							// once for the result. Only an exact empty string is replaced with
							// KIND_EMPTY, so a value made only of spaces is written as it is.
							string kind = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.aazc()]).Equals("") ? global::w.ac.KIND_EMPTY : Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.aazc()]);
							writer.Write((string)global::g.kk.xua() + kind + (string)global::g.kk.aehy());
							// The amount is written with yie() between xua() and aehy(). The count
							// after it is written through Write(int) with no trailing separator.
							decimal amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(row[(string)global::g.kk.aeci()]);
							writer.Write((string)global::g.kk.xua() + amount.ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
							writer.Write(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(row[(string)global::g.kk.aecj()]));
						}
						catch (System.Exception rowError)
						{
							// A failing row is logged under aeck() with its number counted from 1,
							// and the loop continues.
							Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(rowError);
							string rowLabel = (string)global::g.kk.zcy() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(checked(rowIndex + 1));
							string[] parts = new string[] { (string)global::g.kk.aeck(), rowLabel, (string)global::g.kk.ypq(), rowError.Message, (string)global::g.kk.ypq(), rowError.StackTrace, (string)global::g.kk.ypq() };
							string message = string.Concat(parts);
							AppendErrorLog(message);
							Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
						}

                        // As in the other exports, the terminator is written whether the row
                        // succeeded or failed.
                        writer.Write((string)global::g.kk.ypq());
                    }

                    writer.Close();
                }
                finally
                {
                    if (writer != null)
                    {
                        ((IDisposable)writer).Dispose();
                    }
                }

                // aerx() is the success notice for this export and is shown only when no exception
                // reached the outer catch.
                global::w.EtcFunction.ShowNotice((string)global::g.kk.aerx());
            }
            catch (System.Exception fileError)
            {
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(fileError);
                System.Exception error = fileError;
                // aery() labels file-level failures in the log, and the message box shows only the
                // exception's Message.
                string[] parts = new string[] { (string)global::g.kk.aery(), error.Message, (string)global::g.kk.ypq(), error.StackTrace, (string)global::g.kk.ypq() };
                string message = string.Concat(parts);
                AppendErrorLog(message);
                System.Windows.Forms.MessageBox.Show(error.Message, (string)global::g.kk.aeic(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
            
            // It is called once after the export, whether it succeeded or failed.
            FlushErrorLog();
        }



        /// <summary>
        /// Writes rcw as four fields per row: two text columns, an amount from aece and a count
        /// from zbj. This table uses different column names from the other exports but the same
        /// file handling and error logging.
        /// </summary>
        private void wT(string f)
        {
            System.IO.StreamWriter writer;
			try
			{
                writer = new System.IO.StreamWriter(f, false, System.Text.Encoding.GetEncoding((string)global::g.kk.zcx()));
                try
                {
                    // The header is aerr() and aers() followed by the shared aert() and aecc()
                    // strings and the row terminator.
                    writer.Write((string)global::g.kk.aerr());
                    writer.Write((string)global::g.kk.aers());
                    writer.Write((string)global::g.kk.aert());
                    writer.Write((string)global::g.kk.aecc());
                    writer.Write((string)global::g.kk.ypq());
					int lastRow = checked(rcw.Rows.Count - 1);
					for (int rowIndex = 0; rowIndex <= lastRow; rowIndex = checked(rowIndex + 1))
					{
						try
						{
							System.Data.DataRow row = rcw.Rows[rowIndex];
							// Both text fields are written between xua() and aehy() with no
							// formatting or check for empty values.
							writer.Write((string)global::g.kk.xua() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.ypt()]) + (string)global::g.kk.aehy());
							writer.Write((string)global::g.kk.xua() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.aecd()]) + (string)global::g.kk.aehy());
							// The amount comes from aece rather than the aeci column the other
							// exports use, and it is formatted with yie().
							decimal amount = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(row[(string)global::g.kk.aece()]);
							writer.Write((string)global::g.kk.xua() + amount.ToString((string)global::g.kk.yie()) + (string)global::g.kk.aehy());
							// The count comes from zbj and is written through Write(int) with no
							// separator after it.
							writer.Write(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(row[(string)global::g.kk.zbj()]));
						}
						catch (System.Exception rowError)
						{
							// A failing row is logged under aeru() with its number counted from 1,
							// and the loop goes on to the next row.
							Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(rowError);
							string rowLabel = (string)global::g.kk.zcy() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(checked(rowIndex + 1));
							string[] parts = new string[] { (string)global::g.kk.aeru(), rowLabel, (string)global::g.kk.ypq(), rowError.Message, (string)global::g.kk.ypq(), rowError.StackTrace, (string)global::g.kk.ypq() };
							string message = string.Concat(parts);
							AppendErrorLog(message);
							Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
						}

						// The terminator is written even for a failed row, so each row in the
						// table gives one line in the file.
						writer.Write((string)global::g.kk.ypq());
					}

					writer.Close();
                }
                finally
                {
                    if (writer != null)
                    {
                        ((IDisposable)writer).Dispose();
                    }
                }

                // This export shows the same aecg() notice as wR, so the notice alone does not
                // tell the user which of the two ran.
                global::w.EtcFunction.ShowNotice((string)global::g.kk.aecg());
            }
            catch (System.Exception fileError)
            {
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(fileError);
                System.Exception error = fileError;
                // File-level failures are logged under aerv() and then shown in the same kind of
                // message box as the other exports.
                string[] parts = new string[] { (string)global::g.kk.aerv(), error.Message, (string)global::g.kk.ypq(), error.StackTrace, (string)global::g.kk.ypq() };
                string message = string.Concat(parts);
                AppendErrorLog(message);
                System.Windows.Forms.MessageBox.Show(error.Message, (string)global::g.kk.aeic(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
            
            // It is called after both outcomes, following any AppendErrorLog calls made during
            // this export.
            FlushErrorLog();
        }
    }
}
