/*
 * Reads clinic settings from SQL Server through SqlDataAdapter on ac.ConnectionString2. Each query
 * is the string from g.kk.ypv() followed by a table name from ac and sometimes a filter. Four
 * results are kept in static ClinicSettings tables (dtNd, dtReserveLabel, dtSysCoordinate and
 * dtDeadLost); their Load methods replace the table, and some getters load it themselves when it
 * is null. Except for GetRecord2Path, the record and server getters pick one row by NO, numbered 1
 * to 5, from dtSysCoordinate. The comment and print-position getters query again on every call,
 * and the enums at the end give the tax and rounding choices fixed integer values.
 */
using Microsoft.VisualBasic;

namespace w
{
    internal partial class ClinicSettings
    {
        #region 取得情報の格納

        internal partial class Impl
        {
            internal static string GetMoviePath()
            {
                // Only the first row's MOVIE_PATH is read. A database null becomes an empty
                // string, and an empty result table makes Rows[0] throw.
                string functionReturnValue = "";

                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_MOVIE, ac.ConnectionString2))
                {
                    System.Data.DataTable dt = new System.Data.DataTable();
                    da.Fill(dt);
                    functionReturnValue = System.Convert.ToString(Interaction.IIf(Information.IsDBNull(dt.Rows[0]["MOVIE_PATH"]), "", dt.Rows[0]["MOVIE_PATH"]));

                    // This adds a trailing backslash so a file name can be appended: D:\Movie
                    // becomes D:\Movie\. An empty path stays empty because the length test runs
                    // before Substring.
                    if (functionReturnValue.Length > 0 && functionReturnValue.Substring(functionReturnValue.Length - 1, 1) != "\\")
                    {
                        functionReturnValue = System.Convert.ToString(functionReturnValue + "\\");
                    }
                }

                return functionReturnValue;
            }

