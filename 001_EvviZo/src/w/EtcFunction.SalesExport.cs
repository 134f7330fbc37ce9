/*
 * Exports one sale to a delimited text file, checks and extracts numbers that end in a check
 * digit, and reads rows back from an external program. WriteSalesExportFile loads the sale's rows
 * from the database and builds the whole file in memory. It then writes that file into the folder
 * from ClinicSettings, named by the slip number. IsValidNumber and ExtractNumber test numbers
 * against lengths and prefixes from ClinicSettings, and ExtractNumber verifies the last digit
 * through CalcCheckDigit. RunExternalTool and ReadExternalData both start kk.yfg() + ac.s with the
 * kk.zaf() argument; ReadExternalData also passes a key and a work file path, then parses that
 * file into the table from CreateDataTable. Most failures become false or an empty result rather
 * than an exception.
 */
using System;
using System.Data;
using System.Text;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;
using System.Text.RegularExpressions;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using g;

namespace w
{
    internal partial class EtcFunction
    {
        /// <summary>
        /// Returns true only once the export file has been written. Any failure shows a message
        /// box, goes to LogError and returns false: the query, reading a row, creating the folder
        /// or writing the file. A salesId with no rows is only logged and also returns false.
        /// </summary>
        internal static bool WriteSalesExportFile(int salesId) {
            DataTable table = new DataTable();
            try {
                // The connection is opened and disposed inside this try, so the table is fully
                // loaded before any file work begins.
                System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(ac.ConnectionString1);
                using (connection) {
                    connection.Open();
                    System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
                    StringBuilder sql = new StringBuilder();
                    // The query text is the concatenation of these fragments in this order, with
                    // the table names from ac inserted between them. Reordering or dropping an
                    // Append changes the SQL itself.
                    sql.Append(kk.aazo());
                    sql.Append(kk.aazp());
                    sql.Append(kk.aazq());
                    sql.Append(kk.zgb());
                    sql.Append(kk.aazr());
                    sql.Append(kk.aazs());
                    sql.Append(kk.aazt());
                    sql.Append(kk.aazu());
                    sql.Append(kk.aazv());
                    sql.Append(kk.aazw());
                    sql.Append(kk.aazx());
                    sql.Append(kk.aazy());
                    sql.Append(kk.aazz());
                    sql.Append(kk.abaa());
                    sql.Append(kk.abab());
                    sql.Append(kk.abac());
                    sql.Append(kk.abad());
                    sql.Append(kk.abae());
                    sql.Append(kk.abaf());
                    sql.Append(kk.abag());
                    sql.Append(kk.yos() + ac.TBL_SALES + kk.ypw());
                    sql.Append(kk.you() + ac.TBL_SALES_DETAIL + kk.ypx());
                    sql.Append(kk.zdl());
                    sql.Append(kk.you() + ac.TBL_CUSTDATA + kk.abah());
                    sql.Append(kk.abai());
                    // salesId is appended as decimal text, so the int cannot carry anything other
                    // than digits and a minus sign into the SQL.
                    sql.Append(kk.abaj() + Conversions.ToString(salesId));
                    sql.Append(kk.zhx());
                    sql.Append(kk.yqa());
                    command.CommandText = sql.ToString();
                    // Load reads every row into the DataTable before the using block closes the
                    // connection.
                    table.Load(command.ExecuteReader());
                }
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                MessageBox.Show(kk.abak() + ex.Message, kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                LogError(ex.Message + kk.ypq() + ex.StackTrace + kk.ypq());
                ProjectData.ClearProjectError();
                return false;
            }
            // Row 0 supplies the slip number and the header fields for every output line.
            if (table.Rows.Count > 0) {
                string slipNo = Conversions.ToString(table.Rows[0][kk.abal()]);
                // When ClinicSettings.GetSalesExportType() returns 4, the second character of each detail code is removed,
                // for example "A1234" becomes "A234". Codes shorter than 2 characters throw and
                // end the export.
                bool removeSecondChar = ClinicSettings.GetSalesExportType() == 4;
                StringBuilder output = new StringBuilder();
                try {
                    // The six header values are read once from row 0 and repeated at the start of
                    // every detail line. The four nullable ones become "" when the column is
                    // DBNull.
                    string recordKind = kk.abam(), slipValue = slipNo, headerValue1;
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(table.Rows[0][kk.aban()]))) {
                        headerValue1 = Conversions.ToString(table.Rows[0][kk.aban()]);
                    } else {
                        headerValue1 = "";
                    }
                    string headerValue2;
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(table.Rows[0][kk.abao()]))) {
                        headerValue2 = Conversions.ToString(table.Rows[0][kk.abao()]).Trim();
                    } else {
                        headerValue2 = "";
                    }
                    string headerValue3;
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(table.Rows[0][(string)kk.zic()]))) {
                        headerValue3 = Conversions.ToString(table.Rows[0][(string)kk.zic()]);
                    } else {
                        headerValue3 = "";
                    }
                    string headerValue4;
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(table.Rows[0][kk.aawo()]))) {
                        // GetLeftBString is called with 26 here and with 50 for the detail name,
                        // cutting each value to that limit before it goes into the line.
                        headerValue4 = GetLeftBString(Conversions.ToString(table.Rows[0][kk.aawo()]), 26).Trim();
                    } else {
                        headerValue4 = "";
                    }
                    // The loop walks rows 0 through Rows.Count - 1 in query order, and each row
                    // becomes one output line.
                    int first = 0, last = checked(table.Rows.Count - 1), rowIndex = first;
                    for (; rowIndex <= last; rowIndex = checked(rowIndex + 1)) {
                        // Fields are joined with kk.zae(), and each line ends with kk.ypq() once
                        // all its detail fields are appended. The field order here is the file
                        // layout.
                        output.Append(recordKind + kk.zae() + slipValue + kk.zae() + headerValue1 + kk.zae() + headerValue2 + kk.zae() + headerValue3 + kk.zae() + headerValue4);
                        DataRow row = table.Rows[rowIndex];
                        string detailKey = Conversions.ToString(row[kk.abap()]);
                        output.Append(kk.zae() + detailKey);
                        int detailSeq = Conversions.ToInteger(row[kk.abaq()]);
                        output.Append(kk.zae() + Conversions.ToString(detailSeq));
                        // A DBNull in this column or in any ToInteger or ToBoolean column below
                        // throws, so the export fails with nothing written.
                        string detailCode = Conversions.ToString(row[(string)kk.zid()]);
                        if (removeSecondChar) {
                            detailCode = detailCode.Substring(0, 1) + detailCode.Substring(2);
                        }
                        output.Append(kk.zae() + detailCode);
                        string detailName = GetLeftBString(Conversions.ToString(row[(string)kk.zif()]), 50);
                        output.Append(kk.zae() + detailName);
                        int amount1 = Conversions.ToInteger(row[(string)kk.zig()]);
                        output.Append(kk.zae() + Conversions.ToString(amount1));
                        int amount2 = Conversions.ToInteger(row[(string)kk.zie()]);
                        output.Append(kk.zae() + Conversions.ToString(amount2));
                        int flagValue1;
                        // ToBoolean maps the column to 1 for true and 0 for false, so both flag
                        // fields are always written as a single digit.
                        if (!Conversions.ToBoolean(row[(string)kk.zij()])) {
                            flagValue1 = 0;
                        } else {
                            flagValue1 = 1;
                        }
                        int flag1 = flagValue1;
                        output.Append(kk.zae() + Conversions.ToString(flag1));
                        int flagValue2;
                        if (!Conversions.ToBoolean(row[(string)kk.zil()])) {
                            flagValue2 = 0;
                        } else {
                            flagValue2 = 1;
                        }
                        int flag2 = flagValue2;
                        output.Append(kk.zae() + Conversions.ToString(flag2));
                        int amount3 = Conversions.ToInteger(row[kk.abar()]);
                        output.Append(kk.zae() + Conversions.ToString(amount3));
                        int amount4 = Conversions.ToInteger(row[kk.abas()]);
                        output.Append(kk.zae() + Conversions.ToString(amount4));
                        int amount5 = Conversions.ToInteger(row[kk.abat()]);
                        output.Append(kk.zae() + Conversions.ToString(amount5));
                        int amount6 = Conversions.ToInteger(row[kk.abau()]);
                        output.Append(kk.zae() + Conversions.ToString(amount6));
                        int amount7 = Conversions.ToInteger(row[kk.abav()]);
                        output.Append(kk.zae() + Conversions.ToString(amount7));
                        // The last field is amount6 minus amount7, for example 1200 - 300 gives
                        // 900. Because of checked, an overflowing result throws OverflowException,
                        // which the catch below reports as a failed export.
                        int difference = checked(amount6 - amount7);
                        output.Append(kk.zae() + Conversions.ToString(difference));
                        output.Append(kk.ypq());
                    }
                } catch (Exception ex) {
                    ProjectData.SetProjectError(ex);
                    MessageBox.Show(kk.abak() + ex.Message, kk.abaw(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    LogError(ex.Message + kk.ypq() + ex.StackTrace + kk.ypq());
                    ProjectData.ClearProjectError();
                    return false;
                }
                // The folder is created only if it is missing. A creation failure is reported
                // under the same kk.abax() caption as the write errors.
                string outputDirectory = ClinicSettings.GetSalesExportFolder();
                try {
                    if (!Directory.Exists(outputDirectory)) {
                        Directory.CreateDirectory(outputDirectory);
                    }
                } catch (Exception ex) {
                    ProjectData.SetProjectError(ex);
                    MessageBox.Show(kk.abak() + ex.Message, kk.abax(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    LogError(ex.Message + kk.ypq() + ex.StackTrace + kk.ypq());
                    ProjectData.ClearProjectError();
                    return false;
                }
                try {
                    // The file name is built from kk.abay(), the slip number and kk.aapn(). An
                    // export of the same slip overwrites the earlier file, because the
                    // StreamWriter is opened with append set to false.
                    string filePath = outputDirectory + kk.abay() + slipNo + kk.aapn();
                    // The encoding name comes from kk.zcx(). Because output was built completely
                    // before this point, a failure in any row leaves no partial file.
                    StreamWriter writer = new StreamWriter(filePath, false, Encoding.GetEncoding((string)kk.zcx()));
                    using (writer) {
                        writer.Write(output.ToString());
                        writer.Close();
                    }
                } catch (IOException ex) {
                    ProjectData.SetProjectError(ex);
                    MessageBox.Show(kk.abaz() + outputDirectory + kk.abba(), kk.abax(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    LogError(ex.Message + kk.ypq() + ex.StackTrace + kk.ypq());
                    ProjectData.ClearProjectError();
                    return false;
                } catch (UnauthorizedAccessException ex) {
                    ProjectData.SetProjectError(ex);
                    MessageBox.Show(kk.abaz() + outputDirectory + kk.abbb(), kk.abax(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    LogError(ex.Message + kk.ypq() + ex.StackTrace + kk.ypq());
                    ProjectData.ClearProjectError();
                    return false;
                } catch (Exception ex) {
                    ProjectData.SetProjectError(ex);
                    MessageBox.Show(kk.abak() + ex.Message, kk.abax(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    LogError(ex.Message + kk.ypq() + ex.StackTrace + kk.ypq());
                    ProjectData.ClearProjectError();
                    return false;
                }
            } else {
                // No row matched salesId. This case is logged without a message box.
                LogError(kk.abbc() + Conversions.ToString(salesId) + kk.abbd());
                return false;
            }
            return true;
        }
        /// <summary>
        /// Accepts a number only under the two lengths set by the setting from ClinicSettings.GetNumberLength(), 16 or 14.
        /// Any other setting leaves the result false for every input.
        /// </summary>
        internal static bool IsValidNumber(string number) {
            // Only the values 16 and 14 are handled. A null number throws at number.Length for
            // either value.
            int expectedLength = ClinicSettings.GetNumberLength();
            bool result = false;
            if (expectedLength == 16) {
                if (number.Length == 16) {
                    // The 16-character input is first narrowed with VbStrConv.Narrow, which
                    // converts full-width characters. The characters named by the kk strings are
                    // then removed and the result trimmed.
                    number = Strings.StrConv(number, VbStrConv.Narrow, 0);
                    number = number.Replace(kk.yif(), "").Replace(kk.aazk(), "").Replace(kk.aazl(), "").Replace(kk.aazm(), "").Trim();
                    number = number.Replace(kk.xtr(), "");
                    Regex pattern = new Regex(kk.aazn());
                    // The length is checked again after the removal. A 16-character input that
                    // loses any character fails, as does one that matches the kk.aazn() pattern.
                    if (!pattern.IsMatch(number) && number.Length == 16 && number.Length == 16) {
                        result = true;
                    }
                }
            } else if (expectedLength == 14) {
                // With the 14 setting, a 14-character number goes through the prefix check, and a
                // 16-character number goes through the same normalisation as the 16 setting. Every
                // other length leaves result false.
                switch (number.Length - 14) {
                    case 0:
                        string prefixList = ClinicSettings.GetNumberPrefixList();
                        if (Operators.CompareString(prefixList, "", false) != 0) {
                            // Prefixes are split on kk.zae() and trimmed before StartsWith. A
                            // blank entry, for example from a trailing separator, trims to "".
                            // StartsWith("") is true, so such an entry accepts every 14-character
                            // number.
                            string[] prefixes = Strings.Split(prefixList, kk.zae(), -1, CompareMethod.Binary);
                            int first = 0, last = checked((prefixes.Length) - 1), index = first;
                            for (; index <= last; index = checked(index + 1)) {
                                if (number.StartsWith(prefixes[index].Trim())) {
                                    result = true;
                                    break;
                                }
                            }
                        } else {
                            // An empty prefix list accepts any 14-character number without further
                            // checks.
                            result = true;
                        }
                        break;
                    case 2:
                        number = Strings.StrConv(number, VbStrConv.Narrow, 0);
                        number = number.Replace(kk.yif(), "").Replace(kk.aazk(), "").Replace(kk.aazl(), "").Replace(kk.aazm(), "").Trim();
                        number = number.Replace(kk.xtr(), "");
                        Regex longPattern = new Regex(kk.aazn());
                        if (!longPattern.IsMatch(number) && number.Length == 16 && number.Length == 16) {
                            result = true;
                        }
                        break;
                }
            }
            return result;
        }
        /// <summary>
        /// Blocks until the started program exits, and returns true if starting and waiting raised
        /// no exception. The exit code is not read, and any exception gives false with no message
        /// or log.
        /// </summary>
        internal static bool RunExternalTool() {
            bool succeeded = false;
            try {
                Process process = new Process();
                using (process) {
                    process.StartInfo.FileName = kk.yfg() + ac.s;
                    string argument = kk.zaf();
                    // The single argument kk.zaf() is wrapped in kk.xua() on both sides.
                    // IsRegistryFlagSet compares against the same kk.zaf() string.
                    process.StartInfo.Arguments = kk.xua() + argument + kk.xua();
                    process.Start();
                    process.WaitForExit();
                }
                succeeded = true;
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                succeeded = false;
                ProjectData.ClearProjectError();
            }
            bool result = succeeded;
            return result;
        }
        /// <summary>
        /// Always returns the table from CreateDataTable. It is empty when the program writes no
        /// file, and it holds only the rows loaded so far when an exception occurs.
        /// </summary>
        internal static DataTable ReadExternalData(string key) {
            DataTable table = CreateDataTable();
            string[] parts = new string[] {
                Application.StartupPath,
                kk.xpx(),
                null,
                null,
                null,
                null
            };
            // The work file name joins the startup folder, kk.xpx(), the current time formatted by
            // kk.zfl(), kk.aazi(), the key and kk.aazj(). The time part separates calls made with
            // the same key.
            DateTime now = DateAndTime.Now;
            parts[2] = now.ToString((string)kk.zfl());
            parts[3] = kk.aazi();
            parts[4] = key;
            parts[5] = kk.aazj();
            string outputPath = string.Concat(parts);
            try {
                try {
                    Process process = new Process();
                    using (process) {
                        process.StartInfo.FileName = kk.yfg() + ac.s;
                        string option = kk.zaf();
                        // Double quotes are stripped from the key only in the argument; the work
                        // file path in parts[4] uses the key unchanged. A null key contributes
                        // nothing to either string.
                        string keyArgument = key == null ? null : key.Replace("\"", ""), pathArgument = outputPath;
                        ProcessStartInfo startInfo = process.StartInfo;
                        parts = new string[] {
                            kk.xua(),
                            option,
                            kk.aatr(),
                            keyArgument,
                            kk.aatr(),
                            pathArgument,
                            kk.xua()
                        };
                        // Argument layout: kk.xua(), the option, kk.aatr(), the key, kk.aatr(),
                        // the work file path, kk.xua(). The program is expected to write its
                        // output to that path before it exits.
                        startInfo.Arguments = string.Concat(parts);
                        process.Start();
                        process.WaitForExit();
                    }
                    // The file is read only after WaitForExit. If the program produced no file,
                    // the empty table is returned.
                    if (File.Exists(outputPath)) {
                        StreamReader reader = new StreamReader(outputPath, Encoding.GetEncoding(kk.zzp()));
                        using (reader) {
                            string content = reader.ReadToEnd();
                            // Lines are split on kk.ypq() and trimmed, so blank lines, including
                            // the one after a final terminator, are skipped. Each remaining line
                            // is split on kk.ypl() into fields.
                            string[] lines = Strings.Split(content, kk.ypq(), -1, CompareMethod.Binary);
                            int lineIndex = 0;
                            for (; lineIndex < lines.Length; lineIndex = checked(lineIndex + 1)) {
                                string line = lines[lineIndex];
                                line = line.Trim();
                                if (Operators.CompareString(line, "", false) == 0) {
                                    continue;
                                }
                                string[] columns = Strings.Split(line, kk.ypl(), -1, CompareMethod.Binary);
                                // Only lines with at least spec_import_field_count fields are loaded. Shorter lines
                                // are dropped silently, and fields beyond spec_import_field_count are ignored. spec_import_field_count
                                // must not exceed the 26 columns from CreateDataTable, or Rows.Add
                                // throws and the catch below shows the error.
                                if (columns.Length >= spec_import_field_count) {
                                    System.Collections.Generic.List<object> values = new System.Collections.Generic.List<object>();
                                    int first = 0, last = checked(spec_import_field_count - 1), columnIndex = first;
                                    for (; columnIndex <= last; columnIndex = checked(columnIndex + 1)) {
                                        values.Add(columns[columnIndex]);
                                    }
                                    table.Rows.Add(values.ToArray());
                                }
                            }
                        }
                    }
                    return table;
                } catch (Exception ex) {
                    ProjectData.SetProjectError(ex);
                    // The error is shown to the user but not logged. If CreateDataTable returned
                    // null, the first Rows.Add lands here and null is returned.
                    MessageBox.Show(ex.Message);
                    ProjectData.ClearProjectError();
                    return table;
                }
            } finally {
                // This finally runs after both the normal return and the catch, so the work file
                // is removed whether parsing succeeded or not.
                if (File.Exists(outputPath)) {
                    DeleteWorkFile(outputPath);
                }
            }
        }
        /// <summary>
        /// Builds the 26-column schema that ReadExternalData fills by position. Columns 2, 14 and
        /// 22 use the type named by kk.aayr(), and all others use the one named by kk.aayp(). Any
        /// exception gives null, and callers receive null rather than an exception.
        /// </summary>
        private static DataTable CreateDataTable() {
            DataTable result = null;
            try {
                DataTable table = new DataTable();
                using (table) {
                    table.Columns.Add(kk.aayo(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aayq(), Type.GetType(kk.aayr()));
                    table.Columns.Add(kk.aauo(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aaur(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aays(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aayt(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aayu(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aayv(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aayw(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aayx(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aayy(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aayz(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.yiw(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aaza(), Type.GetType(kk.aayr()));
                    table.Columns.Add(kk.yjw(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aazb(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aazc(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aazd(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.ymp(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.yml(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aaze(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aauz(), Type.GetType(kk.aayr()));
                    table.Columns.Add(kk.ymm(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aazf(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aazg(), Type.GetType(kk.aayp()));
                    table.Columns.Add(kk.aazh(), Type.GetType(kk.aayp()));
                    // Copy is taken before Dispose, so the caller receives a table that does not
                    // depend on the disposed original.
                    result = table.Copy();
                    table.Dispose();
                }
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                result = null;
                ProjectData.ClearProjectError();
            }
            DataTable created = result;
            return created;
        }
        /// <summary>
        /// Reads fixed positions in code: characters 0-1, 6-9 and 43 always, and 44-59 or 0-15 when
        /// a number is taken. A shorter code throws. Any exception is swallowed, and the method
        /// returns whatever result held at that moment, "" if nothing was assigned yet.
        /// </summary>
        internal static string ExtractNumber(string code) {
            string result = "";
            try {
                string prefixSetting = ClinicSettings.GetNumberPrefix();
                string head = code.Substring(0, 2);
                string middle = code.Substring(6, 4);
                string marker = code.Substring(43, 1);
                // Each prefix entry must be at least 6 characters. Its first 2 are compared with
                // head and the next 4 with middle.
                string[] entries = Strings.Split(prefixSetting, kk.zae(), -1, CompareMethod.Binary);
                bool useInnerNumber = false, useLeadingNumber = false;
                int first = 0, last = checked(entries.Length - 1), index = first;
                for (; index <= last; index = checked(index + 1)) {
                    string entry = entries[index];
                    // When head and middle both match, the character at 43 decides the outcome. A
                    // digit or kk.ydu() gives kk.aayl(), and anything else selects the 16
                    // characters from position 44. Either way the loop stops at that entry.
                    if (Operators.CompareString(head, entry.Substring(0, 2), false) == 0) {
                        if (Operators.CompareString(middle, entry.Substring(2, 4), false) == 0) {
                            if (Versioned.IsNumeric(marker)) {
                                result = kk.aayl();
                                break;
                            } else if (Operators.CompareString(marker, kk.ydu(), false) == 0) {
                                result = kk.aayl();
                                break;
                            } else {
                                useInnerNumber = true;
                                break;
                            }
                        }
                    } else if (index == checked(entries.Length - 1)) {
                        // The leading-number checks run only on the last entry, and only when that
                        // entry's head does not match. They are skipped entirely if the last
                        // entry's head matches.
                        string leading = code.Substring(0, 4);
                        if (Versioned.IsNumeric(leading)) {
                            if (Conversions.ToInteger(leading) == 0) {
                                string following = code.Substring(4, 4);
                                if (Versioned.IsNumeric(following)) {
                                    // With "0000" at the start, the next four digits must be
                                    // between 2 and 9199 and outside 6190-6199. For example
                                    // "00001234" selects the leading number, while "00006195" and
                                    // "00000001" give kk.aayl().
                                    if (Conversions.ToInteger(following) < 6190 || Conversions.ToInteger(following) > 6199) {
                                        if (Conversions.ToInteger(following) > 1 && Conversions.ToInteger(following) < 9200) {
                                            useLeadingNumber = true;
                                        } else {
                                            result = kk.aayl();
                                        }
                                    } else {
                                        result = kk.aayl();
                                    }
                                } else {
                                    result = kk.aayl();
                                }
                            } else if (Conversions.ToInteger(leading) >= 9000 && Conversions.ToInteger(leading) <= 9200) {
                                // Leading values 9000 through 9200 use only the 2-9199 range test
                                // on the next four digits. For example "91000500" selects the
                                // leading number.
                                string nextPart = code.Substring(4, 4);
                                if (Versioned.IsNumeric(nextPart)) {
                                    if (Conversions.ToInteger(nextPart) > 1 && Conversions.ToInteger(nextPart) < 9200) {
                                        useLeadingNumber = true;
                                    } else {
                                        result = kk.aayl();
                                    }
                                } else {
                                    result = kk.aayl();
                                }
                            } else {
                                // This "" does not survive: with neither flag set, the empty
                                // result is replaced by kk.aayl() after the loop.
                                result = "";
                            }
                        } else {
                            // Non-numeric leading characters give kk.aaym(), which is kept because
                            // the result is no longer empty.
                            result = kk.aaym();
                        }
                    }
                }
                // In both branches the 16 extracted characters keep their last character as the
                // check digit. A mismatch with CalcCheckDigit replaces the result with kk.aayn().
                if (useInnerNumber) {
                    result = code.Substring(44, 16);
                    string checkDigit = result.Substring(checked(result.Length - 1), 1);
                    if (Operators.CompareString(checkDigit, CalcCheckDigit(result), false) != 0) {
                        result = kk.aayn();
                    }
                } else if (useLeadingNumber) {
                    result = code.Substring(0, 16);
                    string checkDigit = result.Substring(checked(result.Length - 1), 1);
                    if (Operators.CompareString(checkDigit, CalcCheckDigit(result), false) != 0) {
                        result = kk.aayn();
                    }
                } else {
                    // Reached when no entry selected a number, for example when head and middle
                    // never both matched. An empty result then becomes kk.aayl().
                    if (Operators.CompareString(result, "", false) == 0) {
                        result = kk.aayl();
                    }
                }
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            string extracted = result;
            return extracted;
        }
        /// <summary>
        /// Uses only the first 15 characters of digits, each multiplied by the digit at the same
        /// position in kk.aayk(). Both strings therefore need at least 15 digit characters, or
        /// ToInteger or Substring throws.
        /// </summary>
        private static string CalcCheckDigit(string digits) {
            string result = "";
            string weights = kk.aayk();
            int index = 0;
            int digit;
            decimal sum = default(decimal);
            // The loop runs for index 0 through 14, which is exactly 15 weighted products.
            do {
                digit = Conversions.ToInteger(digits.Substring(index, 1));
                sum = decimal.Add(sum, new decimal(checked(digit * Conversions.ToInteger(weights.Substring(index, 1)))));
                index = checked(index + 1);
            } while (index <= 14);
            // The sum modulo 9 is computed as sum - Int(sum / 9) * 9. For example a sum of 23
            // gives 23 - 2 * 9 = 5.
            decimal quotient = decimal.Divide(sum, new decimal(9L));
            quotient = Conversion.Int(quotient);
            decimal remainder = decimal.Subtract(sum, decimal.Multiply(quotient, new decimal(9L)));
            // The check digit is 9 minus the remainder: 23 gives "4", and 27 gives remainder 0 and
            // so "9". The result is always "1" through "9", so a number ending in 0 never passes
            // the comparison in ExtractNumber.
            result = Conversions.ToString(decimal.Subtract(new decimal(9L), remainder));
            string checkDigit = result;
            return checkDigit;
        }
        /// <summary>
        /// True only when the registry value read with kk.zac() and rpc equals kk.zaf() exactly.
        /// The comparison is binary, not text. A different value, the "" default, or any exception
        /// gives false.
        /// </summary>
        internal static bool IsRegistryFlagSet() {
            bool result = false;
            try {
                string value = GetRegValue(kk.zac(), rpc, "");
                if (Operators.CompareString(value, kk.zaf(), false) == 0) {
                    result = true;
                } else {
                    result = false;
                }
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                result = false;
                ProjectData.ClearProjectError();
            }
            bool flagSet = result;
            return flagSet;
        }
    }
}
