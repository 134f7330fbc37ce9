/*
 * Imports measurement log files into a SQL Server table and records event rows there. It also
 * turns a spec's detail rows into comma-separated text, trims the event table, checks which PC
 * saved a recipe, and keeps a local error-log file. Helpers parse comma-separated files, list
 * Windows credentials through CredEnumerate and run a command-line uninstall whose output decides
 * success. Every database method opens its own SqlConnection from ac.ConnectionString1 and takes
 * table names from fields of ac. The static fields test_worker and test_model carry values from
 * one WriteEventLog call to the next. WriteErrorLog depends on CheckLogFile having created the
 * file rqn.
 */
namespace w
{
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using Microsoft.VisualBasic.FileIO;
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.Data;
    using System.Data.SqlClient;
    using System.Diagnostics;
    using System.IO;
    using System.Runtime.InteropServices;
    using System.Text;
    using System.Windows.Forms;

    internal partial class EtcFunction
    {
        /// <summary>
        /// Gathers the .log files from the directory given by ClinicSettings.g(1). Each row not yet in the
        /// table, matched by TEST_TIME, is inserted in one transaction, then every gathered file is
        /// moved to the archive folder. Files are moved only after the commit, so a failed import
        /// leaves them in place to be read again.
        /// </summary>
        internal static void ImportLogFiles()
        {
            try
            {
                // The setting index 1 is passed to ClinicSettings.g, and its result is the
                // directory scanned for log files.
                int num = 1;
                string directoryLogPath = ClinicSettings.g(num);
                if (Directory.Exists(directoryLogPath))
                {
                    List<string> list = new List<string>();
                    // Only the top level of the folder is scanned, so log files in subfolders are
                    // never imported or archived.
                    foreach (string text in Directory.EnumerateFiles(directoryLogPath, "*.*", System.IO.SearchOption.TopDirectoryOnly))
                    {
                        string text2 = Path.GetExtension(text);
                        // The extension is lower-cased before an ordinal comparison, so "A.LOG"
                        // matches. "a.log.bak" has the extension ".bak" and is left out.
                        if (Operators.CompareString(text2.ToLower(), ".log", false) == 0)
                        {
                            list.Add(text);
                        }
                    }
                    // When no .log file is found, no connection is opened and nothing is moved.
                    if (list.Count != 0)
                    {
                        SqlConnection sqlConnection = new SqlConnection(ac.ConnectionString1);
                        try
                        {
                            sqlConnection.Open();
                            SqlCommand sqlCommand = sqlConnection.CreateCommand();
                            // A single command and transaction serve every file. If an exception
                            // reaches the outer catch before Commit, disposing the connection
                            // rolls back all rows inserted in this run, and the files are not
                            // moved.
                            sqlCommand.Transaction = sqlConnection.BeginTransaction();
                            foreach (string text3 in list)
                            {
                                List<string> list2 = new List<string>();
                                // The raw lines are kept so that raw line i can be stored beside
                                // parsed row i. The pairing holds only while each raw line yields
                                // exactly one parsed row.
                                StreamReader streamReader = new StreamReader(text3, Encoding.GetEncoding("EUC-KR"));
                                try
                                {
                                    while (!streamReader.EndOfStream)
                                    {
                                        list2.Add(streamReader.ReadLine());
                                    }
                                }
                                finally
                                {
                                    if (streamReader != null)
                                    {
                                        ((IDisposable)streamReader).Dispose();
                                    }
                                }
                                // log_field_count is the required field count per row. A file with any row of
                                // another width gives an empty list, and its rows are skipped,
                                // though the file is still moved to the archive below.
                                List<string[]> list3 = ReadCsvFile(text3, log_field_count, Encoding.GetEncoding("EUC-KR"), false);
                                int num2 = 0;
                                // For an empty parse result, the bound becomes -1 and the loop
                                // body never runs.
                                int num3 = checked(list3.Count - 1);
                                for (int i = num2; i <= num3; i = checked(i + 1))
                                {
                                    string[] array = list3[i];
                                    // The fifth field, at index 4, is the key that decides whether
                                    // a row is already stored.
                                    string text4 = array[4];
                                    // The same command object is reused for every query. Clearing
                                    // it first means only this row's parameters are bound.
                                    sqlCommand.Parameters.Clear();
                                    sqlCommand.Parameters.AddWithValue("@TEST_TIME", text4);
                                    sqlCommand.CommandText = string.Concat(new string[]
                                    {
                                        "SELECT COUNT(*) FROM ",
                                        ac.wa,
                                        " WHERE TEST_TIME = @TEST_TIME"
                                    });
                                    // The check runs inside the open transaction, so it sees rows
                                    // inserted earlier in this run. If two rows share a TEST_TIME
                                    // value, whether in one file or across files, only the first
                                    // is inserted.
                                    if (Conversions.ToInteger(sqlCommand.ExecuteScalar()) == 0)
                                    {
                                        StringBuilder stringBuilder = new StringBuilder();
                                        stringBuilder.Append("");
                                        stringBuilder.Append("INSERT INTO " + ac.wa);
                                        stringBuilder.Append(" ([PC_NICKNAME],[SPEC_ID],[TEST_TIME],[PATH_CODE],[PA_FILE_TYPE],[RECIPE_PARA_TXT],[DRAW_METER_X],[SPEED_LEVEL],[SCAN_HEIGHT],[SCAN_INTERVAL],[SCAN_TYPE],[MODEL],[TEST_TYPE],[TIP_NAME],[TIP_FREQ],[TIP_N_CONST],[SCANNER_TYPE],[SCAN_SIZE],[SCAN_ANGLE],[SCAN_FREQ],[TIP_DIAMETER],[RMS_MIN],[RMS_MAX]");
                                        stringBuilder.Append(",[IS_AUTO_FOCUS_BEFORE_START]");
                                        stringBuilder.Append(",[IS_AUTO_FOCUS_AFTER_FINISH]");
                                        stringBuilder.Append(") VALUES (");
                                        stringBuilder.Append("@TEST_TIME");
                                        stringBuilder.Append(",@LINE_TEXT");
                                        stringBuilder.Append(")");
                                        // @TEST_TIME is still bound from the count query and is
                                        // reused here. @LINE_TEXT carries the whole raw line that
                                        // matches parsed row i.
                                        sqlCommand.Parameters.AddWithValue("@LINE_TEXT", list2[i]);
                                        sqlCommand.CommandText = stringBuilder.ToString();
                                        sqlCommand.ExecuteNonQuery();
                                    }
                                }
                            }
                            // There is one commit, after all files are processed, and it comes
                            // before any file is moved.
                            sqlCommand.Transaction.Commit();
                        }
                        finally
                        {
                            if (sqlConnection != null)
                            {
                                ((IDisposable)sqlConnection).Dispose();
                            }
                        }
                        // Archiving has its own catch, so a failed move leaves the committed rows
                        // in place. A file left behind is read again on the next run, but its rows
                        // are skipped by the TEST_TIME check.
                        try
                        {
                            string text7 = "";
                            // On the server PC, the archive folder sits beside the parent of the
                            // startup folder. For example, "C:\App\bin" gives
                            // "C:\App\LOGFILE_V1_DTP\".
                            if (IsServerPC())
                            {
                                text7 = Path.GetDirectoryName(System.Windows.Forms.Application.StartupPath) + @"\LOGFILE_V1_DTP\";
                            }
                            else
                            {
                                // Other PCs take the base folder from the INSTALL_FOLDER registry
                                // value, read through GetRegValue with an empty default.
                                string text8 = GetRegValue(@"SOFTWARE\AFM_RECIPE", "INSTALL_FOLDER", "");
                                if (!text8.EndsWith(@"\"))
                                {
                                    // A trailing backslash is ensured, so "D:\Rcp" becomes
                                    // "D:\Rcp\LOGFILE_V1_DTP\". An empty value becomes "\", which
                                    // puts the folder at the root of the current drive.
                                    text8 += @"\";
                                }
                                text7 = text8 + @"LOGFILE_V1_DTP\";
                            }
                            if (!Directory.Exists(text7))
                            {
                                // CreateDirectory also creates any missing parent folders.
                                Directory.CreateDirectory(text7);
                            }
                            foreach (string text9 in list)
                            {
                                string destFileName = text7 + Path.GetFileName(text9);
                                // Overwrite is set to true, so an archived file with the same name
                                // is replaced.
                                global::EvviZo.My.MyProject.Computer.FileSystem.MoveFile(text9, destFileName, true);
                            }
                        }
                        catch (Exception ex3)
                        {
                            ProjectData.SetProjectError(ex3);
                            Exception ex = ex3;
                            ProjectData.ClearProjectError();
                        }
                    }
                }
                else
                {
                    // A missing directory only shows a warning that names the path and asks to
                    // check it on the server computer. Nothing is imported.
                    System.Windows.Forms.MessageBox.Show("지정된 디렉토리가 없습니다. \r\n" + directoryLogPath + " \r\n이 디렉토리가 서버컴퓨터에 정확한지 확인하십시오.", "디렉토리오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                }
            }
            catch (Exception ex4)
            {
                // Any other failure shows the exception text with a note that an open log file can
                // stop the import from finishing.
                ProjectData.SetProjectError(ex4);
                Exception ex2 = ex4;
                System.Windows.Forms.MessageBox.Show("로그파일을 읽어 DB에 저장하는데 오류가 발생했습니다.(로그파일이 열려 있으면 정상적으로 종료되지 않을 수 있습니다.)\r\n" + ex2.Message, "에러", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
        }
        /// <summary>
        /// Lists the current user's stored credentials through CredEnumerate with a null filter and
        /// flags 0. When the call returns false, the result is an empty array. When an exception
        /// occurs, a message box is shown and null is returned.
        /// </summary>
        private static CREDENTIAL[] EnumServices()
        {
            int enumarated = 0;
            IntPtr arrayOfStruct = IntPtr.Zero;
            List<CREDENTIAL> enumStruct = new List<CREDENTIAL>();
            try
            {
                // The API fills in the number of entries and a pointer to a block of that many
                // pointers.
                bool flag = CredEnumerate((string)null, 0, ref enumarated, ref arrayOfStruct);
                if (flag)
                {
                    IntPtr intPtr = arrayOfStruct;
                    int num = 0;
                    // With zero entries the bound is -1, so nothing is read.
                    int num2 = checked(enumarated - 1);
                    for (int i = num; i <= num2; i = checked(i + 1))
                    {
                        enumStruct.Add((CREDENTIAL)Marshal.PtrToStructure(Marshal.ReadIntPtr(intPtr), typeof(CREDENTIAL)));
                        // Each slot in the returned block is a pointer to a structure, so the
                        // pointer is read first and then marshalled into CREDENTIAL; the cursor then
                        // advances by one pointer width, which is 4 bytes in a 32-bit process and
                        // 8 in a 64-bit one.
                        intPtr = intPtr + IntPtr.Size;
                    }
                }
            }
            catch (Exception ex3)
            {
                ProjectData.SetProjectError(ex3);
                Exception ex = ex3;
                System.Windows.Forms.MessageBox.Show(ex.Message);
                CREDENTIAL[] result = null;
                ProjectData.ClearProjectError();
                return result;
            }
            return enumStruct.ToArray();
        }
        /// <summary>
        /// Returns true when any enumerated credential's TargetName equals sName in an ordinal,
        /// case-sensitive comparison. If EnumServices returns null, reading Length throws, the
        /// catch sets the result to false, and so every failure reads as not found.
        /// </summary>
        internal static bool IsServiceRunning(string sName)
        {
            bool result = false;
            try
            {
                CREDENTIAL[] array = EnumServices();
                int i = 0;
                while (i < array.Length)
                {
                    // The loop stops at the first match, so duplicate target names do not matter.
                    CREDENTIAL serviceStateInfo = array[i];
                    bool flag = Operators.CompareString(serviceStateInfo.TargetName, sName, false) == 0;
                    if (flag)
                    {
                        result = true;
                        break;
                    }
                    i = checked(i + 1);
                }
            }
            catch (Exception ex3)
            {
                ProjectData.SetProjectError(ex3);
                Exception ex = ex3;
                result = false;
                ProjectData.ClearProjectError();
            }
            return result;
        }
        /// <summary>
        /// Runs the command interpreter with /c and the arguments built below. It returns true only
        /// when the captured standard output contains "States of the transaction". Any exception,
        /// including one from Start, leaves the result false.
        /// </summary>
        internal static bool UninstallService(string cName, string sName, string sOpt)
        {
            bool result = false;
            try
            {
                string fileName = cName;
                string str = sName;
                string text = "";
                Process process = new Process();
                try
                {
                    // ComSpec gives the path of the command interpreter. Standard output is
                    // redirected so that it can be searched afterwards.
                    process.StartInfo.FileName = Environment.GetEnvironmentVariable("ComSpec");
                    process.StartInfo.UseShellExecute = false;
                    process.StartInfo.RedirectStandardOutput = true;
                    process.StartInfo.RedirectStandardInput = false;
                    process.StartInfo.CreateNoWindow = true;
                    ProcessStartInfo startInfo = process.StartInfo;
                    // cName and sName are joined with nothing between them, so cName "C:\t\" and
                    // sName "svc.exe" give "/c C:\t\svc.exe /uninstall  /" followed by sOpt.
                    startInfo.Arguments = string.Concat(new string[]
                    {
                        "/c ",
                        fileName,
                        "",
                        str,
                        " /uninstall  /",
                        sOpt
                    });
                    process.StartInfo.Verb = "runas";
                    process.Start();
                    // All output is read before WaitForExit. Waiting first could block if the
                    // child fills the output pipe.
                    text = process.StandardOutput.ReadToEnd();
                    process.WaitForExit();
                    process.Close();
                }
                finally
                {
                    if (process != null)
                    {
                        ((IDisposable)process).Dispose();
                    }
                }
                // The search is case-sensitive, so output with any other casing counts as failure.
                if (text.Contains("States of the transaction"))
                {
                    result = true;
                }
                else
                {
                    result = false;
                }
            }
            catch (Exception ex3)
            {
                ProjectData.SetProjectError(ex3);
                Exception ex = ex3;
                ProjectData.ClearProjectError();
            }
            return result;
        }
        /// <summary>
        /// Parses a comma-delimited file with or without quote handling and keeps no surrounding
        /// whitespace trimming. The result is all-or-nothing on width: with FieldCount 3, the lines
        /// "a,b,c" and "d,e" give an empty list. If parsing throws partway through, the rows read
        /// so far are returned.
        /// </summary>
        internal static List<string[]> ReadCsvFile(string FileName, int FieldCount, Encoding encoding, bool IsUsedQuote)
        {
            List<string[]> list = new List<string[]>();
            try
            {
                if (IsUsedQuote)
                {
                    TextFieldParser textFieldParser = new TextFieldParser(FileName);
                    try
                    {
                        textFieldParser.TextFieldType = FieldType.Delimited;
                        textFieldParser.SetDelimiters(new string[]
                        {
                            ","
                        });
                        textFieldParser.TrimWhiteSpace = false;
                        // With quote handling, the line a,"b,c",d yields three fields and the
                        // middle field is b,c.
                        textFieldParser.HasFieldsEnclosedInQuotes = true;
                        while (!textFieldParser.EndOfData)
                        {
                            string[] array = textFieldParser.ReadFields();
                            bool flag = array.Length != FieldCount;
                            if (flag)
                            {
                                // Rows already collected are dropped, so a caller never gets a mix
                                // of valid rows and a missing tail.
                                list.Clear();
                                break;
                            }
                            list.Add(array);
                        }
                    }
                    finally
                    {
                        if (textFieldParser != null)
                        {
                            ((IDisposable)textFieldParser).Dispose();
                        }
                    }
                }
                else
                {
                    TextFieldParser textFieldParser2 = new TextFieldParser(FileName);
                    try
                    {
                        textFieldParser2.TextFieldType = FieldType.Delimited;
                        textFieldParser2.SetDelimiters(new string[]
                        {
                            ","
                        });
                        textFieldParser2.TrimWhiteSpace = false;
                        // Without quote handling, the same line a,"b,c",d yields four fields with
                        // the quote marks kept, so it usually fails the width check.
                        textFieldParser2.HasFieldsEnclosedInQuotes = false;
                        while (!textFieldParser2.EndOfData)
                        {
                            string[] array2 = textFieldParser2.ReadFields();
                            bool flag2 = array2.Length != FieldCount;
                            if (flag2)
                            {
                                list.Clear();
                                break;
                            }
                            list.Add(array2);
                        }
                    }
                    finally
                    {
                        if (textFieldParser2 != null)
                        {
                            ((IDisposable)textFieldParser2).Dispose();
                        }
                    }
                }
            }
            catch (Exception ex3)
            {
                ProjectData.SetProjectError(ex3);
                Exception ex = ex3;
                ProjectData.ClearProjectError();
            }
            return list;
        }
        /// <summary>
        /// Tries a quote-aware parse first and falls back to a plain comma split. It is otherwise
        /// the same as the four-argument overload, including the all-or-nothing width rule.
        /// </summary>
        internal static List<string[]> ReadCsvFile(string FileName, int FieldCount, Encoding encoding)
        {
            List<string[]> list = new List<string[]>();
            try
            {
                TextFieldParser textFieldParser = new TextFieldParser(FileName);
                try
                {
                    textFieldParser.TextFieldType = FieldType.Delimited;
                    textFieldParser.SetDelimiters(new string[]
                    {
                        ","
                    });
                    textFieldParser.TrimWhiteSpace = false;
                    textFieldParser.HasFieldsEnclosedInQuotes = true;
                    while (!textFieldParser.EndOfData)
                    {
                        string[] array = textFieldParser.ReadFields();
                        if (array.Length != FieldCount)
                        {
                            list.Clear();
                            break;
                        }
                        list.Add(array);
                    }
                }
                finally
                {
                    if (textFieldParser != null)
                    {
                        ((IDisposable)textFieldParser).Dispose();
                    }
                }
                // The fallback runs when the first parse gave nothing or its rows are not 15 wide.
                // Since every kept row has FieldCount fields, any FieldCount other than 15 always
                // discards the quoted result and lets the plain parse decide.
                if (list.Count == 0 || list[0].Length != 15)
                {
                    list.Clear();
                    // If the quoted parse threw, for example on a malformed quoted line, control
                    // has already passed to the outer catch and this fallback never runs.
                    TextFieldParser textFieldParser2 = new TextFieldParser(FileName);
                    try
                    {
                        textFieldParser2.TextFieldType = FieldType.Delimited;
                        textFieldParser2.SetDelimiters(new string[]
                        {
                            ","
                        });
                        textFieldParser2.TrimWhiteSpace = false;
                        textFieldParser2.HasFieldsEnclosedInQuotes = false;
                        while (!textFieldParser2.EndOfData)
                        {
                            string[] array2 = textFieldParser2.ReadFields();
                            bool flag = array2.Length != FieldCount;
                            if (flag)
                            {
                                list.Clear();
                                break;
                            }
                            list.Add(array2);
                        }
                    }
                    finally
                    {
                        if (textFieldParser2 != null)
                        {
                            ((IDisposable)textFieldParser2).Dispose();
                        }
                    }
                }
            }
            catch (Exception ex3)
            {
                ProjectData.SetProjectError(ex3);
                Exception ex = ex3;
                ProjectData.ClearProjectError();
            }
            return list;
        }
        /// <summary>
        /// Inserts one event row. The nonempty sWstr1 and sWstr2 are kept in test_worker and test_model, so an
        /// empty argument reuses the value left by an earlier call. Both are reset only after a
        /// successful insert.
        /// </summary>
        internal static void WriteEventLog(int iEvent, string scmdName, int iState, string sWstr1, string sWstr2, string sWstr3, string sWstr4, string sWstr5, decimal iWdata, string sTestTime, string sPaFileType)
        {
            try
            {
                string pc_nickname = global::EvviZo.My.MyProject.Forms.MDIParentStart.m_pc_nickname;
                DateTime now = DateAndTime.Now;
                // The timestamp keeps hundredths of a second and is bound as a string to TR_TIME.
                string str = now.ToString("yyyy-MM-dd HH:mm:ss.ff");
                // Operators.CompareString treats null as equal to "", so a null argument also
                // keeps the cached value.
                bool flag = Operators.CompareString(sWstr1, "", false) != 0;
                if (flag)
                {
                    test_worker = sWstr1;
                }
                bool flag2 = Operators.CompareString(sWstr2, "", false) != 0;
                if (flag2)
                {
                    test_model = sWstr2;
                }
                StringBuilder stringBuilder = new StringBuilder();
                stringBuilder.Append("INSERT INTO " + ac.ww);
                stringBuilder.Append(" ([PC_NICKNAME],[TEST_TIME],[MOD_ID]");
                stringBuilder.Append(",[CMD_NM]");
                stringBuilder.Append(",[STEP]");
                stringBuilder.Append(",[TR_TIME]");
                stringBuilder.Append(",[WKR]");
                stringBuilder.Append(",[MDL]");
                stringBuilder.Append(",[SPEC_ID]");
                stringBuilder.Append(",[USR_NO]");
                stringBuilder.Append(",[PATH_CODE]");
                stringBuilder.Append(",[PA_FILE_TYPE]");
                stringBuilder.Append(",[POINT_NO]");
                stringBuilder.Append(") VALUES (");
                stringBuilder.Append("@PC_NICKNAME");
                stringBuilder.Append(",@TEST_TIME");
                // iEvent, iState and iWdata are numeric and are written into the SQL text itself.
                // Every string value goes through a parameter.
                stringBuilder.Append("," + Conversions.ToString(iEvent));
                stringBuilder.Append(",@CMD_NM");
                stringBuilder.Append("," + Conversions.ToString(iState));
                stringBuilder.Append(",@TR_TIME");
                stringBuilder.Append(",@WKR");
                stringBuilder.Append(",@MDL");
                stringBuilder.Append(",@SPEC_ID");
                stringBuilder.Append(",@USR_NO");
                stringBuilder.Append(",@PATH_CODE");
                stringBuilder.Append(",@PA_FILE_TYPE");
                stringBuilder.Append("," + Conversions.ToString(iWdata));
                stringBuilder.Append(")");
                SqlConnection sqlConnection = new SqlConnection(ac.ConnectionString1);
                SqlCommand sqlCommand;
                try
                {
                    sqlConnection.Open();
                    sqlCommand = sqlConnection.CreateCommand();
                    sqlCommand.CommandText = stringBuilder.ToString();
                    // A null string is sent as DBNull, so the column receives NULL. An empty
                    // cached worker or model after a reset is stored as an empty string, not NULL.
                    sqlCommand.Parameters.AddWithValue("@PC_NICKNAME", (object)pc_nickname ?? DBNull.Value);
                    sqlCommand.Parameters.AddWithValue("@CMD_NM", (object)scmdName ?? DBNull.Value);
                    sqlCommand.Parameters.AddWithValue("@TR_TIME", str);
                    sqlCommand.Parameters.AddWithValue("@WKR", (object)test_worker ?? DBNull.Value);
                    sqlCommand.Parameters.AddWithValue("@MDL", (object)test_model ?? DBNull.Value);
                    sqlCommand.Parameters.AddWithValue("@SPEC_ID", (object)sWstr3 ?? DBNull.Value);
                    sqlCommand.Parameters.AddWithValue("@USR_NO", (object)sWstr4 ?? DBNull.Value);
                    sqlCommand.Parameters.AddWithValue("@PATH_CODE", (object)sWstr5 ?? DBNull.Value);
                    sqlCommand.Parameters.AddWithValue("@TEST_TIME", (object)sTestTime ?? DBNull.Value);
                    sqlCommand.Parameters.AddWithValue("@PA_FILE_TYPE", (object)sPaFileType ?? DBNull.Value);
                    sqlCommand.ExecuteNonQuery();
                }
                finally
                {
                    if (sqlConnection != null)
                    {
                        ((IDisposable)sqlConnection).Dispose();
                    }
                }
                // Reached only when the insert succeeded; after an exception the cached test_worker and
                // test_model stay set for the next call.
                test_worker = "";
                test_model = "";
            }
            catch (Exception ex3)
            {
                ProjectData.SetProjectError(ex3);
                Exception ex = ex3;
                ProjectData.ClearProjectError();
            }
        }
        /// <summary>
        /// Returns one line per joined row, each holding 19 comma-separated values and ending in
        /// CRLF, in index_no order. Any failure, such as a DBNull in a column converted to a number
        /// or boolean, ends the loop and returns the text built up to that row.
        /// </summary>
        internal static string GetSpecDetailText(int iStrno)
        {
            StringBuilder stringBuilder = new StringBuilder();
            try
            {
                DataTable dataTable = new DataTable();
                try
                {
                    SqlConnection sqlConnection = new SqlConnection(ac.ConnectionString1);
                    try
                    {
                        sqlConnection.Open();
                        SqlCommand sqlCommand = sqlConnection.CreateCommand();
                        sqlCommand.CommandText = "select * from  " + ac.TBL_SPEC_DETAIL + "";
                        sqlCommand.CommandText = sqlCommand.CommandText + " INNER JOIN " + ac.TBL_SPEC + "";
                        sqlCommand.CommandText = sqlCommand.CommandText + " ON ";
                        // The spec number is written into the SQL text as the ON condition of the
                        // join between the detail and spec tables.
                        sqlCommand.CommandText = sqlCommand.CommandText + "spec_id = " + Conversions.ToString(iStrno);
                        sqlCommand.CommandText = sqlCommand.CommandText + " ORDER BY ";
                        sqlCommand.CommandText = sqlCommand.CommandText + "index_no";
                        // The reader is fully loaded into the table before the connection is
                        // disposed, so the rows are walked afterwards without a connection.
                        dataTable.Load(sqlCommand.ExecuteReader());
                    }
                    finally
                    {
                        if (sqlConnection != null)
                        {
                            ((IDisposable)sqlConnection).Dispose();
                        }
                    }
                    IEnumerator enumerator = dataTable.Rows.GetEnumerator();
                    try
                    {
                        while (enumerator.MoveNext())
                        {
                            DataRow dataRow = (DataRow)enumerator.Current;
                            string pathCode = Conversions.ToString(dataRow["PATH_CODE"]);
                            string testTime = Conversions.ToString(dataRow["TEST_TIME"]);
                            int paIndex = Conversions.ToInteger(dataRow["PA_INDEX"]);
                            string actType = Conversions.ToString(dataRow["ACT_TYPE"]);
                            int actPara = Conversions.ToInteger(dataRow["ACT_PARA"]);
                            string rrActType = Conversions.ToString(dataRow["RR_ACT_TYPE"]);
                            string rrActPara = Conversions.ToString(dataRow["RR_ACT_PARA"]);
                            decimal rrActPara2 = Conversions.ToDecimal(dataRow["RR_ACT_PARA2"]);
                            string rrTvSwitch = Conversions.ToString(dataRow["RR_TV_SWITCH"]);
                            decimal tvChType = Conversions.ToDecimal(dataRow["TV_CH_TYPE"]);
                            int tvChSw = Conversions.ToInteger(dataRow["TV_CH_SW"]);
                            decimal tvWaitTime = Conversions.ToDecimal(dataRow["TV_WAIT_TIME"]);
                            decimal knobPos = Conversions.ToDecimal(dataRow["KNOB_POS"]);
                            // The three flags must hold values convertible to booleans. They are
                            // written back as the literal "True" or "False".
                            bool tscan = Conversions.ToBoolean(dataRow["TSCAN"]);
                            bool lowPwrScan = Conversions.ToBoolean(dataRow["LOW_PWR_SCAN"]);
                            bool zMotion = Conversions.ToBoolean(dataRow["Z_MOTION"]);
                            decimal newMeasureHeight = Conversions.ToDecimal(dataRow["NEW_MEASURE_HEIGHT"]);
                            decimal newRetractHeight = Conversions.ToDecimal(dataRow["NEW_RETRACT_HEIGHT"]);
                            string comment = Conversions.ToString(dataRow["COMMENT"]);
                            stringBuilder.Append(pathCode + ",");
                            stringBuilder.Append(testTime + ",");
                            stringBuilder.Append(Conversions.ToString(paIndex) + ",");
                            stringBuilder.Append(actType + ",");
                            stringBuilder.Append(Conversions.ToString(actPara) + ",");
                            stringBuilder.Append(rrActType + ",");
                            stringBuilder.Append(rrActPara + ",");
                            stringBuilder.Append(Conversions.ToString(rrActPara2) + ",");
                            stringBuilder.Append(rrTvSwitch + ",");
                            stringBuilder.Append(Conversions.ToString(tvChType) + ",");
                            stringBuilder.Append(Conversions.ToString(tvChSw) + ",");
                            stringBuilder.Append(Conversions.ToString(tvWaitTime) + ",");
                            stringBuilder.Append(Conversions.ToString(knobPos) + ",");
                            string value;
                            if (!tscan)
                            {
                                value = "False";
                            }
                            else
                            {
                                value = "True";
                            }
                            stringBuilder.Append(value + ",");
                            if (!lowPwrScan)
                            {
                                value = "False";
                            }
                            else
                            {
                                value = "True";
                            }
                            stringBuilder.Append(value + ",");
                            if (!zMotion)
                            {
                                value = "False";
                            }
                            else
                            {
                                value = "True";
                            }
                            stringBuilder.Append(value + ",");
                            stringBuilder.Append(Conversions.ToString(newMeasureHeight) + ",");
                            stringBuilder.Append(Conversions.ToString(newRetractHeight) + ",");
                            // COMMENT goes last and is written as stored, with no quoting.
                            stringBuilder.Append(comment);
                            stringBuilder.Append("\r\n");
                        }
                    }
                    finally
                    {
                        if (enumerator is IDisposable)
                        {
                            (enumerator as IDisposable).Dispose();
                        }
                    }
                }
                finally
                {
                    if (dataTable != null)
                    {
                        ((IDisposable)dataTable).Dispose();
                    }
                }
            }
            catch (Exception ex3)
            {
                ProjectData.SetProjectError(ex3);
                Exception ex = ex3;
                ProjectData.ClearProjectError();
            }
            return stringBuilder.ToString();
        }
        /// <summary>
        /// When ClinicSettings.xks() is true and the event table holds more than 10000 rows, this runs a delete
        /// meant to bring the table back toward that limit. Errors are swallowed.
        /// </summary>
        internal static void TrimEventLog()
        {
            try
            {
                bool flag = ClinicSettings.xks();
                if (flag)
                {
                    // The row limit is 10000. A table holding exactly that many rows is left
                    // alone, because the check below is strictly greater than.
                    int num = 10000;
                    SqlConnection sqlConnection = new SqlConnection(ac.ConnectionString1);
                    try
                    {
                        sqlConnection.Open();
                        SqlCommand sqlCommand = sqlConnection.CreateCommand();
                        sqlCommand.CommandText = "SELECT COUNT(*) FROM " + ac.ww + "";
                        bool flag2 = Conversions.ToInteger(sqlCommand.ExecuteScalar()) > num;
                        if (flag2)
                        {
                            sqlCommand.CommandText = "SELECT COUNT(*) FROM " + ac.ww + "";
                            // The excess is the current count minus the limit. For example, 10250
                            // rows give 250, and that number becomes the TOP value in the delete
                            // statement.
                            int num2 = checked(Conversions.ToInteger(sqlCommand.ExecuteScalar()) - num);
                            sqlCommand.CommandText = string.Concat(new string[]
                            {
                                "DELETE FROM ",
                                ac.ww,
                                " WHERE _TIME NOT IN (SELECT TOP ",
                                Conversions.ToString(num2),
                                " _TIME ORDER BY _TIME)"
                            });
                            sqlCommand.ExecuteNonQuery();
                        }
                    }
                    finally
                    {
                        if (sqlConnection != null)
                        {
                            ((IDisposable)sqlConnection).Dispose();
                        }
                    }
                }
            }
            catch (Exception ex3)
            {
                ProjectData.SetProjectError(ex3);
                Exception ex = ex3;
                ProjectData.ClearProjectError();
            }
        }
        /// <summary>
        /// When ClinicSettings.xko() is false the check is skipped and true is returned. Otherwise the recipe
        /// passes only if the PC_NICKNAME saved for iSpec_id equals ClinicSettings.i(), compared
        /// case-sensitively. On a database error, false is returned after a message is shown.
        /// </summary>
        internal static bool CheckSpecPcName(int iSpec_id, string strPcName)
        {
            bool result = false;
            // The PC-name check runs only when this setting is on.
            if (ClinicSettings.xko())
            {
                try
                {
                    string text = "";
                    SqlConnection sqlConnection = new SqlConnection(ac.ConnectionString1);
                    try
                    {
                        sqlConnection.Open();
                        SqlCommand sqlCommand = sqlConnection.CreateCommand();
                        // The spec id is numeric and is written directly into the SQL text.
                        sqlCommand.CommandText = "SELECT PC_NICKNAME FROM " + ac.TBL_SPEC + " WHERE SPEC_ID = " + Conversions.ToString(iSpec_id) + "";
                        // A missing spec gives a null scalar. It converts to an empty string and
                        // so fails the comparison unless ClinicSettings.i() is also empty.
                        text = Conversions.ToString(sqlCommand.ExecuteScalar());
                    }
                    finally
                    {
                        if (sqlConnection != null)
                        {
                            ((IDisposable)sqlConnection).Dispose();
                        }
                    }
                    // Ordinal comparison, so names differing only in letter case are treated as
                    // different PCs.
                    bool flag = Operators.CompareString(ClinicSettings.i(), text, false) == 0;
                    if (flag)
                    {
                        result = true;
                    }
                    else
                    {
                        result = false;
                        // The message says the recipe was saved on another PC and asks the user to
                        // delete it from the server and write the spec again on strPcName.
                        // strPcName is used only in this text.
                        string text2 = "RECIPE를 로드하는 PC와 RECIPE를 저장한 PC가 다릅니다.\r\n정상적으로 로드할 수 없습니다.\r\n\r\n" + strPcName + "에서 만들어진 RECIPE를 서버에서 삭제한 다음 " + strPcName + " PC에서 다시 Spec을 작성하십시오.";
                        System.Windows.Forms.MessageBox.Show(text2, "PC이름 다름", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                    }
                }
                catch (Exception ex3)
                {
                    ProjectData.SetProjectError(ex3);
                    Exception ex = ex3;
                    // The result stays false here, so a database failure blocks loading the
                    // recipe.
                    System.Windows.Forms.MessageBox.Show("MSTB_check_Pc_Name Error" + ex.Message, "에러",
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    ProjectData.ClearProjectError();
                }
            }
            else
            {
                result = true;
            }
            return result;
        }
        /// <summary>
        /// When the file rqm + ".txt" exists, it is deleted and rqn is made sure to exist. The
        /// return value tells whether rqn exists, so rqn is created only on a call that found rqm +
        /// ".txt", and until then WriteErrorLog writes nothing.
        /// </summary>
        internal static bool CheckLogFile()
        {
            if (File.Exists(rqm + ".txt"))
            {
                try
                {
                    File.Delete(rqm + ".txt");
                }
                catch (Exception ex3)
                {
                    ProjectData.SetProjectError(ex3);
                    Exception ex = ex3;
                    // When the delete fails, a short note is written to rqn. This constructor
                    // overwrites, so the note replaces anything already in rqn.
                    StreamWriter streamWriter = new StreamWriter(rqn);
                    try
                    {
                        streamWriter.WriteLine("");
                        DateTime now = DateAndTime.Now;
                        streamWriter.WriteLine(now.ToString("yyyy-MM-dd HH:mm:ss") + "-삭제실패");
                        streamWriter.WriteLine(ex.Message);
                        streamWriter.WriteLine("WARNING파일을 삭제하지 못했습니다.");
                        streamWriter.Close();
                    }
                    finally
                    {
                        if (streamWriter != null)
                        {
                            ((IDisposable)streamWriter).Dispose();
                        }
                    }
                    ProjectData.ClearProjectError();
                }
                // Creates rqn as an empty file when the delete succeeded and rqn did not exist
                // yet.
                if (!File.Exists(rqn))
                {
                    StreamWriter streamWriter2 = new StreamWriter(rqn);
                    try
                    {
                        streamWriter2.Close();
                    }
                    finally
                    {
                        if (streamWriter2 != null)
                        {
                            ((IDisposable)streamWriter2).Dispose();
                        }
                    }
                }
            }
            return File.Exists(rqn);
        }
        /// <summary>
        /// Appends one timestamped line, "yyyy-MM-dd HH:mm:ss-Error.Text=" followed by the text,
        /// but only when CheckLogFile reports that rqn exists. Nothing here catches errors, so a
        /// failure to open or write the file reaches the caller.
        /// </summary>
        internal static void WriteErrorLog(string sWstr)
        {
            if (!CheckLogFile()) { }
            else
            {
                // The append flag is true, so earlier entries are kept, unlike the overwrite in
                // CheckLogFile.
                StreamWriter streamWriter = new StreamWriter(rqn, true);
                try
                {
                    DateTime now = DateAndTime.Now;
                    streamWriter.WriteLine(now.ToString("yyyy-MM-dd HH:mm:ss") + "-Error.Text=" + sWstr);
                    streamWriter.Close();
                }
                finally
                {
                    if (streamWriter != null)
                    {
                        ((IDisposable)streamWriter).Dispose();
                    }
                }
            }
        }
    }
}