            /// <summary>
            /// Replaces the cached ClinicSettings.dtNd table on every call; it is never cleared or reused here.
            /// </summary>
            internal static void LoadNdTable()
            {
                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_ND, ac.ConnectionString2))
                {
                    ClinicSettings.dtNd = new System.Data.DataTable();
                    da.Fill(ClinicSettings.dtNd);
                }
            }

            internal static void LoadReserveLabelTable()
            {
                // Rows are ordered by the LAVEL column, so the cached table lists labels in
                // ascending label number.
                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_RESERVE_LABEL + " ORDER BY LAVEL", ac.ConnectionString2))
                {
                    ClinicSettings.dtReserveLabel = new System.Data.DataTable();
                    da.Fill(ClinicSettings.dtReserveLabel);
                }
            }

            internal static System.Data.DataTable GetReserveLabelTable()
            {
                // LoadReserveLabel is called only while the field is null. Once the field is set,
                // it is returned without another query.
                if (ClinicSettings.dtReserveLabel == null)
                {
                    LoadReserveLabel();
                }

                return ClinicSettings.dtReserveLabel;
            }

            internal static System.Drawing.Color GetReserveLabelColor(int lavel)
            {
                System.Drawing.Color functionReturnValue = System.Drawing.Color.White;

                if (ClinicSettings.dtReserveLabel == null)
                {
                    LoadReserveLabel();
                }

                // The filter, such as LAVEL=3, is built from an integer, so no quoting is needed.
                // With no match the colour stays White; otherwise COLOR is read as a Win32 colour
                // value, where 255 gives red.
                System.Data.DataRow[] rows = ClinicSettings.dtReserveLabel.Select("LAVEL=" + System.Convert.ToString(lavel));

                if (rows.Length > 0)
                {
                    functionReturnValue = System.Drawing.ColorTranslator.FromWin32(System.Convert.ToInt32(rows[0]["COLOR"]));
                }

                return functionReturnValue;
            }

            /// <summary>
            /// Fills ClinicSettings.dtSysCoordinate, which every GetRecordN and GetServer method below reads. Those
            /// methods, apart from GetRecord4Settings, throw if this has not run first.
            /// </summary>
            internal static void LoadSysCoordinate()
            {
                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_SYS_COORDINATE, ac.ConnectionString2))
                {
                    ClinicSettings.dtSysCoordinate = new System.Data.DataTable();
                    da.Fill(ClinicSettings.dtSysCoordinate);
                }
            }

            internal static bool GetRecord1Enabled()
            {
                // Select returns the rows with NO=1 and [0] takes the first. A missing row throws
                // IndexOutOfRangeException, and a database null in the column makes
                // Convert.ToBoolean throw InvalidCastException.
                return System.Convert.ToBoolean(ClinicSettings.dtSysCoordinate.Select("NO=1")[0]["RECORD_ENABLED"]);
            }

            internal static int GetRecord1DeviceNo()
            {
                return System.Convert.ToInt32(ClinicSettings.dtSysCoordinate.Select("NO=1")[0]["RECORD_DEVICE_NO"]);
            }

            internal static string GetRecord1Path()
            {
                string functionReturnValue = "";

                functionReturnValue = System.Convert.ToString(ClinicSettings.dtSysCoordinate.Select("NO=1")[0]["RECORD_PATH"]);

                // An empty RECORD_PATH, including a database null that Convert.ToString turns into
                // an empty string, falls back to MovAvi at the root of the drive holding the
                // executing assembly. For example, C:\App\x.exe gives C:\MovAvi.
                if (functionReturnValue == "")
                {
                    functionReturnValue = System.IO.Path.GetPathRoot(System.Reflection.Assembly.GetExecutingAssembly().Location) + "MovAvi";
                }

                return functionReturnValue;
            }

            internal static int GetRecord2DeviceNo()
            {
                return System.Convert.ToInt32(ClinicSettings.dtSysCoordinate.Select("NO=2")[0]["RECORD_DEVICE_NO"]);
            }

            internal static string GetRecord2Path()
            {
                string functionReturnValue = "";

                // Unlike the other paths, this one is read through EtcFunction.GetRegValue under
                // the name DEVICE2PATH with an empty default, and the NO=2 row is not used.
                functionReturnValue = System.Convert.ToString(global::w.EtcFunction.GetRegValue((string)global::g.kk.zac(), "DEVICE2PATH", ""));

                if (functionReturnValue == "")
                {
                    functionReturnValue = System.IO.Path.GetPathRoot(System.Reflection.Assembly.GetExecutingAssembly().Location) + "MovAvi";
                    // The computed default is written back under the same name, so later calls get
                    // it directly instead of falling back again.
                    global::w.EtcFunction.SetRegValue((string)global::g.kk.zac(), "DEVICE2PATH", functionReturnValue);
                }

                return functionReturnValue;
            }

            internal static bool GetRecord3Enabled()
            {
                return System.Convert.ToBoolean(ClinicSettings.dtSysCoordinate.Select("NO=3")[0]["RECORD_ENABLED"]);
            }

            internal static int GetRecord3DeviceNo()
            {
                return System.Convert.ToInt32(ClinicSettings.dtSysCoordinate.Select("NO=3")[0]["RECORD_DEVICE_NO"]);
            }

            internal static string GetRecord3Path()
            {
                string functionReturnValue = "";

                functionReturnValue = System.Convert.ToString(ClinicSettings.dtSysCoordinate.Select("NO=3")[0]["RECORD_PATH"]);

                if (functionReturnValue == "")
                {
                    // Device 3 falls back to a different folder, ScMovAvi, at the same drive root.
                    functionReturnValue = System.IO.Path.GetPathRoot(System.Reflection.Assembly.GetExecutingAssembly().Location) + "ScMovAvi";
                }

                return functionReturnValue;
            }

            internal static string[] GetRecord4Settings()
            {
                // This is the only getter here that loads dtSysCoordinate itself when it is null,
                // using the same query as LoadSysCoordinate.
                if (ClinicSettings.dtSysCoordinate == null)
                {
                    using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_SYS_COORDINATE, ac.ConnectionString2))
                    {
                        ClinicSettings.dtSysCoordinate = new System.Data.DataTable();
                        da.Fill(ClinicSettings.dtSysCoordinate);
                    }
                }

                System.Data.DataRow dr = ClinicSettings.dtSysCoordinate.Select("NO=4")[0];
                // Returns three strings in a fixed order: "1" or "0" for RECORD_ENABLED, the
                // device number as text, and the raw RECORD_PATH. No default path is substituted
                // when the path is empty.
                return new string[]
                {
                System.Convert.ToString(Interaction.IIf(System.Convert.ToBoolean(dr["RECORD_ENABLED"]), "1", "0")),
                System.Convert.ToString(dr["RECORD_DEVICE_NO"]),
                System.Convert.ToString(dr["RECORD_PATH"])
                };
            }

            internal static bool GetRecord4Enabled()
            {
                return System.Convert.ToBoolean(ClinicSettings.dtSysCoordinate.Select("NO=4")[0]["RECORD_ENABLED"]);
            }

            internal static int GetRecord4DeviceNo()
            {
                return System.Convert.ToInt32(ClinicSettings.dtSysCoordinate.Select("NO=4")[0]["RECORD_DEVICE_NO"]);
            }

            internal static bool IsRecord4DeviceFirst8()
            {
                // Tests the first character of the device number text: 81 or 8 gives true and 18
                // gives false. An empty value makes Substring throw ArgumentOutOfRangeException.
                return System.Convert.ToString(ClinicSettings.dtSysCoordinate.Select("NO=4")[0]["RECORD_DEVICE_NO"]).Substring(0, 1) == "8";
            }

            internal static bool IsRecord4DeviceSecond8()
            {
                bool functionReturnValue = false;

                string str1 = System.Convert.ToString(ClinicSettings.dtSysCoordinate.Select("NO=4")[0]["RECORD_DEVICE_NO"]);

                // Only a value of exactly two characters is checked: 18 and 88 give true, while 8
                // or 188 give false.
                if (str1.Length == 2)
                {
                    functionReturnValue = str1.Substring(1, 1) == "8";
                }
                else
                {
                    functionReturnValue = false;
                }

                return functionReturnValue;
            }

            internal static string GetRecord4Path()
            {
                string functionReturnValue = "";

                functionReturnValue = System.Convert.ToString(ClinicSettings.dtSysCoordinate.Select("NO=4")[0]["RECORD_PATH"]);

                if (functionReturnValue == "")
                {
                    // Device 4 falls back to the Dancers folder at the drive root.
                    functionReturnValue = System.IO.Path.GetPathRoot(System.Reflection.Assembly.GetExecutingAssembly().Location) + "Dancers";
                }

                return functionReturnValue;
            }

            internal static bool GetServerEnabled()
            {
                // The NO=5 row holds the server settings, and its RECORD_ENABLED column serves as
                // the server on/off flag.
                return System.Convert.ToBoolean(ClinicSettings.dtSysCoordinate.Select("NO=5")[0]["RECORD_ENABLED"]);
            }

            internal static string GetServerIp()
            {
                return System.Convert.ToString(ClinicSettings.dtSysCoordinate.Select("NO=5")[0]["SERVER_IP"]);
            }

            internal static string GetServerUser()
            {
                return System.Convert.ToString(ClinicSettings.dtSysCoordinate.Select("NO=5")[0]["SERVER_USER"]);
            }

            internal static string GetServerPass()
            {
                return System.Convert.ToString(ClinicSettings.dtSysCoordinate.Select("NO=5")[0]["SERVER_PASS"]);
            }

            internal static string GetGetFilePath()
            {
                return System.Convert.ToString(ClinicSettings.dtSysCoordinate.Select("NO=5")[0]["GETFILE_PATH"]);
            }

            internal static string GetGetFileName()
            {
                return System.Convert.ToString(ClinicSettings.dtSysCoordinate.Select("NO=5")[0]["GETFILE_NAME"]);
            }

            internal static string GetSaveFileName()
            {
                return System.Convert.ToString(ClinicSettings.dtSysCoordinate.Select("NO=5")[0]["SAVEFILE_NAME"]);
            }

            /// <summary>
            /// Loads the dead and lost comment row into ClinicSettings.dtDeadLost. The two getters below load it
            /// themselves if it is still null.
            /// </summary>
            internal static void LoadDeadLost()
            {
                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_DEAD_LOST, ac.ConnectionString2))
                {
                    ClinicSettings.dtDeadLost = new System.Data.DataTable();
                    da.Fill(ClinicSettings.dtDeadLost);
                }
            }

            internal static string GetDeadComment()
            {
                if (ClinicSettings.dtDeadLost == null)
                {
                    // The field is set before Fill. If Fill throws, the field stays an empty,
                    // non-null table, so later calls skip the load and fail on Rows[0].
                    ClinicSettings.dtDeadLost = new System.Data.DataTable();
                    using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_DEAD_LOST, ac.ConnectionString2))
                    {
                        da.Fill(ClinicSettings.dtDeadLost);
                    }
                }

                // Only the first row's COMMENT_DEAD is used, and a database null becomes an empty
                // string.
                return System.Convert.ToString(ClinicSettings.dtDeadLost.Rows[0]["COMMENT_DEAD"]);
            }

            internal static string GetLostComment()
            {
                // This uses the same lazy load as GetDeadComment but reads COMMENT_LOST from the
                // first row.
                if (ClinicSettings.dtDeadLost == null)
                {
                    ClinicSettings.dtDeadLost = new System.Data.DataTable();
                    using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_DEAD_LOST, ac.ConnectionString2))
                    {
                        da.Fill(ClinicSettings.dtDeadLost);
                    }
                }

                return System.Convert.ToString(ClinicSettings.dtDeadLost.Rows[0]["COMMENT_LOST"]);
            }

            internal static System.Data.DataTable GetDmComment1()
            {
                // Each call runs a new query for ID 1 and returns a fresh, uncached table that the
                // caller owns. The table is empty when no row matches.
                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_DM_COMMENT + " WHERE ID = 1", ac.ConnectionString2))
                {
                    System.Data.DataTable dt = new System.Data.DataTable();
                    da.Fill(dt);

                    System.Data.DataTable functionReturnValue2 = dt;
                    return functionReturnValue2;
                }
            }

            internal static System.Data.DataTable GetDmComment2()
            {
                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_DM_COMMENT + " WHERE ID = 2", ac.ConnectionString2))
                {
                    System.Data.DataTable dt = new System.Data.DataTable();
                    da.Fill(dt);

                    System.Data.DataTable functionReturnValue2 = dt;
                    return functionReturnValue2;
                }
            }

            internal static System.Data.DataTable GetDmComment4()
            {
                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_DM_COMMENT + " WHERE ID = 4", ac.ConnectionString2))
                {
                    System.Data.DataTable dt = new System.Data.DataTable();
                    da.Fill(dt);

                    System.Data.DataTable functionReturnValue2 = dt;
                    return functionReturnValue2;
                }
            }

            internal static System.Data.DataTable GetDmCommentA()
            {
                // The filter appended here is the string from g.kk.aadx(), not a literal ID clause
                // as in the numbered variants.
                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_DM_COMMENT + (string)global::g.kk.aadx(), ac.ConnectionString2))
                {
                    System.Data.DataTable dt = new System.Data.DataTable();
                    da.Fill(dt);

                    System.Data.DataTable functionReturnValue2 = dt;
                    return functionReturnValue2;
                }
            }

            internal static System.Data.DataTable GetDmCommentB()
            {
                // As in GetDmCommentA, the appended filter is the string from g.kk.aadw().
                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_DM_COMMENT + (string)global::g.kk.aadw(), ac.ConnectionString2))
                {
                    System.Data.DataTable dt = new System.Data.DataTable();
                    da.Fill(dt);

                    System.Data.DataTable functionReturnValue2 = dt;
                    return functionReturnValue2;
                }
            }

            internal static System.Data.DataTable GetDmComment7()
            {
                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_DM_COMMENT + " WHERE ID = 7", ac.ConnectionString2))
                {
                    System.Data.DataTable dt = new System.Data.DataTable();
                    da.Fill(dt);
                    System.Data.DataTable functionReturnValue2 = dt;
                    return functionReturnValue2;
                }
            }

            internal static System.Data.DataTable GetDmComment8()
            {
                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_DM_COMMENT + " WHERE ID = 8", ac.ConnectionString2))
                {
                    System.Data.DataTable dt = new System.Data.DataTable();
                    da.Fill(dt);
                    System.Data.DataTable functionReturnValue2 = dt;
                    return functionReturnValue2;
                }
            }

            internal static System.Drawing.Point GetCheckerPrintPoint()
            {
                System.Data.DataTable dt = new System.Data.DataTable();

                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PRT_POS, ac.ConnectionString2))
                {
                    da.Fill(dt);

                    System.Drawing.Point point = new System.Drawing.Point();
                    if ((dt.Rows.Count > 0))
                    {
                        // POINT_CHECKER holds x,y text, so 120,45 gives (120, 45). An empty table,
                        // a database null, or a value that does not split into exactly two parts
                        // leaves (0, 0). Non-numeric parts make ToInt32 throw FormatException.
                        string[] points = System.Convert.ToString(dt.Rows[0]["POINT_CHECKER"]).Split(',');
                        if ((points.Length == 2))
                        {
                            point.X = System.Convert.ToInt32(points[0]);
                            point.Y = System.Convert.ToInt32(points[1]);
                        }
                    }

                    return point;
                }
            }

            internal static System.Drawing.Point GetReceptionPrintPoint()
            {
                System.Data.DataTable dt = new System.Data.DataTable();

                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PRT_POS, ac.ConnectionString2))
                {
                    da.Fill(dt);

                    System.Drawing.Point point = new System.Drawing.Point();
                    if ((dt.Rows.Count > 0))
                    {
                        // This parses POINT_RECEPTION the same way GetCheckerPrintPoint parses
                        // POINT_CHECKER, with the same (0, 0) fallback.
                        string[] points = System.Convert.ToString(dt.Rows[0]["POINT_RECEPTION"]).Split(',');
                        if ((points.Length == 2))
                        {
                            point.X = System.Convert.ToInt32(points[0]);
                            point.Y = System.Convert.ToInt32(points[1]);
                        }
                    }

                    return point;
                }
            }
        }

        #endregion 取得情報の格納

        /// <summary>
        /// The members carry explicit values, so an integer 0, 1 or 2 cast to TaxType maps as
        /// listed, and reordering the members keeps their numbers.
        /// </summary>
        public enum TaxType
        {
            // 「IN」
            InTax = 0,

            // 「OUT」
            OutTax = 1,

            // 「FREE」
            Free = 2
        }

        public enum RoundTypeByInTax
        {
            // 内税額計算の端数処理方法
            // 「四捨五入」
            Round = 0,

            // 「切り上げ」
            RoundUp = 1,

            // 「切り捨て」
            RoundDown = 2
        }

        /// <summary>
        /// The members have explicit values from 0 to 4. Casting any other integer gives an unnamed
        /// value that matches none of the members.
        /// </summary>
        public enum RoundTypeByOutTax
        {
            // 外税額計算の端数処理方法
            // 「10円単位で四捨五入」
            Round_Ten = 0,

            // 「10円単位で切り捨て」
            RoundDown_Ten = 1,

            // 「1円単位で四捨五入」
            Round_One = 2,

            // 「１円単位で切り捨て」
            RoundDown_One = 3,

            FiveRound = 4
        }
    }
}
