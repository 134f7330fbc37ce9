/*
 * Builds SQL batches that remove or re-key the rows tied to a numeric id across many tables, and
 * finds or renames the image and document files on disk for those ids. It also keeps a run log,
 * checks reservation and memo counts, closes and starts helper processes, and draws text as a
 * square QR bitmap. The methods share only static state: connection strings, table names and data
 * folders on ac, SQL and path fragments returned by kk methods, and the rqe, rqf, rqg, rqh and rqi
 * fields. CollectFilePaths reads TBL_FACEIMAGE and TBL_IMAGES rows, which the delete batch also
 * names, so paths are gathered while those rows still exist. StartLog recreates the log file and
 * AppendLog adds to it, so StartLog comes first.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using EvviZo.My;
using g;

namespace w
{
    internal partial class EtcFunction
    {
        /// <summary>
        /// Concatenates, for each id in turn, a fixed series of statements into one string. Nothing
        /// runs here; the caller executes it. An empty list gives an empty string, and a null list
        /// throws.
        /// </summary>
        internal static string BuildDeleteSql(List<int> ids)
        {
            StringBuilder sql = new StringBuilder();
            List<int>.Enumerator enumerator;
            int id;
            // The whole block below is repeated per id, so two ids give two full copies in list
            // order.
            enumerator = ids.GetEnumerator();
            while (enumerator.MoveNext())
            {
                id = enumerator.Current;

                // Single-table statements use the kk.aarf() format, with the table as {0} and the
                // id as {1}.
                sql.Append(string.Format(kk.aarf(), ac.TBL_PETDATA, id));
                sql.Append(string.Format(kk.aarf(), ac.TBL_FACEIMAGE, id));
                // This statement is concatenated rather than formatted. It names
                // TBL_BLOOD_EXAM_DATA, TBL_BLOOD_EXAM and TBL_CONSULT_HISTORY together and ends
                // with the id and the kk.yqa() terminator.
                sql.Append(kk.aarl() + ac.TBL_BLOOD_EXAM_DATA + kk.aarm() + ac.TBL_BLOOD_EXAM + kk.aarn() + ac.TBL_CONSULT_HISTORY + kk.aaro() + Conversions.ToString(id) + kk.yqa());
                sql.Append(string.Format(kk.aarf(), ac.l, id));
                // The kk.aarp() statements pair a table with TBL_CONSULT_HISTORY as the second
                // argument. All of them come before the statement for TBL_CONSULT_HISTORY alone,
                // so that order is kept when tables are added.
                sql.Append(string.Format(kk.aarp(), ac.TBL_VACCINE, ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aarp(), ac.TBL_FILARIA, ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aarp(), ac.TBL_NOMI, ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aarp(), ac.TBL_KYOKEN, ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aarp(), ac.TBL_FILA_EXAM, ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aarp(), ac.TBL_NEKO_EXAM, ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aarp(), ac.TBL_BLOOD_EXAM, ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aarp(), ac.TBL_NYO_EXAM, ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aarp(), ac.TBL_BEN_EXAM, ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aarp(), ac.TBL_IMAGES, ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aarp(), ac.TBL_COMMENT, ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aarf(), ac.O, id));
                sql.Append(string.Format(kk.aarf(), ac.L, id));
                sql.Append(string.Format(kk.aarf(), ac.B, id));
                sql.Append(string.Format(kk.aarf(), ac.U, id));
                sql.Append(string.Format(kk.aarf(), ac.oa, id));
                sql.Append(string.Format(kk.aarp(), ac.o, ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aarf(), ac.p, id));
                sql.Append(string.Format(kk.aarf(), ac.Z, id));
                sql.Append(string.Format(kk.aarf(), ac.I, id));
                // ac.i is formatted against ac.ob here, one line before ac.ob's own statement, the
                // same before-its-partner order used for TBL_SPEC_DETAIL and TBL_SPEC.
                sql.Append(string.Format(kk.aarq(), ac.i, ac.ob, id));
                sql.Append(string.Format(kk.aarf(), ac.ob, id));
                sql.Append(string.Format(kk.aarf(), ac.TBL_CONSULT_HISTORY, id));
                sql.Append(string.Format(kk.aare(), ac.TBL_SPEC_DETAIL, ac.TBL_SPEC, id));
                sql.Append(string.Format(kk.aarf(), ac.TBL_SPEC, id));
                sql.Append(string.Format(kk.aarf(), ac.TBL_VISITOR, id));
                sql.Append(string.Format(kk.aarf(), ac.TBL_HOSP, id));
            }
            // Each statement carries its own terminator from the format strings, so the pieces are
            // joined with no separator.
            string result = sql.ToString();
            return result;
        }
        /// <summary>
        /// Returns one batch: a statement on TBL_PETDATA built from ownerId, petId, the quoted code
        /// and the current time, then statements for the dependent tables keyed by petId, and one
        /// keyed by petCode on TBL_RESERVE.
        /// </summary>
        internal static string BuildTransferSql(int ownerId, int petId, string petCode)
        {
            StringBuilder sql = new StringBuilder();
            DateTime now;
            string timestamp;
            try
            {
                // A null code becomes empty. Each apostrophe is doubled, which is how SQL Server
                // writes a quote inside a string literal; the same safeCode feeds both the
                // TBL_PETDATA text and the TBL_RESERVE statement.
                string safeCode = (petCode ?? "").Replace("'", "''");
                now = DateAndTime.Now;
                // The clock is read once, so every use of the timestamp in this batch carries the
                // same value.
                timestamp = now.ToString((string)kk.zfl());
                sql.Append(kk.yyj() + ac.TBL_PETDATA);
                sql.Append(kk.aaqy() + Conversions.ToString(ownerId) + kk.ydw());
                sql.Append(kk.aaqz() + Conversions.ToString(petId) + kk.ydw());
                sql.Append(kk.aara() + safeCode + kk.ydw());
                sql.Append(kk.aarb() + timestamp + kk.aarc());
                sql.Append(kk.ypz() + Conversions.ToString(petId));
                sql.Append(kk.yqa());
                // TBL_FACEIMAGE and TBL_CONSULT_HISTORY use the kk.aard() format, not the
                // kk.aarf() one used for the single-table statements that follow.
                sql.Append(string.Format(kk.aard(), ac.TBL_FACEIMAGE, petId));
                sql.Append(string.Format(kk.aard(), ac.TBL_CONSULT_HISTORY, petId));
                sql.Append(string.Format(kk.aare(), ac.TBL_SPEC_DETAIL, ac.TBL_SPEC, petId));
                sql.Append(string.Format(kk.aarf(), ac.TBL_SPEC, petId));
                sql.Append(string.Format(kk.aarf(), ac.TBL_VISITOR, petId));
                sql.Append(string.Format(kk.aarf(), ac.TBL_HOSP, petId));
                sql.Append(string.Format(kk.aarg(), ac.TBL_RESERVE, safeCode));
                // The last statements use fragments around ac.k and ac.f and end with petId, so
                // the batch finishes with work on tables not named earlier.
                sql.Append(kk.aarh() + ac.k + kk.aari());
                sql.Append(kk.you() + ac.f + kk.ypx());
                sql.Append(kk.aarj());
                sql.Append(kk.aark() + Conversions.ToString(petId) + kk.yqa());
            }
            catch (Exception ex)
            {
                // Anything thrown while building is rethrown as a plain Exception with only the
                // original message, so callers cannot tell the original exception type.
                ProjectData.SetProjectError(ex);
                Exception exception = ex;
                throw new Exception(exception.Message);
            }
            string result = sql.ToString();
            return result;
        }
        /// <summary>
        /// For each id, returns full paths in a fixed order: face images, then treatment images,
        /// then up to four documents. Image paths are listed without checking that the file exists;
        /// document paths only when it does. Database errors propagate to the caller, and each
        /// adapter is disposed first.
        /// </summary>
        internal static List<string> CollectFilePaths(List<int> ids)
        {
            List<string> paths = new List<string>();
            List<int>.Enumerator enumerator;
            int id;
            enumerator = ids.GetEnumerator();
            while (enumerator.MoveNext())
            {
                id = enumerator.Current;
                // The adapter opens and closes its own connection during Fill, so no connection is
                // held across ids.
                SqlDataAdapter faceAdapter = new SqlDataAdapter(string.Format(kk.aaqp(), ac.TBL_FACEIMAGE, id), ac.ConnectionString1);
                try
                {
                    DataTable faceTable = new DataTable();
                    faceAdapter.Fill(faceTable);
                    IEnumerator faceRows = faceTable.Rows.GetEnumerator();
                    while (faceRows.MoveNext())
                    {
                        DataRow faceRow = (DataRow)faceRows.Current;
                        // A stored face name gets the kk.aaqr() suffix appended before being
                        // placed under PATH_DATA_IMAGE_DIR.
                        string fileName = Conversions.ToString(faceRow[kk.aaqq()]) + kk.aaqr();
                        paths.Add(Path.GetFullPath(ac.PATH_DATA_IMAGE_DIR + kk.aaqs() + fileName));
                    }
                }
                finally
                {
                    if (faceAdapter != null)
                    {
                        faceAdapter.Dispose();
                    }
                }
                SqlDataAdapter imageAdapter = new SqlDataAdapter(string.Format(kk.aaqt(), ac.TBL_IMAGES, id), ac.ConnectionString1);
                try
                {
                    DataTable imageTable = new DataTable();
                    imageAdapter.Fill(imageTable);
                    IEnumerator imageRows = imageTable.Rows.GetEnumerator();
                    while (imageRows.MoveNext())
                    {
                        DataRow imageRow = (DataRow)imageRows.Current;
                        string imageFile = Conversions.ToString(imageRow[kk.aaqu()]);
                        // A stored name is placed under a treatment subpath chosen by which marker
                        // it contains. The kk.aaqr() check runs first, so a name containing both
                        // markers goes to the kk.aaqv() folder, and a name with neither is
                        // skipped.
                        if (imageFile.Contains(kk.aaqr()))
                        {
                            paths.Add(Path.GetFullPath(ac.PATH_DATA_TREATMENT_DIR + kk.aaqv() + imageFile));
                        }
                        else if (imageFile.Contains(kk.aaqw()))
                        {
                            paths.Add(Path.GetFullPath(ac.PATH_DATA_TREATMENT_DIR + kk.aaqx() + imageFile));
                        }
                    }
                }
                finally
                {
                    if (imageAdapter != null)
                    {
                        imageAdapter.Dispose();
                    }
                }
                string documentPath = "";
                // The document names are the kk.aaqo() prefix, the id and one of four endings. For
                // id 7 each candidate is that prefix followed by 7 and the ending; missing ones
                // are simply left out.
                documentPath = Path.GetFullPath(ac.PATH_DATA_DOCUMENT_DIR + kk.aaqo() + Conversions.ToString(id) + kk.ykf());
                if (File.Exists(documentPath))
                {
                    paths.Add(documentPath);
                }
                documentPath = Path.GetFullPath(ac.PATH_DATA_DOCUMENT_DIR + kk.aaqo() + Conversions.ToString(id) + kk.ykg());
                if (File.Exists(documentPath))
                {
                    paths.Add(documentPath);
                }
                documentPath = Path.GetFullPath(ac.PATH_DATA_DOCUMENT_DIR + kk.aaqo() + Conversions.ToString(id) + kk.ykh());
                if (File.Exists(documentPath))
                {
                    paths.Add(documentPath);
                }
                documentPath = Path.GetFullPath(ac.PATH_DATA_DOCUMENT_DIR + kk.aaqo() + Conversions.ToString(id) + kk.yki());
                if (File.Exists(documentPath))
                {
                    paths.Add(documentPath);
                }
            }
            List<string> result = paths;
            return result;
        }
        /// <summary>
        /// Renames up to four documents from the kk.xpx()-prefixed, oldName-based names to the
        /// kk.aaqo()-prefixed, id-based names that CollectFilePaths looks for. Absent files are
        /// skipped.
        /// </summary>
        internal static void MoveDocumentFiles(int id, string oldName)
        {
            try
            {
                // Moves run one at a time. If one throws, for example because the target name
                // already exists, earlier moves stay done and later ones are not tried.
                if (File.Exists(ac.PATH_DATA_DOCUMENT_DIR + kk.xpx() + oldName + kk.ykf()))
                {
                    File.Move(ac.PATH_DATA_DOCUMENT_DIR + kk.xpx() + oldName + kk.ykf(), ac.PATH_DATA_DOCUMENT_DIR + kk.aaqo() + Conversions.ToString(id) + kk.ykf());
                }
                if (File.Exists(ac.PATH_DATA_DOCUMENT_DIR + kk.xpx() + oldName + kk.ykg()))
                {
                    File.Move(ac.PATH_DATA_DOCUMENT_DIR + kk.xpx() + oldName + kk.ykg(), ac.PATH_DATA_DOCUMENT_DIR + kk.aaqo() + Conversions.ToString(id) + kk.ykg());
                }
                if (File.Exists(ac.PATH_DATA_DOCUMENT_DIR + kk.xpx() + oldName + kk.ykh()))
                {
                    File.Move(ac.PATH_DATA_DOCUMENT_DIR + kk.xpx() + oldName + kk.ykh(), ac.PATH_DATA_DOCUMENT_DIR + kk.aaqo() + Conversions.ToString(id) + kk.ykh());
                }
                if (File.Exists(ac.PATH_DATA_DOCUMENT_DIR + kk.xpx() + oldName + kk.yki()))
                {
                    File.Move(ac.PATH_DATA_DOCUMENT_DIR + kk.xpx() + oldName + kk.yki(), ac.PATH_DATA_DOCUMENT_DIR + kk.aaqo() + Conversions.ToString(id) + kk.yki());
                }
            }
            catch (Exception ex)
            {
                // The error is rethrown as a plain Exception with only the message, so the caller
                // decides how to report it.
                ProjectData.SetProjectError(ex);
                Exception exception = ex;
                throw new Exception(exception.Message);
            }
        }

        /// <summary>
        /// Starts a fresh log for the run by overwriting the log file with a single timestamp line.
        /// Any failure is shown to the user and swallowed, so startup continues without a log.
        /// </summary>
        internal static void StartLog()
        {
            try
            {
                // CreateRunLogFolder runs first so that the folder exists before the StreamWriter
                // below opens the file.
                CreateRunLogFolder();
                Application.DoEvents();
                string path = System.Reflection.Assembly.GetExecutingAssembly().Location;
                // The log folder sits two levels above the assembly file. For an assembly at
                // C:\App\bin\x.exe, two GetDirectoryName calls give C:\App, and kk.aaql() is
                // appended to that.
                string path2 = Path.GetDirectoryName(Path.GetDirectoryName(path)) + kk.aaql();
                string file = path2 + rqe;
                // The false argument truncates any earlier log, which is why AppendLog depends on
                // this having run for the current session.
                StreamWriter streamWriter = new StreamWriter(file, false);
                try
                {
                    streamWriter.WriteLine(DateAndTime.Now.ToString(kk.aaoa()) + kk.aaqm());
                }
                finally
                {
                    if (streamWriter != null)
                    {
                        streamWriter.Dispose();
                    }
                }
                Application.DoEvents();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception exception = ex;
                MessageBox.Show(kk.aaqn() + exception.Message, kk.yya(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Adds text to the same file StartLog created, rebuilding the path the same way, with no
        /// newline or timestamp added, so callers include their own line breaks.
        /// </summary>
        internal static void AppendLog(string text)
        {
            try
            {
                string path = System.Reflection.Assembly.GetExecutingAssembly().Location;
                string path2 = Path.GetDirectoryName(Path.GetDirectoryName(path)) + kk.aaql();
                string file = path2 + rqe;
                StreamWriter streamWriter = new StreamWriter(file, append: true);
                try
                {
                    streamWriter.Write(text);
                }
                finally
                {
                    if (streamWriter != null)
                    {
                        streamWriter.Dispose();
                    }
                }
                Application.DoEvents();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                // Logging failures are dropped silently, so a missing folder or locked file never
                // interrupts the caller.
                ProjectData.ClearProjectError();
            }
        }
        /// <summary>
        /// Keeps only the characters that rqf matches when each one is tested as a one-character
        /// string, preserving their order. For a pattern matching only digits, "a1b2" becomes "12".
        /// </summary>
        private static string FilterWithFirstPattern(string text)
        {
            StringBuilder filtered = new StringBuilder();
            // For empty text num is -1, so the loop never runs and "" is returned; null text
            // throws here.
            int num = text.Length - 1;
            for (int j = 0; j <= num; j = checked(j + 1))
            {
                string input = Conversions.ToString(text[j]);
                // Testing one character at a time means the pattern never sees neighbouring
                // characters, so anchors or multi-character sequences in it cannot match across
                // positions.
                if (rqf.IsMatch(input))
                {
                    filtered.Append(input);
                }
            }
            string result = filtered.ToString();
            return result;
        }
        /// <summary>
        /// Same per-character filter as FilterWithFirstPattern, but tested against rqg.
        /// </summary>
        private static string FilterWithSecondPattern(string text)
        {
            StringBuilder filtered = new StringBuilder();
            int num = text.Length - 1;
            for (int j = 0; j <= num; j = checked(j + 1))
            {
                string input = Conversions.ToString(text[j]);
                if (rqg.IsMatch(input))
                {
                    filtered.Append(input);
                }
            }
            string result = filtered.ToString();
            return result;
        }
        /// <summary>
        /// Asks a running copy of the program at rqi to close, then starts a new one. Errors at any
        /// step are shown in a message box rather than thrown.
        /// </summary>
        internal static void RestartHelperApp()
        {
            try
            {
                // Processes are found by file name without extension, so any running process with
                // that name counts, whatever its path.
                string processName = Path.GetFileNameWithoutExtension(rqi);
                
                Process[] processesByName = Process.GetProcessesByName(processName);
                if (processesByName.Length > 0)
                {
                    // Only the first match is asked to close, and CloseMainWindow just posts a
                    // close request without waiting. The new instance may start while the old one
                    // is still exiting.
                    processesByName[0].CloseMainWindow();
                }
                Process process = new Process();
                try
                {
                    process.StartInfo.FileName = rqi;
                    process.Start();
                    // WaitForInputIdle blocks until the new process's message loop is idle, and
                    // throws if the program has no graphical interface; that error lands in the
                    // catch below.
                    process.WaitForInputIdle();
                    // Close releases this Process object's handle but leaves the started program
                    // running.
                    process.Close();
                }
                finally
                {
                    if (process != null)
                    {
                        process.Dispose();
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception exception = ex;
                string message = kk.aaqj() + exception.Message;
                MessageBox.Show(message, kk.aaqk(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
        }
        /// <summary>
        /// Sends a close request to the first running process named after rqh. There is no
        /// try/catch here, so errors reach the caller, and nothing happens when no match is found.
        /// </summary>
        internal static void CloseViewerApp()
        {
            string processName = Path.GetFileNameWithoutExtension(rqh);
            Process[] processesByName = Process.GetProcessesByName(processName);
            if (processesByName.Length > 0)
            {
                processesByName[0].CloseMainWindow();
            }
        }
        /// <summary>
        /// Returns whether TBL_RESERVE has any rows for today's date. Any database error counts as
        /// no reservation.
        /// </summary>
        internal static bool HasReservationToday()
        {
            bool hasReservation = false;
            try
            {
                DateTime dateTime = DateAndTime.Today;
                // Only the date part is used, formatted with kk.ydn() so it matches how dates are
                // written into the query text.
                string text = dateTime.ToString(kk.ydn());
                SqlConnection sqlConnection = new SqlConnection(ac.ConnectionString1);
                try
                {
                    sqlConnection.Open();
                    SqlCommand sqlCommand = sqlConnection.CreateCommand();
                    sqlCommand.CommandText = kk.yxz() + ac.TBL_RESERVE + kk.aaqh() + text + kk.aaqi();
                    // The scalar is read as a count, and any positive value means true.
                    hasReservation = (Conversions.ToInteger(sqlCommand.ExecuteScalar()) > 0);
                }
                finally
                {
                    if (sqlConnection != null)
                    {
                        sqlConnection.Dispose();
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                hasReservation = false;
                ProjectData.ClearProjectError();
            }
            bool result = hasReservation;
            return result;
        }
        /// <summary>
        /// Returns whether ac.m has rows for the customer under the extra kk.aaqg() condition.
        /// Query failures return false.
        /// </summary>
        internal static bool HasVisitMemo(int customerId)
        {
            bool hasMemo = false;
            bool result;
            // -1 is the sentinel for no customer, so no connection is opened for it.
            if (customerId == -1)
            {
                result = false;
            }
            else
            {
                try
                {
                    SqlConnection sqlConnection = new SqlConnection(ac.ConnectionString1);
                    try
                    {
                        sqlConnection.Open();
                        SqlCommand sqlCommand = sqlConnection.CreateCommand();
                        sqlCommand.CommandText = kk.yxz() + ac.m;
                        sqlCommand.CommandText += kk.aaqf() + Conversions.ToString(customerId);
                        sqlCommand.CommandText += kk.aaqg();
                        sqlCommand.CommandText += kk.yqa();
                        hasMemo = (Conversions.ToInteger(sqlCommand.ExecuteScalar()) > 0);
                    }
                    finally
                    {
                        if (sqlConnection != null)
                        {
                            sqlConnection.Dispose();
                        }
                    }
                }
                catch (Exception exception)
                {
                    ProjectData.SetProjectError(exception);
                    ProjectData.ClearProjectError();
                }
                result = hasMemo;
            }
            return result;
        }
        /// <summary>
        /// Looks up the customer id for a code in TBL_CUSTDATA, then runs the same count as
        /// HasVisitMemo on the same open connection. Any error returns false.
        /// </summary>
        internal static bool HasVisitMemoByCode(string customerCode)
        {
            bool hasMemo = false;
            try
            {
                SqlConnection sqlConnection = new SqlConnection(ac.ConnectionString1);
                try
                {
                    sqlConnection.Open();
                    SqlCommand sqlCommand = sqlConnection.CreateCommand();
                    sqlCommand.CommandText = kk.aaqd() + ac.TBL_CUSTDATA + kk.aaqe() + (customerCode ?? "").Replace("'", "''") + kk.aapp();
                    // A code with no matching row converts to 0, not -1, so the memo count then
                    // runs for id 0.
                    int customerId = Conversions.ToInteger(sqlCommand.ExecuteScalar());
                    // The command object is reused: replacing CommandText turns it into the second
                    // query.
                    sqlCommand.CommandText = kk.yxz() + ac.m;
                    sqlCommand.CommandText += kk.aaqf() + Conversions.ToString(customerId);
                    sqlCommand.CommandText += kk.aaqg();
                    sqlCommand.CommandText += kk.yqa();
                    hasMemo = (Conversions.ToInteger(sqlCommand.ExecuteScalar()) > 0);
                }
                finally
                {
                    if (sqlConnection != null)
                    {
                        sqlConnection.Dispose();
                    }
                }
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                ProjectData.ClearProjectError();
            }
            bool result = hasMemo;
            return result;
        }
        /// <summary>
        /// Opens the memo list modally, owned by the MDI start form, so this call blocks until the
        /// dialog closes.
        /// </summary>
        internal static void ShowVisitMemoList(int customerId)
        {
            EvviZo.DialogVisitMemoList dialogVisitMemoList = new EvviZo.DialogVisitMemoList(customerId);
            dialogVisitMemoList.ShowDialog(MyProject.Forms.MDIParentStart);
        }

        /// <summary>
        /// Resolves a customer code to an id and opens the memo list for it. The dialog is skipped
        /// only when the lookup throws, since an unmatched code yields 0.
        /// </summary>
        internal static void ShowVisitMemoListByCode(string customerCode)
        {
            // -1 marks a failed lookup and is checked before the dialog is shown.
            var customerId = -1;
            try
            {
                var sqlConnection = new SqlConnection(ac.ConnectionString1);
                try
                {
                    sqlConnection.Open();
                    var sqlCommand =
                        new SqlCommand(kk.aaqd() + ac.TBL_CUSTDATA + kk.aaqe() + (customerCode ?? "").Replace("'", "''") + kk.aapp(), sqlConnection);
                    customerId = Conversions.ToInteger(sqlCommand.ExecuteScalar());
                }
                finally
                {
                    if (sqlConnection != null)
                        sqlConnection.Dispose();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                customerId = -1;
                ProjectData.ClearProjectError();
            }

            if (customerId != -1)
                ShowVisitMemoList(customerId);
        }
        /// <summary>
        /// Deletes every ac.m row whose stored day is before today. All errors are swallowed, so a
        /// bad row ends the pass quietly; rows deleted before it stay deleted.
        /// </summary>
        internal static void DeleteExpiredVisitMemos()
        {
            try
            {
                SqlConnection sqlConnection = new SqlConnection(ac.ConnectionString1);
                try
                {
                    sqlConnection.Open();
                    SqlCommand sqlCommand = sqlConnection.CreateCommand();
                    sqlCommand.CommandText = kk.ypv() + ac.m + kk.aapz();
                    DataTable dataTable = new DataTable();
                    checked
                    {
                        // Load reads the whole result and closes the reader before any delete
                        // runs, so the same connection and command can then execute the deletes
                        // one by one.
                        dataTable.Load(sqlCommand.ExecuteReader());
                        if (dataTable.Rows.Count > 0)
                        {
                            IEnumerator enumerator = dataTable.Rows.GetEnumerator();
                            while (enumerator.MoveNext())
                            {
                                DataRow dataRow = (DataRow)enumerator.Current;
                                string text = Conversions.ToString(dataRow[kk.aaqa()]);
                                // The kk.aaqa() value is read as yyyyMMdd: characters 0 to 3 are
                                // the year, 4 to 5 the month and 6 to 7 the day. A shorter or
                                // non-numeric value throws and stops the loop.
                                DateTime dateTime = new DateTime(Conversions.ToInteger(text.Substring(0, 4)), Conversions.ToInteger(text.Substring(4, 2)), Conversions.ToInteger(text.Substring(6, 2)));
                                // A day difference of 1 or more means the memo's day has passed. A
                                // memo dated today gives 0 and is kept.
                                if ((int)DateAndTime.DateDiff(DateInterval.Day, dateTime, DateAndTime.Today, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) > 0)
                                {
                                    // Each row is deleted by its kk.aaqc() key, reusing the
                                    // command whose reader already closed.
                                    sqlCommand.CommandText = kk.yyl() + ac.m + kk.aaqb() + Conversions.ToString(dataRow[kk.aaqc()]) + kk.yqa();
                                    sqlCommand.ExecuteNonQuery();
                                }
                            }
                        }
                    }
                }
                finally
                {
                    if (sqlConnection != null)
                    {
                        sqlConnection.Dispose();
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Draws text as a square QR code bitmap with no margin on a white background. The caller
        /// owns the returned bitmap, and null comes back for empty text or any failure.
        /// </summary>
        internal static Bitmap CreateCodeImage(string text)
        {
            Bitmap image = null;
            try
            {
                // VB string comparison treats null as "", so both null and empty text return null
                // without creating a control.
                if (Operators.CompareString(text, "", false) == 0)
                {
                    return image;
                }

                C1.Win.BarCode.C1BarCode c1BarCode = new C1.Win.BarCode.C1BarCode();
                try
                {
                    // AutoSize makes Size follow the encoded symbol, and with zero quiet zones
                    // that size is the bare code.
                    c1BarCode.AutoSize = true;
                    c1BarCode.QuietZone.Top = 0;
                    c1BarCode.QuietZone.Bottom = 0;
                    c1BarCode.QuietZone.Left = 0;
                    c1BarCode.QuietZone.Right = 0;
                    c1BarCode.BackColor = Color.White;
                    c1BarCode.CodeType = C1.BarCode.CodeType.QRCode;
                    c1BarCode.Text = text;
                    var width = checked(c1BarCode.Size.Width);
                    var height = checked(c1BarCode.Size.Height);
                    // The shorter side is raised to the longer one, so the output is square. For
                    // 120 by 100 the bitmap becomes 120 by 120, with the code drawn from the
                    // top-left corner.
                    if (width > height)
                    {
                        height = width;
                    }
                    else if (height > width)
                    {
                        width = height;
                    }

                    Bitmap bitmap = new Bitmap(width, height);
                    try
                    {
                        c1BarCode.DrawToBitmap(bitmap, new Rectangle(0, 0, width, height));
                        // The clone is returned because the finally block disposes the bitmap that
                        // was drawn into.
                        image = (Bitmap)bitmap.Clone();
                    }
                    finally
                    {
                        if (bitmap != null)
                        {
                            bitmap.Dispose();
                        }
                    }
                }
                finally
                {
                    if (c1BarCode != null)
                    {
                        c1BarCode.Dispose();
                    }
                }

            }
            catch (Exception ex)
            {
                // Any drawing or barcode error is turned into a null result instead of being
                // thrown.
                ProjectData.SetProjectError(ex);
                image = null;
                ProjectData.ClearProjectError();
            }

            Bitmap result = image;
            return result;
        }
    }
}
