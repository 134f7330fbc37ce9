/*
 * Serves application settings from several sources through static methods of a partial class. Many
 * public methods only forward to Core, while the rest read row 0 of cached DataTables that
 * LoadSettingTables fills from two database tables on first use. IsDbFlagEnabled also consults a
 * registry value before touching those tables. Another group queries one text value from the
 * master database on every call, cuts out the lines under a header up to the next section start,
 * and scans them for a flag entry or a path entry. Several readers swallow exceptions and fall
 * back to a default, while the row-0 getters let query and conversion errors reach the caller.
 */
using g;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace App.Settings
{
    internal partial class MasterDataCache
    {
        /// <summary>
        /// Each public method of this one-line form forwards to the same-named method on Core and
        /// returns its result unchanged. The values they return are not read from the fields used
        /// elsewhere in this file, so loading or reloading the cached tables here has no effect on
        /// them.
        /// </summary>
        public static string GetRegiusOutputPath()
        {
            return MasterDataCache.Core.GetRegiusOutputPath();
        }

        /// <summary>
        /// Returns the negation of the flag value in the first row of configTable that matches the
        /// first flag filter. Any failure is swallowed and yields true, so the flag counts as off
        /// unless it is read successfully as true. Failures include a null table, no matching row,
        /// or a value that will not convert to bool.
        /// </summary>
        internal static bool IsFirstFlagOff()
        {
            bool flag = true;
            try
            {
                // Select returns every row matching the filter and [0] takes the first, so
                // duplicate matches beyond it are ignored. An empty result makes the index throw
                // into the catch.
                flag = !Conversions.ToBoolean(MasterDataCache.configTable.Select(ResourceStrings.FirstFlagFilter())[0][ResourceStrings.FlagValueColumn()]);
            }
            catch (Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                Exception exception = exception1;
                flag = true;
                ProjectData.ClearProjectError();
            }
            return flag;
        }

        public static string[] _GetCareStreamSetting()
        {
            return MasterDataCache.Core._GetCareStreamSetting();
        }

        public static bool IsUseVitaCR()
        {
            return MasterDataCache.Core.IsUseVitaCR();
        }

        public static int GetVitaCROutput()
        {
            return MasterDataCache.Core.GetVitaCROutput();
        }

        public static bool IsOutputVitaCR_ByCustChange()
        {
            return MasterDataCache.Core.IsOutputVitaCR_ByCustChange();
        }

        public static bool IsOutputVitaCR_ByButton()
        {
            return MasterDataCache.Core.IsOutputVitaCR_ByButton();
        }

        public static string GetVitaCROutputPath()
        {
            return MasterDataCache.Core.GetVitaCROutputPath();
        }

        /// <summary>
        /// Same pattern as IsFirstFlagOff, using the second filter. The result is true unless the
        /// first matching row's flag converts to true, and every failure is swallowed into true.
        /// </summary>
        internal static bool IsSecondFlagOff()
        {
            bool flag = true;
            try
            {
                flag = !Conversions.ToBoolean(MasterDataCache.configTable.Select(ResourceStrings.SecondFlagFilter())[0][ResourceStrings.FlagValueColumn()]);
            }
            catch (Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                Exception exception = exception1;
                flag = true;
                ProjectData.ClearProjectError();
            }
            return flag;
        }

        public static bool IsUseVfile()
        {
            return MasterDataCache.Core.IsUseVfile();
        }

        public static string GetVFileCoordFileName()
        {
            return MasterDataCache.Core.GetVFileCoordFileName();
        }

        public static string GetVFileCoordFilePath()
        {
            return MasterDataCache.Core.GetVFileCoordFilePath();
        }

        public static string GetVFileViewerName()
        {
            return MasterDataCache.Core.GetVFileViewerName();
        }

        public static string GetVFileViewerPath()
        {
            return MasterDataCache.Core.GetVFileViewerPath();
        }

        public static string GetVFileOutputName()
        {
            return MasterDataCache.Core.GetVFileOutputName();
        }

        public static string GetVFileOutputPath()
        {
            return MasterDataCache.Core.GetVFileOutputPath();
        }

        /// <summary>
        /// GetDeadLostStatus calls this when deadLostTable is null and reads that field immediately
        /// afterwards. If the field is still null at that point, the read fails into its catch and
        /// the default is returned.
        /// </summary>
        public static void LoadDeadLost()
        {
            MasterDataCache.Core.LoadDeadLost();
        }

        public static string GetDeadDisp()
        {
            return MasterDataCache.Core.GetDeadDisp();
        }

        public static string GetLostDisp()
        {
            return MasterDataCache.Core.GetLostDisp();
        }

        /// <summary>
        /// Returns the DeadLostColumn value of the first row of deadLostTable as a string, loading
        /// the table on first use. A failed load, an empty table or a failed conversion is
        /// swallowed, and the value from DeadLostDefault is returned instead.
        /// </summary>
        internal static string GetDeadLostStatus()
        {
            string str = ResourceStrings.DeadLostDefault();
            try
            {
                if (MasterDataCache.deadLostTable == null)
                {
                    MasterDataCache.LoadDeadLost();
                }
                str = Conversions.ToString(MasterDataCache.deadLostTable.Rows[0][ResourceStrings.DeadLostColumn()]);
            }
            catch (Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                Exception exception = exception1;
                ProjectData.ClearProjectError();
            }
            return str;
        }

        internal static void LoadSettingTables()
        {
            // Both tables are filled into new instances and stored only after both queries
            // succeed. After a failed Fill the fields keep their previous values, so the lazy
            // null checks below can load them again.
            DataTable main = new DataTable();
            DataTable secondary = new DataTable();
            // Each query selects every column of a table whose name comes from AppConfig, with the
            // main table read first. Fill opens and closes the connection itself, so no connection
            // object is managed here.
            SqlDataAdapter adapter = new SqlDataAdapter(ResourceStrings.SelectAllFromPrefix() + AppConfig.MainTableName, AppConfig.DbConnectionString);
            adapter.Fill(main);
            adapter = new SqlDataAdapter(ResourceStrings.SelectAllFromPrefix() + AppConfig.SecondaryTableName, AppConfig.DbConnectionString);
            adapter.Fill(secondary);
            MasterDataCache.mainTable = main;
            MasterDataCache.secondaryTable = secondary;
        }

        /// <summary>
        /// Returns false without any database access when the registry value from GetRegValue comes
        /// back empty. Otherwise it loads the tables on first use and converts DbFlagColumn of row
        /// 0 to bool. Errors from the load or the conversion are not caught and reach the caller.
        /// </summary>
        internal static bool IsDbFlagEnabled()
        {
            bool flag;
            if (Operators.CompareString(FileUtility.GetRegValue(ResourceStrings.RegistryKeyPath(), ResourceStrings.RegistryValueName(), ""), "", false) == 0)
            {
                flag = false;
            }
            else
            {
                // The null check is the only cache guard. Once loaded, mainTable is reused until a
                // call to LoadSettingTables replaces it, for example from ApplyPendingUpdate.
                if (MasterDataCache.mainTable == null)
                {
                    MasterDataCache.LoadSettingTables();
                }
                // Rows[0] requires at least one row in the main table. An empty table throws here,
                // and the same precondition holds for every row-0 getter below.
                flag = Conversions.ToBoolean(MasterDataCache.mainTable.Rows[0][ResourceStrings.DbFlagColumn()]);
            }
            return flag;
        }

        /// <summary>
        /// Returns DbStringColumn of row 0 and maps DBNull to an empty string. ConfigureComPort
        /// relies on that empty string to detect a missing port setting.
        /// </summary>
        internal static string GetDbStringSetting()
        {
            if (MasterDataCache.mainTable == null)
            {
                MasterDataCache.LoadSettingTables();
            }
            DataRow row = MasterDataCache.mainTable.Rows[0];
            if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[ResourceStrings.DbStringColumn()])))
            {
                return Conversions.ToString(row[ResourceStrings.DbStringColumn()]);
            }
            return "";
        }

        /// <summary>
        /// Reads DbTextColumn of row 0 through Conversions.ToString, loading the tables on first
        /// use. There is no separate DBNull branch here as there is in GetDbStringSetting.
        /// </summary>
        internal static string GetDbTextSetting()
        {
            if (MasterDataCache.mainTable == null)
            {
                MasterDataCache.LoadSettingTables();
            }
            return Conversions.ToString(MasterDataCache.mainTable.Rows[0][ResourceStrings.DbTextColumn()]);
        }

        /// <summary>
        /// Reads PendingUpdateColumn of row 0 as an integer. Only the value 1 triggers work: an
        /// UPDATE built from UpdatePrefix, the main table name and UpdateModeSuffix runs on a new
        /// connection. Both tables are then reloaded so later getters see the changed row. For
        /// example, 0 returns 0 and 3 returns 3 with no database write, while 1 returns 2.
        /// </summary>
        internal static int ApplyPendingUpdate()
        {
            if (MasterDataCache.mainTable == null)
            {
                MasterDataCache.LoadSettingTables();
            }
            int num = Conversions.ToInteger(MasterDataCache.mainTable.Rows[0][ResourceStrings.PendingUpdateColumn()]);
            if (num == 1)
            {
                try
                {
                    // The using block disposes the connection before the reload starts, so the
                    // reload's own queries do not run alongside this open connection.
                    using (SqlConnection connection = new SqlConnection(AppConfig.DbConnectionString))
                    {
                        connection.Open();
                        SqlCommand command = connection.CreateCommand();
                        command.CommandText = ResourceStrings.UpdatePrefix() + AppConfig.MainTableName + ResourceStrings.UpdateModeSuffix();
                        command.ExecuteNonQuery();
                    }
                    // Reloading replaces both cached tables. If it throws, the previous tables
                    // stay cached, because LoadSettingTables assigns its fields only after both
                    // fills succeed.
                    MasterDataCache.LoadSettingTables();
                }
                catch (Exception exception1)
                {
                    ProjectData.SetProjectError(exception1);
                    Exception exception = exception1;
                    ProjectData.ClearProjectError();
                }
                // After a stored 1, the method returns 2 even when the update or the reload failed
                // inside the catch. The result therefore does not show whether the statement ran.
                num = 2;
            }
            return num;
        }

        /// <summary>
        /// Integer getters like this one read a column of row 0 through Conversions.ToInteger,
        /// loading the tables on first use. Text that is not a number makes it throw, and nothing
        /// here catches that.
        /// </summary>
        internal static int GetIntSettingOne()
        {
            if (MasterDataCache.mainTable == null)
            {
                MasterDataCache.LoadSettingTables();
            }
            return Conversions.ToInteger(MasterDataCache.mainTable.Rows[0][ResourceStrings.IntSettingOneColumn()]);
        }

        internal static int GetIntSettingTwo()
        {
            if (MasterDataCache.mainTable == null)
            {
                MasterDataCache.LoadSettingTables();
            }
            return Conversions.ToInteger(MasterDataCache.mainTable.Rows[0][ResourceStrings.IntSettingTwoColumn()]);
        }

        /// <summary>
        /// Returns the raw output mode code as text. IsOutputModeEnabled and
        /// IsOutputModeEnabledLocal compare it against four accepted codes.
        /// </summary>
        internal static string GetOutputModeCode()
        {
            if (MasterDataCache.mainTable == null)
            {
                MasterDataCache.LoadSettingTables();
            }
            return Conversions.ToString(MasterDataCache.mainTable.Rows[0][ResourceStrings.OutputModeColumn()]);
        }

        internal static int GetIntSettingThree()
        {
            if (MasterDataCache.mainTable == null)
            {
                MasterDataCache.LoadSettingTables();
            }
            return Conversions.ToInteger(MasterDataCache.mainTable.Rows[0][ResourceStrings.IntSettingThreeColumn()]);
        }

        /// <summary>
        /// Converts a column of row 0 with Conversions.ToBoolean. That conversion accepts booleans,
        /// numbers where non-zero means true, and strings that parse as either.
        /// </summary>
        internal static bool GetDbBoolSetting()
        {
            if (MasterDataCache.mainTable == null)
            {
                MasterDataCache.LoadSettingTables();
            }
            return Conversions.ToBoolean(MasterDataCache.mainTable.Rows[0][ResourceStrings.DbBoolColumn()]);
        }

        internal static string GetDbTextSettingB()
        {
            if (MasterDataCache.mainTable == null)
            {
                MasterDataCache.LoadSettingTables();
            }
            return Conversions.ToString(MasterDataCache.mainTable.Rows[0][ResourceStrings.DbTextColumnB()]);
        }

        /// <summary>
        /// Returns the cached field as it is, without the lazy load the other getters perform. It
        /// stays null until another call has run LoadSettingTables.
        /// </summary>
        internal static DataTable GetSecondaryTable()
        {
            return MasterDataCache.secondaryTable;
        }

        /// <summary>
        /// Fills the shared ComSettings.ComParaRW parameters from the stored port string. An empty
        /// string, which GetDbStringSetting also returns for DBNull, shows a warning box and
        /// returns false without changing any parameter.
        /// </summary>
        internal static bool ConfigureComPort()
        {
            string str = MasterDataCache.GetDbStringSetting();
            if (Operators.CompareString(str, "", false) == 0)
            {
                MessageBox.Show(ResourceStrings.ComPortMissingMessage(), ResourceStrings.ComPortMissingCaption(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return false;
            }
            // Every occurrence of ComPortPrefix is removed, and the remainder must convert to an
            // integer. Otherwise Conversions.ToInteger throws to the caller before any parameter
            // has been set.
            ComSettings.ComParaRW.Port = Conversions.ToInteger(str.Replace(ResourceStrings.ComPortPrefix(), ""));
            // The remaining parameters are fixed values: 0x9600 is 38400 in decimal and 0x7d0 is
            // 2000.
            ComSettings.ComParaRW.Baudrate = 0x9600;
            ComSettings.ComParaRW.Length = 8;
            ComSettings.ComParaRW.Parity = 1;
            ComSettings.ComParaRW.StopBit = 1;
            ComSettings.ComParaRW.TimeOut = 0x7d0;
            ComSettings.ComParaRW.Retry = 3;
            ComSettings.ComParaRW.ComRetry = 3;
            return true;
        }

        /// <summary>
        /// Returns true only when IsDbFlagEnabled holds and the output mode code exactly equals one
        /// of four codes, using a binary, case-sensitive comparison. The code is read only after
        /// the flag check passes. When the registry value is empty, this method therefore loads no
        /// table at all.
        /// </summary>
        internal static bool IsOutputModeEnabled()
        {
            bool flag = false;
            if (MasterDataCache.IsDbFlagEnabled())
            {
                string str = MasterDataCache.GetOutputModeCode();
                if (!(((Operators.CompareString(str, ResourceStrings.OutputModeA(), false) == 0) || (Operators.CompareString(str, ResourceStrings.OutputModeB(), false) == 0)) || ((Operators.CompareString(str, ResourceStrings.OutputModeC(), false) == 0) || (Operators.CompareString(str, ResourceStrings.OutputModeD(), false) == 0))))
                {
                    flag = false;
                }
                else
                {
                    flag = true;
                }
            }
            else
            {
                flag = false;
            }
            return flag;
        }

        /// <summary>
        /// Applies the same code test as IsOutputModeEnabled but skips the registry and database
        /// flag checks. It always reads the code, loading the tables if needed, so it can throw in
        /// cases where the other method returns false.
        /// </summary>
        internal static bool IsOutputModeEnabledLocal()
        {
            bool flag = false;
            string str = MasterDataCache.GetOutputModeCode();
            if (!(((Operators.CompareString(str, ResourceStrings.OutputModeA(), false) == 0) || (Operators.CompareString(str, ResourceStrings.OutputModeB(), false) == 0)) || ((Operators.CompareString(str, ResourceStrings.OutputModeC(), false) == 0) || (Operators.CompareString(str, ResourceStrings.OutputModeD(), false) == 0))))
            {
                flag = false;
            }
            else
            {
                flag = true;
            }
            return flag;
        }

        public static DataTable GetDmComment_Filaria()
        {
            return MasterDataCache.Core.GetDmComment_Filaria();
        }

        public static DataTable GetDmComment_Nomi()
        {
            return MasterDataCache.Core.GetDmComment_Nomi();
        }

        public static DataTable GetDmComment_Vaccine()
        {
            return MasterDataCache.Core.GetDmComment_Vaccine();
        }

        public static DataTable GetDmComment_Kyoken()
        {
            return MasterDataCache.Core.GetDmComment_Kyoken();
        }

        public static DataTable GetDmComment_PetKind()
        {
            return MasterDataCache.Core.GetDmComment_PetKind();
        }

        public static DataTable GetDmComment_Normal()
        {
            return MasterDataCache.Core.GetDmComment_Normal();
        }

        public static DataTable GetDmComment_Unpaid()
        {
            return MasterDataCache.Core.GetDmComment_Unpaid();
        }

        public static Point GetOffset_TackSeal18()
        {
            return MasterDataCache.Core.GetOffset_TackSeal18();
        }

        public static Point GetOffset_TackSeal10()
        {
            return MasterDataCache.Core.GetOffset_TackSeal10();
        }

        /// <summary>
        /// Fetches one text value from the setting table of the master database and returns the
        /// lines that follow SettingLinesHeader. The text is queried again on every call, and
        /// IsCoordFileFlagSet and GetCoordFilePath each call this once.
        /// </summary>
        private static string ReadSettingLines()
        {
            string str = "";
            string s = ResourceStrings.SettingLinesHeader();
            string str3 = "";
            using (SqlConnection connection = new SqlConnection(AppConfig.MasterConnectionString))
            {
                try
                {
                    SqlCommand command = connection.CreateCommand();
                    connection.Open();
                    command.CommandText = ResourceStrings.SelectSettingTextPrefix() + AppConfig.SettingTableName + ResourceStrings.Apostrophe();
                    // ExecuteScalar returns the first column of the first row. A DBNull value
                    // returns an empty string straight away, and the finally block still closes
                    // the connection on that path.
                    object objectValue = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
                    if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(objectValue)))
                    {
                        return "";
                    }
                    str3 = Conversions.ToString(objectValue);
                }
                catch (Exception exception1)
                {
                    // Connection and query errors are swallowed here. The text keeps its empty
                    // initial value and the method carries on with the header search.
                    ProjectData.SetProjectError(exception1);
                    Exception exception = exception1;
                    ProjectData.ClearProjectError();
                }
                finally
                {
                    connection.Close();
                }
            }
            // The header is located with the culture-sensitive String.IndexOf. The block starts
            // right after the header, so any text left on the header's own line becomes the first
            // piece.
            int num2 = str3.IndexOf(s);
            if (num2 != -1)
            {
                string str4 = str3.Substring(num2 + s.Length);
                // Strings.Split with a limit of -1 keeps every piece, including empty ones; the
                // filter below drops those empty pieces.
                string[] strArray = Strings.Split(str4, ResourceStrings.LineBreak(), -1, CompareMethod.Binary);
                int index = 0;
                while (true)
                {
                    if (index >= strArray.Length)
                    {
                        break;
                    }
                    string str5 = strArray[index];
                    str5 = str5.Trim();
                    // Each line is trimmed before this check, so a section start indented with
                    // spaces still ends the block. Lines after it are never read.
                    if (str5.StartsWith(ResourceStrings.SectionStart()))
                    {
                        break;
                    }
                    // Empty lines and lines starting with the Apostrophe string are skipped, and
                    // each kept line is followed by a line break, so a non-empty result ends with
                    // one. For example, the lines "  x ", an empty line, an Apostrophe line and
                    // "y", followed by a section start, give "x" and "y", each with a line break.
                    if ((Operators.CompareString(str5, "", false) != 0) && !str5.StartsWith(ResourceStrings.Apostrophe()))
                    {
                        str = str + str5 + ResourceStrings.LineBreak();
                    }
                    index++;
                }
            }
            else
            {
                str = "";
            }
            return str;
        }

        /// <summary>
        /// Scans the lines from ReadSettingLines for one containing FlagKeyName, ignoring case, and
        /// compares the text after its first KeyValueSeparator exactly against four accepted
        /// values. The scan returns true at the first match. A key line without a separator stops
        /// the scan with false, and any other outcome also ends in false.
        /// </summary>
        internal static bool IsCoordFileFlagSet()
        {
            bool flag = false;
            string s = MasterDataCache.ReadSettingLines();
            if (Operators.CompareString(s, "", false) != 0)
            {
                string[] strArray = Strings.Split(s, ResourceStrings.LineBreak(), -1, CompareMethod.Binary);
                bool flag2 = false;
                string s2 = "";
                try
                {
                    foreach (string str3 in strArray)
                    {
                        // A line counts as a key line when the key appears anywhere in it, not
                        // only at its start. Lines without the key reset the running result to
                        // false.
                        int index = str3.IndexOf(ResourceStrings.FlagKeyName(), StringComparison.OrdinalIgnoreCase);
                        if (index == -1)
                        {
                            flag2 = false;
                            continue;
                        }
                        flag2 = true;
                        int num2 = str3.IndexOf(ResourceStrings.KeyValueSeparator());
                        if (num2 == -1)
                        {
                            flag2 = false;
                            break;
                        }
                        flag2 = true;
                        // Only the trimmed text after the first separator is compared, so any
                        // further separators stay part of the value and prevent a match.
                        string str4 = str3.Substring(num2 + 1).Trim();
                        if (((Operators.CompareString(str4, ResourceStrings.TrueValueA(), false) != 0) && (Operators.CompareString(str4, ResourceStrings.TrueValueB(), false) != 0)) && ((Operators.CompareString(str4, ResourceStrings.TrueValueC(), false) != 0) && (Operators.CompareString(str4, ResourceStrings.TrueValueD(), false) != 0)))
                        {
                            flag2 = false;
                        }
                        else
                        {
                            flag2 = true;
                            break;
                        }
                    }
                    flag = flag2;
                }
                catch (Exception exception1)
                {
                    ProjectData.SetProjectError(exception1);
                    Exception exception = exception1;
                    // Any exception while scanning, such as a null line, is swallowed and reported
                    // as false.
                    flag = false;
                    ProjectData.ClearProjectError();
                }
            }
            return flag;
        }

        /// <summary>
        /// Finds the first line containing PathKeyName, ignoring case, and takes the trimmed text
        /// after its first separator. That line ends the scan even when it has no separator, which
        /// gives an empty value.
        /// </summary>
        internal static string GetCoordFilePath()
        {
            string str = "";
            string s = MasterDataCache.ReadSettingLines();
            if (Operators.CompareString(s, "", false) != 0)
            {
                string[] strArray = Strings.Split(s, ResourceStrings.LineBreak(), -1, CompareMethod.Binary);
                string str3 = "";
                try
                {
                    foreach (string str4 in strArray)
                    {
                        int index = str4.IndexOf(ResourceStrings.PathKeyName(), StringComparison.OrdinalIgnoreCase);
                        if (index == -1)
                        {
                            str3 = "";
                        }
                        else
                        {
                            int num2 = str4.IndexOf(ResourceStrings.KeyValueSeparator());
                            if (num2 == -1)
                            {
                                str3 = "";
                            }
                            else
                            {
                                str3 = str4.Substring(num2 + 1).Trim();
                            }
                            break;
                        }
                    }
                }
                catch (Exception exception1)
                {
                    ProjectData.SetProjectError(exception1);
                    Exception exception = exception1;
                    ProjectData.ClearProjectError();
                }
                // The separator is appended only to a non-empty value. An empty value leaves the
                // result empty, so the default folder below is used.
                if ((Operators.CompareString(str3, "", false) != 0) && !str3.EndsWith(ResourceStrings.PathSeparator()))
                {
                    str3 = str3 + ResourceStrings.PathSeparator();
                }
                str = str3;
            }
            else
            {
                str = "";
            }
            if (Operators.CompareString(str, "", false) == 0)
            {
                // The default applies when the block is empty or missing, or gives no path value. It sits at the root
                // of the running assembly's drive; for example, an assembly under C:\app gives C:\
                // plus the default folder.
                str = Path.GetPathRoot(Assembly.GetExecutingAssembly().Location) + ResourceStrings.DefaultCoordFolder();
            }
            return str;
        }

        /// <summary>
        /// Runs the same query and line extraction as ReadSettingLines, but the block starts after
        /// SettingBlockAHeader. IsTypeFlagSetA uses the lines it returns.
        /// </summary>
        private static string ReadSettingBlockA()
        {
            string str = "";
            string s = ResourceStrings.SettingBlockAHeader();
            string str3 = "";
            using (SqlConnection connection = new SqlConnection(AppConfig.MasterConnectionString))
            {
                try
                {
                    SqlCommand command = connection.CreateCommand();
                    connection.Open();
                    command.CommandText = ResourceStrings.SelectSettingTextPrefix() + AppConfig.SettingTableName + ResourceStrings.Apostrophe();
                    object objectValue = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
                    if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(objectValue)))
                    {
                        return "";
                    }
                    str3 = Conversions.ToString(objectValue);
                }
                catch (Exception exception1)
                {
                    ProjectData.SetProjectError(exception1);
                    Exception exception = exception1;
                    ProjectData.ClearProjectError();
                }
                finally
                {
                    connection.Close();
                }
            }
            int num2 = str3.IndexOf(s);
            if (num2 != -1)
            {
                string str4 = str3.Substring(num2 + s.Length);
                string[] strArray = Strings.Split(str4, ResourceStrings.LineBreak(), -1, CompareMethod.Binary);
                int index = 0;
                while (true)
                {
                    if (index >= strArray.Length)
                    {
                        break;
                    }
                    string str5 = strArray[index];
                    str5 = str5.Trim();
                    if (str5.StartsWith(ResourceStrings.SectionStart()))
                    {
                        break;
                    }
                    if ((Operators.CompareString(str5, "", false) != 0) && !str5.StartsWith(ResourceStrings.Apostrophe()))
                    {
                        str = str + str5 + ResourceStrings.LineBreak();
                    }
                    index++;
                }
            }
            else
            {
                str = "";
            }
            return str;
        }

        /// <summary>
        /// Returns false for the Light product type before any database access. Otherwise it
        /// applies the same flag scan as IsCoordFileFlagSet to the block-A lines.
        /// </summary>
        internal static bool IsTypeFlagSetA()
        {
            bool flag = false;
            if (FileUtility.GetProductType() == AppConfig.ProductType.Light)
            {
                return false;
            }
            string s = MasterDataCache.ReadSettingBlockA();
            if (Operators.CompareString(s, "", false) != 0)
            {
                string[] strArray = Strings.Split(s, ResourceStrings.LineBreak(), -1, CompareMethod.Binary);
                bool flag2 = false;
                string s2 = "";
                try
                {
                    foreach (string str3 in strArray)
                    {
                        int index = str3.IndexOf(ResourceStrings.FlagKeyName(), StringComparison.OrdinalIgnoreCase);
                        if (index == -1)
                        {
                            flag2 = false;
                            continue;
                        }
                        flag2 = true;
                        int num2 = str3.IndexOf(ResourceStrings.KeyValueSeparator());
                        if (num2 == -1)
                        {
                            flag2 = false;
                            break;
                        }
                        flag2 = true;
                        string str4 = str3.Substring(num2 + 1).Trim();
                        if (((Operators.CompareString(str4, ResourceStrings.TrueValueA(), false) != 0) && (Operators.CompareString(str4, ResourceStrings.TrueValueB(), false) != 0)) && ((Operators.CompareString(str4, ResourceStrings.TrueValueC(), false) != 0) && (Operators.CompareString(str4, ResourceStrings.TrueValueD(), false) != 0)))
                        {
                            flag2 = false;
                        }
                        else
                        {
                            flag2 = true;
                            break;
                        }
                    }
                    flag = flag2;
                }
                catch (Exception exception1)
                {
                    ProjectData.SetProjectError(exception1);
                    Exception exception = exception1;
                    flag = false;
                    ProjectData.ClearProjectError();
                }
            }
            return flag;
        }

        /// <summary>
        /// Runs the same extraction with SettingBlockBHeader. IsTypeFlagSetB and GetQuotedPath each
        /// query the database again through this method.
        /// </summary>
        private static string ReadSettingBlockB()
        {
            string str = "";
            string s = ResourceStrings.SettingBlockBHeader();
            string str3 = "";
            using (SqlConnection connection = new SqlConnection(AppConfig.MasterConnectionString))
            {
                try
                {
                    SqlCommand command = connection.CreateCommand();
                    connection.Open();
                    command.CommandText = ResourceStrings.SelectSettingTextPrefix() + AppConfig.SettingTableName + ResourceStrings.Apostrophe();
                    object objectValue = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
                    if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(objectValue)))
                    {
                        return "";
                    }
                    str3 = Conversions.ToString(objectValue);
                }
                catch (Exception exception1)
                {
                    ProjectData.SetProjectError(exception1);
                    Exception exception = exception1;
                    ProjectData.ClearProjectError();
                }
                finally
                {
                    connection.Close();
                }
            }
            int num2 = str3.IndexOf(s);
            if (num2 != -1)
            {
                string str4 = str3.Substring(num2 + s.Length);
                string[] strArray = Strings.Split(str4, ResourceStrings.LineBreak(), -1, CompareMethod.Binary);
                int index = 0;
                while (true)
                {
                    if (index >= strArray.Length)
                    {
                        break;
                    }
                    string str5 = strArray[index];
                    str5 = str5.Trim();
                    if (str5.StartsWith(ResourceStrings.SectionStart()))
                    {
                        break;
                    }
                    if ((Operators.CompareString(str5, "", false) != 0) && !str5.StartsWith(ResourceStrings.Apostrophe()))
                    {
                        str = str + str5 + ResourceStrings.LineBreak();
                    }
                    index++;
                }
            }
            else
            {
                str = "";
            }
            return str;
        }

        /// <summary>
        /// Returns false for the Light product type, and otherwise applies the same flag scan to
        /// the block-B lines. A match requires one of the four accepted values exactly.
        /// </summary>
        internal static bool IsTypeFlagSetB()
        {
            bool flag = false;
            if (FileUtility.GetProductType() == AppConfig.ProductType.Light)
            {
                return false;
            }
            string s = MasterDataCache.ReadSettingBlockB();
            if (Operators.CompareString(s, "", false) != 0)
            {
                string[] strArray = Strings.Split(s, ResourceStrings.LineBreak(), -1, CompareMethod.Binary);
                bool flag2 = false;
                string s2 = "";
                try
                {
                    foreach (string str3 in strArray)
                    {
                        int index = str3.IndexOf(ResourceStrings.FlagKeyName(), StringComparison.OrdinalIgnoreCase);
                        if (index == -1)
                        {
                            flag2 = false;
                            continue;
                        }
                        flag2 = true;
                        int num2 = str3.IndexOf(ResourceStrings.KeyValueSeparator());
                        if (num2 == -1)
                        {
                            flag2 = false;
                            break;
                        }
                        flag2 = true;
                        string str4 = str3.Substring(num2 + 1).Trim();
                        if (((Operators.CompareString(str4, ResourceStrings.TrueValueA(), false) != 0) && (Operators.CompareString(str4, ResourceStrings.TrueValueB(), false) != 0)) && ((Operators.CompareString(str4, ResourceStrings.TrueValueC(), false) != 0) && (Operators.CompareString(str4, ResourceStrings.TrueValueD(), false) != 0)))
                        {
                            flag2 = false;
                        }
                        else
                        {
                            flag2 = true;
                            break;
                        }
                    }
                    flag = flag2;
                }
                catch (Exception exception1)
                {
                    ProjectData.SetProjectError(exception1);
                    Exception exception = exception1;
                    flag = false;
                    ProjectData.ClearProjectError();
                }
            }
            return flag;
        }

        /// <summary>
        /// Takes the value of the first PathKeyName line in block B, trims spaces, strips
        /// surrounding double quotes and ensures a trailing PathSeparator. Unlike GetCoordFilePath,
        /// it has no default folder: a missing block or key returns an empty string.
        /// </summary>
        internal static string GetQuotedPath()
        {
            string str = "";
            string s = MasterDataCache.ReadSettingBlockB();
            if (Operators.CompareString(s, "", false) != 0)
            {
                string[] strArray = Strings.Split(s, ResourceStrings.LineBreak(), -1, CompareMethod.Binary);
                string str3 = "";
                try
                {
                    foreach (string str4 in strArray)
                    {
                        int index = str4.IndexOf(ResourceStrings.PathKeyName(), StringComparison.OrdinalIgnoreCase);
                        if (index == -1)
                        {
                            str3 = "";
                        }
                        else
                        {
                            int num2 = str4.IndexOf(ResourceStrings.KeyValueSeparator());
                            if (num2 == -1)
                            {
                                str3 = "";
                            }
                            else
                            {
                                char[] chArray = new char[] { '"' };
                                char[] chArray2 = new char[] { '"' };
                                // TrimStart and TrimEnd remove every leading and trailing quote
                                // character, so a quoted value loses its quotes. Spaces inside the
                                // quotes are kept, because the space trim runs before the quote
                                // trim.
                                str3 = str4.Substring(num2 + 1).Trim().TrimStart(chArray).TrimEnd(chArray2);
                                // A value that is empty after trimming makes Substring(-1, 1)
                                // throw. The catch then leaves the result empty, so that case
                                // returns the same empty string as a missing key.
                                if (Operators.CompareString(str3.Substring(str3.Length - 1, 1), ResourceStrings.PathSeparator(), false) != 0)
                                {
                                    str3 = str3 + ResourceStrings.PathSeparator();
                                }
                            }
                            break;
                        }
                    }
                }
                catch (Exception exception1)
                {
                    ProjectData.SetProjectError(exception1);
                    Exception exception = exception1;
                    ProjectData.ClearProjectError();
                }
                str = str3;
            }
            else
            {
                str = "";
            }
            return str;
        }

        /// <summary>
        /// Runs the same query and extraction for SettingBlockCHeader. This method has no finally
        /// block, but the using statement still disposes the connection on every exit, including
        /// the early DBNull return.
        /// </summary>
        private static string ReadSettingBlockC()
        {
            string str = "";
            string s = ResourceStrings.SettingBlockCHeader();
            string str3 = "";
            using (SqlConnection connection = new SqlConnection(AppConfig.MasterConnectionString))
            {
                try
                {
                    SqlCommand command = connection.CreateCommand();
                    connection.Open();
                    command.CommandText = ResourceStrings.SelectSettingTextPrefix() + AppConfig.SettingTableName + ResourceStrings.Apostrophe();
                    object objectValue = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
                    if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(objectValue)))
                    {
                        return "";
                    }
                    str3 = Conversions.ToString(objectValue);
                }
                catch (Exception exception1)
                {
                    ProjectData.SetProjectError(exception1);
                    Exception exception = exception1;
                    ProjectData.ClearProjectError();
                }
            }
            int num2 = str3.IndexOf(s);
            if (num2 != -1)
            {
                string str4 = str3.Substring(num2 + s.Length);
                string[] strArray = Strings.Split(str4, ResourceStrings.LineBreak(), -1, CompareMethod.Binary);
                int index = 0;
                while (true)
                {
                    if (index >= strArray.Length)
                    {
                        break;
                    }
                    string str5 = strArray[index];
                    str5 = str5.Trim();
                    if (str5.StartsWith(ResourceStrings.SectionStart()))
                    {
                        break;
                    }
                    if ((Operators.CompareString(str5, "", false) != 0) && !str5.StartsWith(ResourceStrings.Apostrophe()))
                    {
                        str = str + str5 + ResourceStrings.LineBreak();
                    }
                    index++;
                }
            }
            else
            {
                str = "";
            }
            return str;
        }
    }
}
