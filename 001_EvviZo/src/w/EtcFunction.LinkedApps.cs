/*
 * Gives EtcFunction helpers for pet linking, archive extraction, marker parsing and database
 * lookups. A pet number passes through a file: WritePetLinkFile and WritePetLinkFileByCode write
 * it when xet() reports ac.ProductType.Enterprise. OpenLinkedPet reads a number from rqd, confirms
 * it with a scalar query and hands it to StartLinkedApp, which launches rqb or brings an already
 * running instance forward. Each database helper opens its own SqlConnection on
 * ac.ConnectionString1 and builds command text by joining fragments with values; string values
 * pass through SqlLiteral first. Most helpers swallow errors and return defaults, while
 * GetCustomerState, GetPetState and the two builders rethrow a plain Exception carrying only the
 * message.
 */
using g;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Text;
using System.Web;
using System.Windows.Forms;

using Ionic.Zip;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;


namespace w
{
    internal partial class EtcFunction
    {
        /// <summary>
        /// Picks a caption by index 1–4 and by EtcFunction.record_sex_text_style 0–2. Any other combination, including index 2
        /// with record_sex_text_style 2, returns "".
        /// </summary>
        static private string GetCaption(int index)
        {
            string caption = "";
            switch (index)
            {
                case 1:
                    switch (EtcFunction.record_sex_text_style)
                    {
                        case 0:
                            caption = (string)kk.ylh();
                            break;
                        case 1:
                            caption = (string)kk.ykn();
                            break;
                        case 2:
                            caption = (string)kk.yds();
                            break;
                    }
                    break;
                case 2:
                    switch (EtcFunction.record_sex_text_style)
                    {
                        case 0:
                            caption = (string)kk.zaf();
                            break;
                        case 1:
                            caption = (string)kk.yko();
                            break;
                        case 2:
                            break;
                    }
                    break;
                case 3:
                    switch (EtcFunction.record_sex_text_style)
                    {
                        case 0:
                            caption = (string)kk.zag();
                            break;
                        case 1:
                            caption = (string)kk.ykp();
                            break;
                        case 2:
                            caption = (string)kk.zch();
                            break;
                    }
                    break;
                case 4:
                    switch (EtcFunction.record_sex_text_style)
                    {
                        case 0:
                            caption = (string)kk.yzq();
                            break;
                        case 1:
                            caption = (string)kk.ykq();
                            break;
                        case 2:
                            caption = (string)kk.yex();
                            break;
                    }
                    break;
                default:
                    caption = "";
                    break;
            }
            string result = caption;
            return result;
        }

        /// <summary>
        /// Returns display text for a year or a date, and "" for anything else. A numeric value
        /// counts only as a year, so numeric strings never reach the date branch. A non-numeric
        /// value that Information.IsDate accepts is parsed and formatted again with the format
        /// string from kk.ydn().
        /// </summary>
        private static string FormatDateValue(string value)
        {
            string text = "";
            int num;
            if (Information.IsNumeric(value))
            {
                num = Conversions.ToInteger(value);
                // Both bounds are exclusive: "1985" becomes "1985" followed by kk.ylg(), while
                // "1900", "2050" and "12" all fall through and return "".
                if ((num > 1900) && (num < 2050))
                {
                    text = value + ((string)kk.ylg());
                }
            }
            else if (Information.IsDate(value))
            {
                DateTime date = Conversions.ToDate(value);
                text = date.ToString((string)kk.ydn());
            }
            string result = text;
            return result;
        }

        /// <summary>
        /// Replaces one text with another and, when record_quote_values is set, wraps the result in the quote text.
        /// </summary>
        private static string QuoteValue(string value)
        {
            string text = "";
            // value must not be null, because Replace on null throws and this method has no catch.
            // The replacement runs before the optional wrapping, so the added kk.xua() texts are
            // never replaced themselves.
            text = value.Replace((string)kk.zae(), (string)kk.aaue());
            if (record_quote_values)
            {
                text = ((string)kk.xua()) + text + ((string)kk.xua());
            }
            string result = text;
            return result;
        }

