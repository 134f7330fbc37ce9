/*
 * Builds and prints certificate reports, and checks the database before records are changed. A
 * group of small query helpers each open their own connection on ConnectionString1: the Exists
 * methods count matching rows, and the Unchanged methods read one stored value and compare it with
 * a caller's copy. The Print* entry points share one flow. Each checks that the report definition
 * file exists, shows a wait cursor, asks a Make* method for a C1Report, and hands any non-null
 * report to PrintCertificate. PrintCertificate applies a stored printer layout, or falls back to
 * the paper, source, orientation and colour from the dialog, then centres the page with
 * GetCenteringMargins and prints.
 */
using System;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo {
    public partial class FormConsultHistory : System.Windows.Forms.Form {

        /// <summary>
        /// Reads one stored value for the exam row with id examId and returns true when it equals
        /// value exactly (a case-sensitive CompareString). The comparison is made outside the try,
        /// so a failed or empty read is compared as the empty string.
        /// </summary>
        private bool IsNyoExamUnchanged(string value, int examId)
        {
            bool matched = false;
            string stored = "";

            System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
            try
            {
                // The query is plain concatenation of fragments from g.kk around the table name
                // and the numeric id. Only an int is spliced in, so no quoting is needed here.
                var queryParts = new string[] {
                    global::g.kk.aopk(),
                    global::w.ac.TBL_NYO_EXAM,
                    global::g.kk.anyf(),
                    Conversions.ToString(examId),
                    global::g.kk.yqa()
                };
                System.Data.SqlClient.SqlCommand command = new System.Data.SqlClient.SqlCommand(string.Concat(queryParts), connection);
                try
                {
                    connection.Open();
                    object scalar = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
                    // A NULL column and a missing row both come back here as a value that maps to
                    // "". A stored NULL therefore matches a caller value of "", and
                    // Operators.CompareString also treats a null value as "".
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(scalar)))
                    {
                        stored = Conversions.ToString(scalar);
                    }
                    else
                    {
                        stored = "";
                    }

                }
                catch (Exception)
                {
                }
                finally
                {
                    connection.Close();
                }

            }
            finally
            {
                if (connection != null)
                {
                     ((System.IDisposable)connection).Dispose();
                }
            }


            // Example: value "A1" against stored "a1" gives a nonzero compare and returns false,
            // because the text-compare flag is false.
            matched = Operators.CompareString(value, stored, false) == 0;
            bool result = matched;
            return result;
        }

        /// <summary>
        /// Returns true when the count-style scalar for this exam id is above zero. A failed query
        /// is caught and leaves the result false, so an unreachable database reads as "does not
        /// exist".
        /// </summary>
        private bool NyoExamExists(int examId)
        {
            bool exists = false;
            System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
            try
            {
                var queryParts = new string[] {
                    global::g.kk.yxz(),
                    global::w.ac.TBL_NYO_EXAM,
                    global::g.kk.anyf(),
                    Conversions.ToString(examId),
                    global::g.kk.yqa()
                };
                System.Data.SqlClient.SqlCommand command = new System.Data.SqlClient.SqlCommand(string.Concat(queryParts), connection);
                try
                {
                    connection.Open();
                    // Conversions.ToInteger turns the scalar into an int before the > 0 test. A
                    // count of 0 and a swallowed exception give the same false.
                    exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;

                }
                catch (Exception)
                {
                }
                finally
                {
                    connection.Close();
                }

            }
            finally
            {
                if (connection != null)
                {
                    ((System.IDisposable)connection).Dispose();
                }
            }
            bool result = exists;
            return result;
        }

        /// <summary>
        /// Counts comment rows joined to consult-history rows for the current CurrentKarte.w and
        /// the given key. It returns true for a count above zero, and false on any query failure.
        /// </summary>
        private bool HasCommentOn(string keyValue)
        {
            bool exists = false;
            System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
            try
            {
                // keyValue is the only text spliced into this query. Null becomes "", and each
                // single quote is doubled so the value stays one SQL string literal, e.g. it's
                // becomes it''s.
                var queryParts = new string[] {
                    global::g.kk.yxz(),
                    global::w.ac.TBL_COMMENT,
                    global::g.kk.anoh(),
                    global::w.ac.TBL_CONSULT_HISTORY,
                    global::g.kk.aopj(),
                    Conversions.ToString(CurrentKarte.w),
                    global::g.kk.amzw(),
                    (keyValue ?? "").Replace("'", "''"),
                    global::g.kk.aapp()
                };
                string query = string.Concat(queryParts);
                System.Data.SqlClient.SqlCommand command = new System.Data.SqlClient.SqlCommand(query, connection);
                try
                {
                    connection.Open();
                    exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;

                }
                catch (Exception)
                {
                }
                finally
                {
                    connection.Close();
                }

            }
            finally
            {
                if (connection != null)
                {
                     ((System.IDisposable)connection).Dispose();
                }
            }
            bool result = exists;
            return result;
        }

        /// <summary>
        /// Same read-and-compare as IsNyoExamUnchanged, against the comment table keyed by
        /// commentId. DialogConsultComment_FormClosing calls it with the co_update value the edit
        /// dialog loaded, to notice that the row changed while the dialog was open.
        /// </summary>
        private bool IsCommentUnchanged(string value, int commentId)
        {
            bool matched = false;
            string stored = "";
            System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
            try
            {
                var queryParts = new string[] {
                    global::g.kk.anft(),
                    global::w.ac.TBL_COMMENT,
                    global::g.kk.anfu(),
                    Conversions.ToString(commentId),
                    global::g.kk.yqa()
                };
                System.Data.SqlClient.SqlCommand command = new System.Data.SqlClient.SqlCommand(string.Concat(queryParts), connection);
                try
                {
                    connection.Open();
                    object scalar = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(scalar))) {
						stored = Conversions.ToString(scalar);
                    } else
                    {
						stored = "";
                    }
                    
                }
                catch (Exception)
                {
                }
                finally
                {
                    connection.Close();
                }

            }
            finally
            {
                if (connection != null)
                {
                     ((System.IDisposable)connection).Dispose();
                }
            }
            
            matched = Operators.CompareString(value, stored, false) == 0;
            bool result = matched;
            return result;
        }

        /// <summary>
        /// Returns true when the comment table has a row for this id.
        /// DialogConsultComment_FormClosing checks this before saving an edit.
        /// </summary>
        private bool CommentExists(int commentId)
        {
            bool exists = false;
            System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
            try
            {
                // Unlike the sibling helpers, the command is built inside the inner try here. An
                // error while building it is also caught and leaves false.
                try
                {
                    var queryParts = new string[] {
                        global::g.kk.yxz(),
                        global::w.ac.TBL_COMMENT,
                        global::g.kk.anfu(),
                        Conversions.ToString(commentId),
                        global::g.kk.yqa()
                    };
                    System.Data.SqlClient.SqlCommand command = new System.Data.SqlClient.SqlCommand(string.Concat(queryParts), connection);
                    connection.Open();
                    exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;

                }
                catch (Exception)
                {
                }
                finally
                {
                    connection.Close();
                }

            }
            finally
            {
                if (connection != null)
                {
                     ((System.IDisposable)connection).Dispose();
                }
            }

            bool result = exists;
            return result;
        }

        /// <summary>
        /// Same read-and-compare as IsNyoExamUnchanged, against the blood-exam table keyed by
        /// examId.
        /// </summary>
        private bool IsBloodExamUnchanged(string value, int examId)
        {
            bool matched = false;
            string stored = "";
            System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
            try
            {
                var queryParts = new string[] {
                    global::g.kk.aopi(),
                    global::w.ac.TBL_BLOOD_EXAM,
                    global::g.kk.acfw(),
                    Conversions.ToString(examId),
                    global::g.kk.yqa()
                };
                System.Data.SqlClient.SqlCommand command = new System.Data.SqlClient.SqlCommand(string.Concat(queryParts), connection);
                try
                {
                    connection.Open();
                    object scalar = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(scalar)))
                    {
                        stored = Conversions.ToString(scalar);
                    }
                    else
                    {
                        stored = "";
                    }

                }
                catch (Exception)
                {
                }
                finally
                {
                    connection.Close();
                }

            }
            finally
            {
                if (connection != null)
                {
                     ((System.IDisposable)connection).Dispose();
                }
            }


            matched = Operators.CompareString(value, stored, false) == 0;
            bool result = matched;
            return result;
        }

        /// <summary>
        /// Existence check for a blood-exam row, with the same count &gt; 0 rule and the same
        /// false-on-failure behaviour as NyoExamExists.
        /// </summary>
        private bool BloodExamExists(int examId)
        {
            bool exists = false;
            System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
            try
            {
                var queryParts = new string[] {
                    global::g.kk.yxz(),
                    global::w.ac.TBL_BLOOD_EXAM,
                    global::g.kk.acfw(),
                    Conversions.ToString(examId),
                    global::g.kk.yqa()
                };
                System.Data.SqlClient.SqlCommand command = new System.Data.SqlClient.SqlCommand(string.Concat(queryParts), connection);
                try
                {
                    connection.Open();
                    exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;

                }
                catch (Exception)
                {
                }
                finally
                {
                    connection.Close();
                }

            }
            finally
            {
                if (connection != null)
                {
                    ((System.IDisposable)connection).Dispose();
                }
            }
            bool result = exists;
            return result;
        }

        /// <summary>
        /// Looks up a display name for dayIndex in a table loaded from ConnectionString2. Indexes 0
        /// to 6 are looked up; any other value returns a fixed text from g.kk.aoov.
        /// </summary>
        private string wvb(int dayIndex)
        {
            System.Data.DataTable table = new System.Data.DataTable();
            // The whole table is read on every call. Fill has no catch here, so a database error
            // propagates to the caller.
            System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(string.Concat(global::g.kk.ypv(), global::w.ac.we, global::g.kk.yqa()), global::w.ac.ConnectionString2);
            try
            {
                adapter.Fill(table);

            }
            finally
            {
                if (adapter != null)
                {
                    ((System.IDisposable)adapter).Dispose();
                }
            }
            string name = "";
            System.Data.DataRow[] rows;
            // The range check runs before any Select. Example: dayIndex 7 or -1 skips the lookup
            // and returns the fixed text; dayIndex 3 filters on 3.
            if (dayIndex >= 0 & dayIndex <= 6)
            {
                // Only the first matching row is used. No match returns "" rather than the
                // fallback text.
                rows = table.Select(string.Concat(global::g.kk.aade(), Conversions.ToString(dayIndex)));
                if (rows.Length > 0)
                {
                    name = Conversions.ToString(rows[0][global::g.kk.aadg()]);
                }
                else
                {
                    name = "";
                }
            }
            else
            {
                name = global::g.kk.aoov();
            }
            string result = name;
            return result;
        }

        /// <summary>
        /// Computes left and top margins that centre the report's printed block in a 182 by 128 mm
        /// area, shifted by a configured offset. Right and bottom are left at 0.
        /// </summary>
        internal System.Drawing.Printing.Margins GetCenteringMargins(System.Drawing.Printing.PrintDocument document, C1.C1Report.C1Report report)
        {

            double reportWidth = report.Layout.Width;
            var reportHeight = 0d;
            // The block height is the sum of the five section heights: Header, PageHeader, Detail,
            // PageFooter and Footer. Each section is counted once, however many pages print.
            reportHeight += report.Sections[C1.C1Report.SectionTypeEnum.Header].Height;
            
            reportHeight += report.Sections[C1.C1Report.SectionTypeEnum.PageHeader].Height;
            
            reportHeight += report.Sections[C1.C1Report.SectionTypeEnum.Detail].Height;
            
            reportHeight += report.Sections[C1.C1Report.SectionTypeEnum.PageFooter].Height;
            
            reportHeight += report.Sections[C1.C1Report.SectionTypeEnum.Footer].Height;
            
            // C1Report sizes are in twips, and 1 mm is about 56.7 twips, so this gives
            // millimetres.
            System.Drawing.SizeF sizeMm = new System.Drawing.SizeF((float)(reportWidth / 56.7d), (float)(reportHeight / 56.7d));

            // The offset from ClinicSettings is added in the same unit as the halved free space,
            // so it is treated as millimetres.
            System.Drawing.PointF offset = global::w.ClinicSettings.GetPrtPos_Pvnt();

            // Margins are in hundredths of an inch, and 0.254 mm is one such unit. Example: width
            // 8505 twips is 150 mm, so (182 - 150) / 2 = 16 mm, plus offset 0, divided by 0.254
            // gives 62.99, which rounds to 63. The checked cast throws on overflow.
            int left = checked((int)Math.Round((double)(((182f - sizeMm.Width) / 2f + offset.X) / 0.254f)));
            int top = checked((int)Math.Round((double)(((128f - sizeMm.Height) / 2f + offset.Y) / 0.254f)));

            // Argument order is left, right, top, bottom, so only left and top carry the centring.
            System.Drawing.Printing.Margins margins = new System.Drawing.Printing.Margins(left, 0, top, 0);
            System.Drawing.Printing.Margins result = margins;
            return result;
        }

        /// <summary>
        /// Prints report to the printer named on the settings dialog with the given number of
        /// copies. Errors are reported in a message box instead of thrown. The devMode handle from
        /// LoadLayoutFile is owned here and freed in the finally block.
        /// </summary>
        private void PrintCertificate(FormPrintSettingCertificate settings, C1.C1Report.C1Report report, short copies)
        {
            System.Collections.IEnumerator paperEnumerator = default;

            System.Diagnostics.Stopwatch stopwatch = new System.Diagnostics.Stopwatch();
            stopwatch.Start();
            // The printer name is taken from the label text on the settings dialog, so whatever
            // the label shows is the printer used.
            string printerName = settings.PrinterNameLabel.Text;
            string devModeKey = global::w.ac.wk;
            System.IntPtr devMode = System.IntPtr.Zero;

            try
            {
                global::w.EtcFunction.WriteTrace(global::g.kk.aguu());
                System.Drawing.Printing.PrintDocument document = report.Document;
                document.PrinterSettings.PrinterName = printerName;
                // A non-zero handle means a saved layout exists for this printer and key. It then
                // replaces both the page and printer settings wholesale.
                devMode = global::w.EtcFunction.LoadLayoutFile(printerName, devModeKey);


                // When a layout is applied, the dialog's paper, source, orientation and colour
                // choices below are not used.
                if (!(devMode == System.IntPtr.Zero))
                {
                    document.DefaultPageSettings.SetHdevmode(devMode);
                    document.PrinterSettings.SetHdevmode(devMode);

                }
                else
                {
                    // Fallback path: the dialog's choices are copied onto the printer settings by
                    // matching names.
                    System.Drawing.Printing.PrinterSettings printerSettings = document.DefaultPageSettings.PrinterSettings;
                    string paperName = settings.PaperName;
                    var paperSizes = new System.Collections.Generic.List<System.Drawing.Printing.PaperSize>();
                    try
                    {
                        // The paper sizes are first copied into a list, and the enumerator is
                        // disposed if it supports IDisposable.
                        paperEnumerator = printerSettings.PaperSizes.GetEnumerator();
                        while (paperEnumerator.MoveNext())
                        {
                            System.Drawing.Printing.PaperSize paperSize = (System.Drawing.Printing.PaperSize)paperEnumerator.Current;
                            paperSizes.Add(paperSize);
                        }

                    }
                    finally
                    {
                        var disposable = paperEnumerator as System.IDisposable;
                        if (disposable != null)
                        {
                            disposable.Dispose();
                        }
                    }
                    int sizeStart = 0;
                    int lastSize = checked(paperSizes.Count - 1);
                    int i = sizeStart;
                    // The first paper whose PaperName equals the dialog's paper name exactly is
                    // chosen. With no match, the printer's default paper is kept.
                    for (; i <= lastSize; i = checked(i + 1))
                    {
                        System.Drawing.Printing.PaperSize candidate = paperSizes[i];
                        if (Operators.CompareString(candidate.PaperName, paperName, false) == 0)
                        {
                            printerSettings.DefaultPageSettings.PaperSize = candidate;
                            break;
                        }
                    }
                    string sourceName = settings.PaperSource;
                    int sourceStart = 0;
                    int lastSource = checked(printerSettings.PaperSources.Count - 1);
                    int j = sourceStart;
                    // Paper sources are matched by exact SourceName in the same way. An unmatched
                    // name keeps the default source.
                    for (; j <= lastSource; j = checked(j + 1))
                    {
                        if (Operators.CompareString(printerSettings.PaperSources[j].SourceName, sourceName, false) == 0)
                        {
                            printerSettings.DefaultPageSettings.PaperSource = printerSettings.PaperSources[j];
                            break;
                        }
                    }
                    // Landscape and colour are on only when the dialog's text equals the g.kk.abpn
                    // value. Any other text, including "", turns them off.
                    printerSettings.DefaultPageSettings.Landscape = Operators.CompareString(settings.Landscape, global::g.kk.abpn(), false) == 0;
                    printerSettings.DefaultPageSettings.Color = Operators.CompareString(settings.Color, global::g.kk.abpn(), false) == 0;
                    document.DefaultPageSettings.PrinterSettings = printerSettings;
                    document.PrinterSettings = printerSettings;
                    // The stopwatch started when the method began. On this path the thread pauses
                    // 1000 ms whenever less than 3000 ms has passed.
                    if ((stopwatch.ElapsedMilliseconds < 3000L))
                    {
                        global::w.EtcFunction.Sleep(1000L);
                    }
                }
                // Margins are set on both the document's page settings and its printer's default
                // page settings, so both carry the same values.
                System.Drawing.Printing.Margins margins = GetCenteringMargins(document, report);
                document.DefaultPageSettings.Margins = margins;
                document.PrinterSettings.DefaultPageSettings.Margins = margins;
                // Copies is set after the settings objects are replaced, so the replacement does
                // not discard it.
                document.PrinterSettings.Copies = copies;
                global::w.EtcFunction.WriteTrace(global::g.kk.aguv());
                global::w.EtcFunction.WriteTrace(global::g.kk.ahnd());
                document.Print();
                global::w.EtcFunction.WriteTrace(global::g.kk.almk());
                global::w.EtcFunction.WriteTrace(global::g.kk.aoht());

            }
            catch (Exception ex)
            {
                // Any failure above, including the print call, ends here. The exception text is
                // appended to a fixed prefix.
                System.Windows.Forms.MessageBox.Show(global::g.kk.aemh() + ex.Message, global::g.kk.aemi(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            finally
            {
                // The handle is freed only when one was loaded. FreeHGlobal implies LoadLayoutFile
                // hands over an HGlobal block.
                if ((devMode != System.IntPtr.Zero))
                {
                    System.Runtime.InteropServices.Marshal.FreeHGlobal(devMode);
                }
            }
            // The cursor returns to default after printing or after the error box.
            this.Cursor = System.Windows.Forms.Cursors.Default;
        }

        /// <summary>
        /// Prints the blood certificate defined by the aoep resource file. A missing file shows its
        /// full path in a warning and nothing else happens.
        /// </summary>
        internal void PrintBloodCertificate(DialogPrintSettingBloodCerti settings)
        {

            string reportPath = System.IO.Path.GetFullPath(global::w.ac.PATH_RESOURCE_DIR + global::g.kk.aoep());

            if ((!System.IO.File.Exists(reportPath)))
            {
                string message = global::g.kk.aemc() + reportPath + global::g.kk.aemd();
                System.Windows.Forms.MessageBox.Show(message, global::g.kk.aeme(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            else
            {
                this.Cursor = System.Windows.Forms.Cursors.WaitCursor;
                
                // A non-empty PrinterName from the dialog is passed to __nef2d127de37b942baad06145
                // before the report is built. An empty name skips that call.
                if ((Operators.CompareString(settings.PrinterName, "", false) != 0))
                {
                    __nef2d127de37b942baad06145(settings.PrinterName);
                }

                // A null report from MakeBloodCertificate means nothing prints. The cursor is
                // reset on both branches.
                var report = this.MakeBloodCertificate(reportPath, settings);
                if (report == null)
                {
                    this.Cursor = System.Windows.Forms.Cursors.Default;
                }
                else
                {
                    this.PrintCertificate(settings, report);
                    this.Cursor = System.Windows.Forms.Cursors.Default;
                }
            }
        }

        /// <summary>
        /// Returns a two-element array with the two columns for itemId from BloodTestTable. The
        /// column names are prefix followed by one of two fixed suffixes.
        /// </summary>
        private string[] wq(int itemId, string prefix)
        {
            // Both slots start as "", so a caller can always index 0 and 1.
            string[] empty = new string[2];
            empty[0] = "";
            empty[1] = "";
            var values = empty;
            var filterParts = new string[] {
                global::g.kk.acfz(),
                Conversions.ToString(itemId)
            };
            // The filter matches on itemId, and only the first matching row is read.
            System.Data.DataRow[] rows = BloodTestTable.Select(string.Concat(filterParts));
            if ((rows.Length != 0))
            {
                System.Data.DataRow row = rows[0];
                // A DBNull in either column becomes "", so the result never holds null from a NULL
                // cell.
                string firstColumn = prefix + global::g.kk.yfa();
                string firstValue;
                if ((!Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[firstColumn]))))
                {
                    firstValue = Conversions.ToString(row[firstColumn]);
                }
                else
                {
                    firstValue = "";
                }
                string secondColumn = prefix + global::g.kk.yew();
                string secondValue;
                if ((!Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[secondColumn]))))
                {
                    secondValue = Conversions.ToString(row[secondColumn]);
                }
                else
                {
                    secondValue = "";
                }
                string[] found = new string[2];
                found[0] = firstValue;
                found[1] = secondValue;
                values = found;
            }
            else
            {
                // With no matching row, a new two-element array of "" is returned.
                empty = new string[2];
                empty[0] = "";
                empty[1] = "";
                values = empty;
            }
            string[] result = values;
            return result;
        }

        /// <summary>
        /// Same flow as PrintBloodCertificate over the same resource file, but built by
        /// MakeBloodHistoryCertificate. The printer-name step is not done first here.
        /// </summary>
        internal void PrintBloodHistoryCertificate(DialogPrintSettingBloodCerti settings)
        {
            string reportPath = System.IO.Path.GetFullPath(global::w.ac.PATH_RESOURCE_DIR + global::g.kk.aoep());

            if ((!System.IO.File.Exists(reportPath)))
            {
                string message = global::g.kk.aemc() + reportPath + global::g.kk.aemd();
                System.Windows.Forms.MessageBox.Show(message, global::g.kk.aeme(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            else
            {
                this.Cursor = System.Windows.Forms.Cursors.WaitCursor;
                var report = this.MakeBloodHistoryCertificate(reportPath, settings);
                if ((report == null))
                {
                    this.Cursor = System.Windows.Forms.Cursors.Default;
                }
                else
                {
                    this.PrintCertificate(settings, report);
                    this.Cursor = System.Windows.Forms.Cursors.Default;
                }
            }
        }

        /// <summary>
        /// Same guard-build-print flow, using the aoie resource file and MakeBenCertificate.
        /// </summary>
        internal void PrintBenCertificate(DialogPrintSettingCertiNyoBen settings)
        {
            string reportPath = System.IO.Path.GetFullPath(global::w.ac.PATH_RESOURCE_DIR + global::g.kk.aoie());
            if ((!System.IO.File.Exists(reportPath)))
            {
                string message = global::g.kk.aemc() + reportPath + global::g.kk.aemd();
                System.Windows.Forms.MessageBox.Show(message, global::g.kk.aeme(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            else
            {
                this.Cursor = System.Windows.Forms.Cursors.WaitCursor;
                var report = this.MakeBenCertificate(reportPath, settings);
                if ((report == null))
                {
                    this.Cursor = System.Windows.Forms.Cursors.Default;
                }
                else
                {
                    this.PrintCertificate(settings, report);
                    this.Cursor = System.Windows.Forms.Cursors.Default;
                }
            }
        }

        /// <summary>
        /// Loads the named report definition aoib from reportPath. The header and the subreport are
        /// filled from the first row joining the exam table to consult history for
        /// settings.ExamnbenID. Returns null after a warning when no row matches.
        /// </summary>
        internal C1.C1Report.C1Report MakeBenCertificate(string reportPath, DialogPrintSettingCertiNyoBen settings)
        {
            C1.C1Report.C1Report report = new C1.C1Report.C1Report();
            // The second argument selects one report definition inside the file.
            // PrintNyoCertificate and PrintNyoBenCertificate load from the same aoie file.
            report.Load(reportPath, global::g.kk.aoib());

            var queryParts = new string[] {
                global::g.kk.ypv(),
                global::w.ac.TBL_BEN_EXAM,
                global::g.kk.aohy(),
                global::w.ac.TBL_CONSULT_HISTORY,
                global::g.kk.aohz(),
                Conversions.ToString(settings.ExamnbenID),
                global::g.kk.yqa()
            };
            System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(string.Concat(queryParts), global::w.ac.ConnectionString1);
            try
            {
                System.Data.DataTable table = new System.Data.DataTable();
                adapter.Fill(table);
                // With no row, a warning is shown and null is returned. The finally below still
                // disposes the adapter.
                if ((table.Rows.Count == 0))
                {
                    System.Windows.Forms.MessageBox.Show(global::g.kk.aohw(), global::g.kk.aohx(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                    return null;
                }
                System.Data.DataRow row = table.Rows[0];
                // The same header field is set to different fixed texts in MakeBenCertificate and
                // MakeNyoCertificate.
                report.Sections.PageHeader.Fields[global::g.kk.aoif()].Text = global::g.kk.aoih();
                // The row's ahbi column is passed as text together with the report and settings to
                // a.
                this.a(report, Conversions.ToString(row[global::g.kk.ahbi()]), settings);
                
                C1.C1Report.Section detail = report.Sections[C1.C1Report.SectionTypeEnum.Detail];
                int top = default;
                // The subreport starts 150 twips below the top of the Detail section, at x 0.
                top = checked(top + 150);
                C1.C1Report.C1Report subreport = this.wq(reportPath, row);
                // The field gets the subreport's own layout width and Detail height, so the
                // subreport is not stretched.
                C1.C1Report.Field field = detail.Fields.Add(global::g.kk.aoid(), "", 0d, (double)top, subreport.Layout.Width, subreport.Sections.Detail.Height);
                field.Subreport = subreport;
                detail = null;
                C1.C1Report.C1Report result = report;
                return result;
            }
            finally
            {
                // The adapter is disposed on both the null return and the normal return.
                if (adapter != null)
                {
                    ((System.IDisposable)adapter).Dispose();
                }
            }
        }

        /// <summary>
        /// Same guard-build-print flow, built by MakeNyoCertificate.
        /// </summary>
        internal void PrintNyoCertificate(DialogPrintSettingCertiNyoBen settings)
        {
            string reportPath = System.IO.Path.GetFullPath(global::w.ac.PATH_RESOURCE_DIR + global::g.kk.aoie());

            if ((!System.IO.File.Exists(reportPath)))
            {
                string message = global::g.kk.aemc() + reportPath + global::g.kk.aemd();
                System.Windows.Forms.MessageBox.Show(message, global::g.kk.aeme(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            else
            {
                this.Cursor = System.Windows.Forms.Cursors.WaitCursor;
                var report = this.MakeNyoCertificate(reportPath, settings);
                if ((report == null))
                {
                    this.Cursor = System.Windows.Forms.Cursors.Default;
                }
                else
                {
                    this.PrintCertificate(settings, report);
                    this.Cursor = System.Windows.Forms.Cursors.Default;
                }
            }
        }

        /// <summary>
        /// Same shape as MakeBenCertificate for the exam keyed by settings.ExamnnokID. It uses a
        /// different header text and a subreport from CreateHistoryReport placed 200 twips down.
        /// </summary>
        internal C1.C1Report.C1Report MakeNyoCertificate(string reportPath, DialogPrintSettingCertiNyoBen settings)
        {
            C1.C1Report.C1Report report = new C1.C1Report.C1Report();
            report.Load(reportPath, global::g.kk.aoib());
            System.Data.DataTable table = new System.Data.DataTable();
            var queryParts = new string[] {
                global::g.kk.ypv(),
                global::w.ac.TBL_NYO_EXAM,
                global::g.kk.aohu(),
                global::w.ac.TBL_CONSULT_HISTORY,
                global::g.kk.aohv(),
                Conversions.ToString(settings.ExamnnokID),
                global::g.kk.yqa()
            };
            // Here the adapter is disposed right after Fill, before the row count is checked. A
            // Fill error still propagates, since there is no catch.
            System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(string.Concat(queryParts), global::w.ac.ConnectionString1);
            try
            {
                adapter.Fill(table);
            }
            finally
            {
                if (adapter != null)
                {
                    ((System.IDisposable)adapter).Dispose();
                }
            }
            C1.C1Report.C1Report result;
            // With no matching row, a warning is shown and null is returned, which the Print*
            // caller treats as "do not print".
            if ((table.Rows.Count == 0))
            {
                System.Windows.Forms.MessageBox.Show(global::g.kk.aohw(), global::g.kk.aohx(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                result = null;
            }
            else
            {
                System.Data.DataRow row = table.Rows[0];
                report.Sections.PageHeader.Fields[global::g.kk.aoif()].Text = global::g.kk.aoig();
                this.a(report, Conversions.ToString(row[global::g.kk.ahbi()]), settings);
                C1.C1Report.Section detail = report.Sections[C1.C1Report.SectionTypeEnum.Detail];
                int top = default;
                // 200 twips is about 3.5 mm below the top of the Detail section.
                top = checked(top + 200);
                C1.C1Report.C1Report subreport = this.CreateHistoryReport(reportPath, row);
                C1.C1Report.Field field = detail.Fields.Add(global::g.kk.aoic(), "", 0d, (double)top, subreport.Layout.Width, subreport.Sections.Detail.Height);
                field.Subreport = subreport;
                detail = null;
                result = report;
            }
            return result;
        }

        /// <summary>
        /// Same guard-build-print flow, built by MakeExamDataReport from the aoie resource file.
        /// </summary>
        internal void PrintNyoBenCertificate(DialogPrintSettingCertiNyoBen settings)
        {

            string reportPath = System.IO.Path.GetFullPath(global::w.ac.PATH_RESOURCE_DIR + global::g.kk.aoie());

            if ((!System.IO.File.Exists(reportPath)))
            {
                string message = global::g.kk.aemc() + reportPath + global::g.kk.aemd();
                System.Windows.Forms.MessageBox.Show(message, global::g.kk.aeme(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            else
            {
                this.Cursor = System.Windows.Forms.Cursors.WaitCursor;
                var report = this.MakeExamDataReport(reportPath, settings);
                if ((report == null))
                {
                    this.Cursor = System.Windows.Forms.Cursors.Default;
                }
                else
                {
                    this.PrintCertificate(settings, report);
                    this.Cursor = System.Windows.Forms.Cursors.Default;
                }
            }

        }
 
    }
}