        /// <summary>
        /// Doubles every single quote so the value can sit inside a quoted literal in the
        /// concatenated command text. For example, "O'Neil" becomes "O''Neil". A null input comes
        /// back as null, and the callers' string concatenation then treats it as empty.
        /// </summary>
        private static string SqlLiteral(string value)
        {
            if (value == null)
            {
                return value;
            }
            return value.Replace("'", "''");
        }

        /// <summary>
        /// Does nothing when the file at rqd is missing. Otherwise the file's trimmed content
        /// becomes the pet number if it is numeric, and num stays -1 if not. The number is then
        /// kept only if the scalar query returns nonzero. Any exception, including a connection
        /// that cannot open, is discarded without a message.
        /// </summary>
        internal static void OpenLinkedPet()
        {
            int num;
            try
            {
                if (File.Exists(rqd))
                {
                    num = -1;
                    // The encoding comes from kk.zzp(), the same call WritePetLinkFile,
                    // WritePetLinkFileByCode and ExtractArchive use.
                    StreamReader reader = new StreamReader(rqd, Encoding.GetEncoding((string)kk.zzp()));
                    try
                    {
                        string s = reader.ReadToEnd().Trim();
                        if (Information.IsNumeric(s))
                        {
                            num = Conversions.ToInteger(s);
                        }
                    }
                    finally
                    {
                        if (reader != null)
                        {
                            reader.Dispose();
                        }
                    }
                    // The query still runs when the content was not numeric, with -1 in the text.
                    // A zero scalar result resets num to -1, so an unknown number leads to the
                    // kk.aaud() message instead of a launch.
                    SqlConnection connection = new SqlConnection(ac.ConnectionString1);
                    try
                    {
                        string cmdText;
                        connection.Open();
                        cmdText =  (string)kk.yxz()+  ac.TBL_PETDATA;
                        cmdText = cmdText + ((string)kk.ypz()) + Conversions.ToString(num);
                        cmdText = cmdText + ((string)kk.aaub());
                        cmdText =  cmdText+  ((string)kk.aauc());
                        cmdText =  cmdText +  ((string)kk.yqa());
                        SqlCommand command = new SqlCommand(cmdText, connection);
                        if (Conversions.ToInteger(command.ExecuteScalar()) == 0)
                        {
                            num = -1;
                        }
                    }
                    finally
                    {
                        if (connection != null)
                        {
                            connection.Dispose();
                        }
                    }
                    if (num != -1)
                    {
                        StartLinkedApp(num);
                    }
                    else
                    {
                        MessageBox.Show((string)kk.aaud(), "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                    }
                }
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                Exception exception1 = exception;
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Does nothing when the file rqb is missing. The running-instance check matches on rqa's
        /// file name without extension, because Process.GetProcessesByName compares process names
        /// without the extension, but the file launched is rqb. petNo only reaches a newly started
        /// process; an instance that is already running is just brought to the front.
        /// </summary>
        internal static void StartLinkedApp(int petNo)
        {
            try
            {
                string str2;
                if (File.Exists(rqb))
                {
                    str2 = Path.GetFileNameWithoutExtension(rqa);
                    Process[] processesByName = Process.GetProcessesByName(str2);
                    if (processesByName.Length == 0)
                    {
                        Process process = new Process();
                        process.StartInfo.FileName = rqb;
                        // The only argument is petNo with kk.xua() on each side, for example
                        // kk.xua() + "42" + kk.xua().
                        process.StartInfo.Arguments = ((string)kk.xua()) + Conversions.ToString(petNo) + ((string)kk.xua());
                        process.Start();
                        // WaitForInputIdle blocks until the new process can take input, and it
                        // throws if the program has no message loop, which sends control to the
                        // outer catch. Close then releases this Process object without ending the
                        // program.
                        process.WaitForInputIdle();
                        process.Close();
                    }
                    else
                    {
                        // Focus failures, such as AppActivate finding no window for the id, are
                        // swallowed here so they never reach the outer message box.
                        try
                        {
                            SwitchToThisWindow(processesByName[0].MainWindowHandle, true);
                            Interaction.AppActivate(processesByName[0].Id);
                        }
                        catch (Exception exception)
                        {
                            ProjectData.SetProjectError(exception);
                            Exception exception1 = exception;
                            ProjectData.ClearProjectError();
                        }
                    }
                }
            }
            catch (Exception exception3)
            {
                ProjectData.SetProjectError(exception3);
                Exception exception2 = exception3;
                // Other failures, such as a failed start, are shown as kk.aatz() followed by the
                // exception message, under the kk.aaua() caption.
                string str3 = ((string)kk.aatz()) + exception2.Message;
                MessageBox.Show(str3, (string)kk.aaua(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Acts only when xet() equals ac.ProductType.Enterprise. It writes petNo as plain text to
        /// Application.StartupPath + kk.xpx() + rqc. The false append flag truncates the file, so
        /// only the latest number remains, and write errors are discarded silently.
        /// </summary>
        internal static void WritePetLinkFile(int petNo)
        {
            try
            {
                if (xet() == ac.ProductType.Enterprise)
                {
                    string path = Application.StartupPath+ ((string)kk.xpx()) + rqc;
                    StreamWriter writer = new StreamWriter(path, false, Encoding.GetEncoding((string)kk.zzp()));
                    try
                    {
                        writer.Write(Conversions.ToString(petNo));
                    }
                    finally
                    {
                        if (writer != null)
                        {
                            writer.Dispose();
                        }
                    }
                }
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                Exception exception1 = exception;
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Sends a close request to the main window of the first process named like rqa without
        /// extension. CloseMainWindow only posts the request, so the program may prompt or refuse,
        /// and this method does not wait for it. Any further matching processes are left alone, and
        /// nothing here catches exceptions.
        /// </summary>
        internal static void CloseLinkedApp()
        {
            string str = Path.GetFileNameWithoutExtension(rqa);
            Process[] processesByName = Process.GetProcessesByName(str);
            if (processesByName.Length > 0)
            {
                processesByName[0].CloseMainWindow();
            }
        }

        /// <summary>
        /// Enterprise-only like WritePetLinkFile, but it first turns petCode into a number with a
        /// scalar query on ac.TBL_PETDATA and writes that number. A failed lookup jumps to the
        /// catch before the write, so the initial -1 is never written. Unlike the other writer,
        /// this method shows errors in a plain message box.
        /// </summary>
        internal static void WritePetLinkFileByCode(string petCode)
        {
            try
            {
                if (xet() == ac.ProductType.Enterprise)
                {
                    int val = -1;
                    SqlConnection connection = new SqlConnection(ac.ConnectionString1);
                    try
                    {
                        SqlCommand command;
                        connection.Open();
                        command = connection.CreateCommand();
                        // The kk.aate() fragment before the code is the same one that
                        // PetCodeExists and GetPetState use.
                        command.CommandText = ((string)kk.aaty()) + ac.TBL_PETDATA + ((string)kk.aate()) + SqlLiteral(petCode) + ((string)kk.aapp());
                        val = Conversions.ToInteger(command.ExecuteScalar());
                    }
                    finally
                    {
                        if (connection != null)
                        {
                            connection.Dispose();
                        }
                    }
                    string path = Application.StartupPath+ ((string)kk.xpx())+  rqc;
                    StreamWriter writer = new StreamWriter(path, false, Encoding.GetEncoding((string)kk.zzp()));
                    try
                    {
                        writer.Write(Conversions.ToString(val));
                    }
                    finally
                    {
                        if (writer != null)
                        {
                            writer.Dispose();
                        }
                    }
                }
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                Exception exception1 = exception;
                MessageBox.Show(exception1.Message);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Extracts every entry of zipPath into targetFolder, overwriting existing files, and
        /// returns true on success. Entry names are decoded with the kk.zzp() encoding. The first
        /// pass runs without a password; if it throws for any reason, the whole archive is read
        /// again with the kk.aatv() password and extracted from the start. Files written by a
        /// failed first pass stay on disk and are overwritten by the retry.
        /// </summary>
        internal static bool ExtractArchive(string zipPath, string targetFolder)
        {
            ReadOptions options;
            ZipFile file;
            bool flag = false;
            try
            {
                options = new ReadOptions();
                options.Encoding = Encoding.GetEncoding((string)kk.zzp());
                bool flag2 = false;
                try
                {
                    IEnumerator<ZipEntry> enumerator = null;
                    file = ZipFile.Read(zipPath, options);
                    try
                    {
                        // OverwriteSilently is set on the archive and again on each entry, so an
                        // existing file is replaced instead of raising an error.
                        file.ExtractExistingFile = ExtractExistingFileAction.OverwriteSilently;
                        try
                        {
                            enumerator = file.GetEnumerator();
                            while (enumerator.MoveNext())
                            {
                                ZipEntry local1 = enumerator.Current;
                                // Each entry is checked before it is written. A single name that
                                // leaves targetFolder throws InvalidDataException and ends the
                                // pass, with earlier entries already extracted. Such an archive
                                // therefore fails both passes and ends in the outer catch.
                                if (!IsInsideFolder(targetFolder, local1.FileName))
                                {
                                    throw new InvalidDataException(local1.FileName);
                                }
                                local1.ExtractExistingFile = ExtractExistingFileAction.OverwriteSilently;
                                local1.Extract(targetFolder);
                            }
                        }
                        finally
                        {
                            if (enumerator != null)
                            {
                                enumerator.Dispose();
                            }
                        }
                    }
                    finally
                    {
                        if (file != null)
                        {
                            file.Dispose();
                        }
                    }
                    // flag2 records that the plain pass finished, which skips the password pass.
                    // flag holds the return value.
                    flag2 = true;
                    flag = true;
                }
                catch (Exception exception)
                {
                    ProjectData.SetProjectError(exception);
                    Exception exception2 = exception;
                    flag2 = false;
                    ProjectData.ClearProjectError();
                }
                // The retry has no inner catch. A wrong password, a bad entry path or an
                // unreadable archive goes to the outer handler, which shows kk.aatw() under
                // kk.aatx() and returns false.
                if (!flag2)
                {
                    ZipFile file2;
                    file2 = ZipFile.Read(zipPath, options);
                    try
                    {
                        IEnumerator<ZipEntry> enumerator = null;
                        file2.ExtractExistingFile = ExtractExistingFileAction.OverwriteSilently;
                        // The password is set on the archive before enumeration starts, so every
                        // entry extracted in this pass uses it.
                        file2.Password = (string)kk.aatv();
                        try
                        {
                            enumerator = file2.GetEnumerator();
                            while (enumerator.MoveNext())
                            {
                                ZipEntry local3 = enumerator.Current;
                                if (!IsInsideFolder(targetFolder, local3.FileName))
                                {
                                    throw new InvalidDataException(local3.FileName);
                                }
                                local3.ExtractExistingFile = ExtractExistingFileAction.OverwriteSilently;
                                local3.Extract(targetFolder);
                            }
                        }
                        finally
                        {
                            if (enumerator != null)
                            {
                                enumerator.Dispose();
                            }
                        }
                    }
                    finally
                    {
                        if (file2 != null)
                        {
                            file2.Dispose();
                        }
                    }
                    flag = true;
                }
            }
            catch (Exception exception4)
            {
                ProjectData.SetProjectError(exception4);
                Exception exception3 = exception4;
                MessageBox.Show((string)kk.aatw(), (string)kk.aatx(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                flag = false;
                ProjectData.ClearProjectError();
            }
            return flag;
        }

        /// <summary>
        /// Resolves both paths to absolute form and tests, ignoring case, that the entry lands
        /// under the base folder. A null or empty targetFolder means the current directory. Adding
        /// a trailing separator matters: with base C:\data\, entry sub\a.txt gives
        /// C:\data\sub\a.txt and passes, ..\x.txt gives C:\x.txt and fails, and ..\data2\y gives
        /// C:\data2\y, which does not begin with C:\data\ and also fails.
        /// </summary>
        private static bool IsInsideFolder(string targetFolder, string entryName)
        {
            string baseDir = Path.GetFullPath(string.IsNullOrEmpty(targetFolder) ? "." : targetFolder);
            if (!baseDir.EndsWith(Path.DirectorySeparatorChar.ToString()))
            {
                baseDir += Path.DirectorySeparatorChar;
            }
            // A rooted entry name replaces the base inside Path.Combine, so it passes only if it
            // already lies inside the base folder.
            string fullPath = Path.GetFullPath(Path.Combine(baseDir, entryName));
            return fullPath.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase);
        }

        /// <summary>
        /// Launches the program at ac.PATH_BACKUP with the owner form's centre as its argument.
        /// When the file is missing, it shows kk.aats() + the resolved full path + kk.aatt() under
        /// kk.aatu() instead. Nothing here catches errors, so a failed start or WaitForInputIdle
        /// propagates to the caller.
        /// </summary>
        internal static void StartBackup(Form owner)
        {
            string fullPath = Path.GetFullPath(ac.PATH_BACKUP);
            if (File.Exists(fullPath))
            {
                Process process = new Process();
                process.StartInfo.FileName = ac.PATH_BACKUP;
                // The argument is kk.xua(), centre X, kk.aatr(), centre Y, kk.xua(). Integer
                // division is used: Left 100, Width 401, Top 50, Height 300 gives 300 and 200.
                process.StartInfo.Arguments = ((string)kk.xua()) + Conversions.ToString(owner.Left + (owner.Width / 2)) + ((string)kk.aatr()) + Conversions.ToString(owner.Top + (owner.Height / 2)) + ((string)kk.xua());
                process.Start();
                process.WaitForInputIdle();
                // After the new process is idle, Sleep(1000L) adds a further pause before control
                // returns to the caller.
                Sleep(1000L);
            }
            else
            {
                MessageBox.Show(((string)kk.aats()) + fullPath+ ((string)kk.aatt()), (string)kk.aatu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        /// <summary>
        /// Returns the trimmed text between the opening marker kk.zqq() + tag + kk.zqs() and the
        /// closing marker kk.aatq() + tag + kk.zqs(), or "" when either marker is missing. Only the
        /// first occurrence of each marker is searched for, so repeated tags are not paired up.
        /// </summary>
        internal static string GetTagValue(string text, string tag)
        {
            int startIndex;
            int length;
            string str;
            try
            {
                startIndex = text.IndexOf(((string)kk.zqq()) + tag + ((string)kk.zqs()));
                length = text.IndexOf(((string)kk.aatq()) + tag + ((string)kk.zqs()));
                if ((startIndex >= 0) && (length >= 0))
                {
                    // startIndex moves past the opening marker. For example, with a 5-character
                    // marker found at 10 and the closing marker at 30, the substring starts at 15
                    // with length 15. If the closing marker comes before that point, the length is
                    // negative and Substring throws; the catch returns "", as it also does for a
                    // null text.
                    startIndex += (((string)kk.zqq()) + tag + ((string)kk.zqs())).Length;
                    str = text.Substring(startIndex, length - startIndex).Trim();
                }
                else
                {
                    str = "";
                }
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                Exception exception1 = exception;
                str = "";
                ProjectData.ClearProjectError();
            }
            return str;
        }

        /// <summary>
        /// Returns true when the scalar result for customerCode against ac.TBL_CUSTDATA is above
        /// zero. Any failure, including a connection that cannot open, is swallowed and yields
        /// false, so false does not prove the code is absent. The finally closes the connection
        /// whether or not the query ran.
        /// </summary>
        internal static bool CustomerCodeExists(string customerCode)
        {
            bool flag = false;
            SqlConnection connection = new SqlConnection(ac.ConnectionString1);
            SqlCommand command;
            try
            {
                connection.Open();
                command = connection.CreateCommand();
                command.CommandText =  ((string)kk.yxz()) + ac.TBL_CUSTDATA + ((string)kk.aaqe())+ SqlLiteral(customerCode) + ((string)kk.aatp());
                flag = Conversions.ToInteger(command.ExecuteScalar()) > 0;
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                Exception exception1 = exception;
                ProjectData.ClearProjectError();
            }
            finally
            {
                connection.Close();
            }
            return flag;
        }

        /// <summary>
        /// Same check as CustomerCodeExists, keyed by the numeric customerNo, which is concatenated
        /// directly without SqlLiteral. The connection is disposed in the inner finally, and errors
        /// still give false.
        /// </summary>
        internal static bool CustomerExists(int customerNo)
        {
            bool flag = false;
            try
            {
                SqlCommand command;
                SqlConnection connection = new SqlConnection(ac.ConnectionString1);
                try
                {
                    connection.Open();
                    command = connection.CreateCommand();
                    command.CommandText =  ((string)kk.yxz()) + ac.TBL_CUSTDATA + ((string)kk.aaqf())+ Conversions.ToString(customerNo) + ((string)kk.aato());
                    flag = Conversions.ToInteger(command.ExecuteScalar()) > 0;
                }
                finally
                {
                    if (connection != null)
                    {
                        connection.Dispose();
                    }
                }
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                Exception exception1 = exception;
                ProjectData.ClearProjectError();
            }
            return flag;
        }

        /// <summary>
        /// Returns 0 when no row comes back for customerCode, -1 when the first row's kk.aatn()
        /// column equals kk.aath(), and 1 when it differs. Errors are rethrown as a new Exception
        /// with the original message only, so callers must catch to tell a failure apart from these
        /// three results.
        /// </summary>
        internal static int GetCustomerState(string customerCode)
        {
            int val;
            try
            {
                DataTable table = new DataTable();
                try
                {
                    SqlConnection connection = new SqlConnection(ac.ConnectionString1);
                    try
                    {
                        SqlCommand command;
                        connection.Open();
                        command =  new SqlCommand(((string)kk.aatk()) +ac.TBL_CUSTDATA +((string)kk.aatl()) +SqlLiteral(customerCode)+ ((string)kk.aatm()), connection);
                        // table.Load reads the whole result before the connection is disposed, so
                        // the rows are still available after the finally.
                        table.Load(command.ExecuteReader());
                    }
                    finally
                    {
                        if (connection != null)
                        {
                            connection.Dispose();
                        }
                    }
                    if (table.Rows.Count > 0)
                    {
                        // CompareString with false compares ordinally, so a value that differs
                        // from kk.aath() only in letter case still counts as different and gives
                        // 1.
                        if (Operators.CompareString(Conversions.ToString(table.Rows[0][(string)kk.aatn()]), (string)kk.aath(), false) != 0)
                        {
                            val = 1;
                        }
                        else
                        {
                            val = -1;
                        }
                    }
                    else
                    {
                        val = 0;
                    }
                }
                finally
                {
                    if (table != null)
                    {
                        table.Dispose();
                    }
                }
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                Exception exception1 = exception;
                throw new Exception(exception1.Message);
            }
            return val;
        }

        /// <summary>
        /// Pet version of CustomerCodeExists: a positive scalar result for petCode against
        /// ac.TBL_PETDATA gives true. Any error gives false, and the connection is closed in
        /// finally.
        /// </summary>
        internal static bool PetCodeExists(string petCode)
        {
            bool flag = false;
            SqlConnection connection = new SqlConnection(ac.ConnectionString1);
            SqlCommand command;
            try
            {
                connection.Open();
                command = connection.CreateCommand();
                command.CommandText =  ((string)kk.yxz()) + ac.TBL_PETDATA + ((string)kk.aate()) + SqlLiteral(petCode)+ ((string)kk.aatj());
                flag = Conversions.ToInteger(command.ExecuteScalar()) > 0;
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                Exception exception1 = exception;
                ProjectData.ClearProjectError();
            }
            finally
            {
                connection.Close();
            }
            return  flag;
        }

        /// <summary>
        /// Pet version of CustomerExists. It uses the same kk.yxz() and kk.ypz() fragments that
        /// OpenLinkedPet puts before the number, and errors give false.
        /// </summary>
        internal static bool PetExists(int petNo)
        {
            bool flag = false;
            SqlConnection connection = new SqlConnection(ac.ConnectionString1);
            SqlCommand command;
            try
            {
                connection.Open();
                command = connection.CreateCommand();
                command.CommandText =  ((string)kk.yxz()) + ac.TBL_PETDATA + ((string)kk.ypz()) +Conversions.ToString(petNo) + ((string)kk.aati());
                flag = Conversions.ToInteger(command.ExecuteScalar()) > 0;
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                Exception exception1 = exception;
                ProjectData.ClearProjectError();
            }
            finally
            {
                connection.Close();
            }
            return flag;
        }

        /// <summary>
        /// Same three-way result as GetCustomerState, read from the first row's kk.aatg() column
        /// for petCode. It returns 0 for no row, -1 when the value equals kk.aath() ordinally, and
        /// 1 otherwise. Errors are rethrown with only the message.
        /// </summary>
        internal static int GetPetState(string petCode)
        {
            int val;
            try
            {
                DataTable table = new DataTable();
                try
                {
                    SqlConnection connection = new SqlConnection(ac.ConnectionString1);
                    try
                    {
                        SqlCommand command;
                        connection.Open();
                        command = connection.CreateCommand();
                        command.CommandText =  ((string)kk.aatd()) +ac.TBL_PETDATA + ((string)kk.aate()) + SqlLiteral(petCode)+ ((string)kk.aatf());
                        table.Load(command.ExecuteReader());
                    }
                    finally
                    {
                        if (connection != null)
                        {
                            connection.Dispose();
                        }
                    }
                    if (table.Rows.Count > 0)
                    {
                        if (Operators.CompareString(Conversions.ToString(table.Rows[0][(string)kk.aatg()]), (string)kk.aath(), false) != 0)
                        {
                            val = 1;
                        }
                        else
                        {
                            val = -1;
                        }
                    }
                    else
                    {
                        val = 0;
                    }
                }
                finally
                {
                    if (table != null)
                    {
                        table.Dispose();
                    }
                }
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                Exception exception1 = exception;
                throw new Exception(exception1.Message);
            }
            return val;
        }

        /// <summary>
        /// Builds and returns command text without executing it. A prefix with ac.TBL_CUSTDATA and
        /// 35 fixed fragments come first, then kk.zfh() and the values in a fixed order: clinic
        /// number, customerCode, name, nameReading, 31 kk.zhq() fillers, note, and finally
        /// kk.ytg(). Each string value is wrapped as kk.zfi() + SqlLiteral(value) + kk.ydw(), so a
        /// null value leaves nothing between the wrappers.
        /// </summary>
        internal static string BuildCustomerInsertSql(string customerCode,      string name,         string nameReading,         string note)
        {            
            try
            {
                StringBuilder builder = new StringBuilder();
                int clinicNo = GetClinicNo();
                builder.Append(((string)kk.zej()) + ac.TBL_CUSTDATA);
                builder.Append((string)kk.aarv());
                builder.Append((string)kk.zgb());
                builder.Append((string)kk.aarw());
                builder.Append((string)kk.aarx());
                builder.Append((string)kk.aary());
                builder.Append((string)kk.aarz());
                builder.Append((string)kk.aasa());
                builder.Append((string)kk.aasb());
                builder.Append((string)kk.aasc());
                builder.Append((string)kk.aasd());
                builder.Append((string)kk.aase());
                builder.Append((string)kk.aasf());
                builder.Append((string)kk.aasg());
                builder.Append((string)kk.aash());
                builder.Append((string)kk.aasi());
                builder.Append((string)kk.aasj());
                builder.Append((string)kk.aask());
                builder.Append((string)kk.aasl());
                builder.Append((string)kk.aasm());
                builder.Append((string)kk.aasn());
                builder.Append((string)kk.aaso());
                builder.Append((string)kk.aasp());
                builder.Append((string)kk.aasq());
                builder.Append((string)kk.aasr());
                builder.Append((string)kk.aass());
                builder.Append((string)kk.aast());
                builder.Append((string)kk.aasu());
                builder.Append((string)kk.aasv());
                builder.Append((string)kk.aasw());
                builder.Append((string)kk.aasx());
                builder.Append((string)kk.aasy());
                builder.Append((string)kk.aasz());
                builder.Append((string)kk.aata());
                builder.Append((string)kk.aatb());
                builder.Append((string)kk.aatc());
                builder.Append((string)kk.zfh());
                // StringBuilder.Append(int) writes the clinic number from GetClinicNo() in
                // decimal, with no wrapping.
                builder.Append(clinicNo);
                builder.Append(((string)kk.zfi()) + SqlLiteral(customerCode) + ((string)kk.ydw()));
                builder.Append(((string)kk.zfi()) + SqlLiteral(name) + ((string)kk.ydw()));
                builder.Append(((string)kk.zfi()) + SqlLiteral(nameReading) + ((string)kk.ydw()));
                // The 31 kk.zhq() appends sit between nameReading and note, so changing how many
                // there are changes where note falls in the sequence.
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append(((string)kk.zfi()) + SqlLiteral(note) + ((string)kk.ydw()));
                builder.Append((string)kk.ytg());
                return builder.ToString();
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                Exception exception1 = exception;
                // Failures in GetClinicNo also end up here and are rethrown as a plain Exception
                // with the message only.
                throw new Exception(exception1.Message);
            }
        }

        /// <summary>
        /// Builds command text for ac.TBL_PETDATA without executing it. Fixed fragments come first,
        /// then kk.zfh(), petNo, the part of petCode before its first '-', petCode itself, name,
        /// three kk.zhq() fillers, note, kk.ycw() and kk.yqa(). String values are wrapped and
        /// passed through SqlLiteral as in BuildCustomerInsertSql.
        /// </summary>
        internal static string BuildPetInsertSql(int petNo, string petCode, string name, string note)
        {
            string str;
            try
            {
                StringBuilder builder = new StringBuilder();
                // Split keeps only the first piece: "123-2" gives "123", "123" with no dash is
                // unchanged, and "-5" gives "". A null petCode throws here and leaves the method
                // as a plain Exception.
                string str2 = petCode.Split(new char[] { '-' })[0];
                builder.Append(((string)kk.zej()) + ac.TBL_PETDATA);
                builder.Append((string)kk.aarr());
                builder.Append((string)kk.zgb());
                builder.Append((string)kk.zge());
                builder.Append((string)kk.zgf());
                builder.Append((string)kk.aars());
                builder.Append((string)kk.zgg());
                builder.Append((string)kk.aart());
                builder.Append((string)kk.aaru());
                builder.Append((string)kk.zfh());
                builder.Append(petNo);
                builder.Append(((string)kk.zfi()) + SqlLiteral(str2) + ((string)kk.ydw()));
                builder.Append(((string)kk.zfi()) + SqlLiteral(petCode) + ((string)kk.ydw()));
                builder.Append(((string)kk.zfi()) + SqlLiteral(name) + ((string)kk.ydw()));
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append((string)kk.zhq());
                builder.Append(((string)kk.zfi()) + SqlLiteral(note) + ((string)kk.ydw()));
                builder.Append((string)kk.ycw());
                builder.Append((string)kk.yqa());
                str = builder.ToString();
            }
            catch (Exception exception)
            {
                ProjectData.SetProjectError(exception);
                Exception exception1 = exception;
                throw new Exception(exception1.Message);
            }
            return str;
        }
    }
}
