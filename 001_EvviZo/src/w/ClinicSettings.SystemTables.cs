/*
 * Reads clinic configuration from SQL Server stored procedures and from the Windows registry, and
 * answers lookups from it. Several result sets are cached in static DataTable fields of the class.
 * Each getter loads its table only when the field is null, so a table is read once and then reused
 * until its Load method runs again. A failed load leaves an empty table rather than null, so the
 * getters do not retry it. GetSetting pulls '¶'-separated entries out of one database value, and
 * CheckServerNetwork, GetSettingFolderPath and CheckFunctionAllow_VF scan those entries. On the
 * server PC, CheckEnableStartCommonkey first seeds registry values from the database through
 * SetInitData and then reads them.
 */
using System;
using System.Linq;
using System.Data.SqlClient;
using System.Data;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.Win32;
using System.IO;
using System.Drawing;
using Common = w.ac;

namespace w
{
    /// <summary>
    /// SQL Server Utility Functions
    /// </summary>
    partial class ClinicSettings
    {
        #region "Network Adapter Physical Address"
        /// <summary>
        /// Returns true only when an entry that contains the aaal() text (case-insensitive) has,
        /// after the first aaak() separator, one of four accepted values. Entries without the key
        /// leave the result false and the scan goes on. An entry with the key but no separator
        /// stops the scan with false. An entry whose value is not accepted leaves the scan running,
        /// so a later entry can still match. An empty setting string, or any exception, gives
        /// false.
        /// </summary>
        internal static bool CheckServerNetwork()
        {
            bool ret = false;
            String macAdd = GetSetting();
            if (macAdd != "")
            {
                // GetSetting ends every kept entry with '¶', so the last element of this array is
                // empty. That element only sets found to false, which it already is unless a match
                // broke out of the loop.
                String[] stACL = macAdd.Split('¶');
                bool found = false;
                try
                {
                    for (int i = 0; i < stACL.Length; ++i)
                    {
                        if (stACL[i].IndexOf((string)global::g.kk.aaal(), StringComparison.OrdinalIgnoreCase) != -1)
                        {
                            int pos = stACL[i].IndexOf((string)global::g.kk.aaak());
                            if (pos == -1)
                            {
                                found = false;
                                break;
                            }
                            // Only the single character at pos is skipped, and the rest is
                            // trimmed. For an entry "name<sep> X " the value compared is "X".
                            String value = stACL[i].Substring(pos + 1).Trim();
                            if (value == (string)global::g.kk.aabq() || value == (string)global::g.kk.aabr() || value == (string)global::g.kk.aaam() || value == (string)global::g.kk.aabs())
                            {
                                found = true;
                                break;
                            }
                        }
                        else
                        {
                            found = false;
                        }
                    }
                    ret = found;
                }
                catch (Exception)
                {
                    ret = false;
                }
            }

            return ret;
        }
        #endregion

        /// <summary>
        /// Returns the folder named by the first entry that contains the aadl() text, with
        /// surrounding quotes removed and a trailing backslash added. For example, a value of `
        /// "D:\Data" ` gives `D:\Data\`. If the entry has no separator, no setting exists, or the
        /// value is empty, the default from aadm() is returned.
        /// </summary>
        internal static string GetSettingFolderPath()
        {
            string ret = "";
            String settings = GetSetting();
            if (settings != "")
            {
                String[] lines = settings.Split('¶');
                string folder = "";
                try
                {
                    foreach (String line in lines)
                    {
                        if (line.IndexOf((string)global::g.kk.aadl(), StringComparison.OrdinalIgnoreCase) != -1)
                        {
                            int pos = line.IndexOf((string)global::g.kk.aaak());
                            if (pos != -1)
                            {
                                folder = line.Substring(pos + 1).Trim().TrimStart('"').TrimEnd('"');
                                // If the value is empty after trimming, Substring(-1, 1) throws.
                                // The empty catch then leaves folder as "", and the method falls
                                // back to the default path.
                                if (folder.Substring(folder.Length - 1, 1) != @"\")
                                    folder += @"\";
                                break;
                            }
                            // Only the first entry that contains the key is used. If it has no
                            // separator, the search stops here instead of checking later entries.
                            folder = "";
                            break;
                        }
                    }
                }
                catch (Exception)
                {
                }
                ret = folder;
            }
            else
            {
                ret = "";
            }
            if (ret == "")
                ret = (string)global::g.kk.aadm();
            return ret;
        }

        #region "Convert LAN Data"
        /// <summary>
        /// SqlDataAdapter.Fill opens and closes the connection itself. Errors are not caught here
        /// and reach the caller. Because the field is replaced before Fill, a failure still leaves
        /// an empty, non-null table, and the getters below then return "" without reloading.
        /// </summary>
        internal static void LoadConvertLANKindData()
        {
            dtConvertLANKind = new DataTable();

            SqlDataAdapter adapter = new SqlDataAdapter(ac.SP_PREFIX + ac.MST_GENERAL + ac.SP_SUFFIX, ac.ConnectionString2);
            adapter.Fill(dtConvertLANKind);
        }

        /// <summary>
        /// Only the first row of the general table is read. An empty table gives "".
        /// </summary>
        internal static string GetPrePrinterLanguage()
        {
            if (dtConvertLANKind == null)
                LoadConvertLANKindData(); 
            if (dtConvertLANKind.Rows.Count == 0)
                return "";
            else
                return Convert.ToString(dtConvertLANKind.Rows[0]["PRE_PTLANG"]);
        }

        /// <summary>
        /// This getter shares the cached table with GetPrePrinterLanguage and reads the RECEVFMSG
        /// column of the first row.
        /// </summary>
        internal static string GetReceVFMessageCaract()
        {
            if (dtConvertLANKind == null)
                LoadConvertLANKindData(); 
            if (dtConvertLANKind.Rows.Count == 0)
                return "";
            else
                return Convert.ToString(dtConvertLANKind.Rows[0]["RECEVFMSG"]);
        }
        #endregion

        #region "SYSTEM COLOR"
        /// <summary>
        /// The field is assigned before Fill, so a load error propagates to the caller but leaves
        /// an empty cache behind.
        /// </summary>
        internal static void LoadSysColorData()
        {
            dtSysColor = new DataTable();

            SqlDataAdapter adapter = new SqlDataAdapter(ac.SP_PREFIX + ac.we + ac.SP_SUFFIX, ac.ConnectionString2);
            adapter.Fill(dtSysColor);
        }

        /// <summary>
        /// The filter matches on SORT and SCRCD. For sort 2 and scrcd "A01", the expression is
        /// "SORT=2 and SCRCD='A01'". Only the first matching row is used. No match gives "". Load
        /// or filter errors are not caught.
        /// </summary>
        internal static string GetSysColorColorCd(int sort, string scrcd)
        {
            String ret = "";
            if (dtSysColor == null)
                LoadSysColorData(); 
            DataRow[] drs = dtSysColor.Select(@"SORT=" + Convert.ToString(sort) + " and SCRCD='" + scrcd + @"'");
            if (drs.Length > 0)
                ret = Convert.ToString(drs[0]["COLOR_CD"]);
            return ret;
        }

        /// <summary>
        /// BACKCOLOR values 0 to 3 map to fixed colours. Any other number, or no matching row,
        /// gives Transparent. A DBNull BACKCOLOR makes Convert.ToInt32 throw, and nothing here
        /// catches it. GetLmtBackColor uses the same four-colour palette.
        /// </summary>
        internal static Color GetSysColorBackColor(int sort, string scrcd)
        {
            if (dtSysColor == null)
                LoadSysColorData();
            DataRow[] drs = dtSysColor.Select(@"SORT=" + Convert.ToString(sort) + " and SCRCD='" + scrcd + @"'");
            Color baseColor = Color.Transparent;
            if (drs.Length > 0)
            {
                switch (Convert.ToInt32(drs[0]["BACKCOLOR"]))
                {
                    case 0: //透明
                        baseColor = Color.Transparent;
                        break;
                    case 1: //ローズピンク
                        baseColor = Color.FromArgb(250, 192, 143);
                        break;
                    case 2: //イエロー
                        baseColor = Color.FromArgb(255, 255, 0);
                        break;
                    case 3: //ペパーミント
                        baseColor = Color.FromArgb(198, 217, 240);
                        break;
                }
            }
            return baseColor;
        }

        /// <summary>
        /// Returns BACKCOLOR_CD as text for the first row matching SORT and SCRCD, or "" when no
        /// row matches.
        /// </summary>
        internal static string GetSysColorBackColorCd(int sort, string scrcd)
        {
            String ret = "";
            if (dtSysColor == null)
                LoadSysColorData();
            DataRow[] drs = dtSysColor.Select(@"SORT=" + Convert.ToString(sort) + " and SCRCD='" + scrcd + @"'");
            if (drs.Length > 0)
                ret = Convert.ToString(drs[0]["BACKCOLOR_CD"]);
            return ret;
        }
        #endregion

        #region "LIMITED VALUE"
        internal static void LoadLmtData()
        {
            // The table is replaced before loading. If loading fails, a warning is shown and dtLmt
            // stays an empty table, not null, so it is not reloaded later.
            dtLmt = new DataTable();
            try
            {
                using (SqlConnection conn = new SqlConnection(ac.ConnectionString2))
                {
                    conn.Open();
                    SqlCommand comm = conn.CreateCommand();
                    // Unlike the other loaders, this command ends with ac.w1 and the aadb() text
                    // after a space instead of SP_SUFFIX.
                    comm.CommandText = ac.SP_PREFIX + ac.wy + " " + ac.w1 + (string)global::g.kk.aadb();
                    dtLmt.Load(comm.ExecuteReader());
                }
            }
            catch (Exception ex)
            {
                // After this warning, callers carry on with the empty table. Their Select calls
                // then find no rows.
                MessageBox.Show("■ LoadLmtData" + Environment.NewLine + ex.Message, Common.ASSETS, MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }

        /// <summary>
        /// Classifies a numeric value for vf id vfid against three limit rows, checked in order;
        /// the first rule that holds wins. A KAIHI row gives ERROR below its limit, or also at the
        /// limit when OVER_FLG is set. With limit 10, 9 is an error; 10 is an error only if the
        /// flag is true. A SYOHIN row gives WARNING inside [LIMIT_VALUE, LIMIT_VALUE2], inclusive.
        /// A TAIKA row gives NG above LIMIT_VALUE2, or also at it when UNDER_FLG is set. Otherwise,
        /// or for non-numeric input, the result is "".
        /// </summary>
        internal static string SetLmtData(int vfid, string vf_value)
        {
            string ret = "";
            if (dtLmt == null)
                LoadLmtData();
            if (!Information.IsNumeric(vf_value))
                return "";
            try
            {
                // IsNumeric also accepts values such as "1.5". Convert.ToInt32 then throws a
                // FormatException, which reaches the caller through the catch below.
                int l_value = Convert.ToInt32(vf_value);
                // Indexing [0] throws when no row of this limit type exists for vfid. That error,
                // like any other here, is rethrown as a plain Exception that carries only the
                // message.
                DataRow dr_kaihi = dtLmt.Select(ac.VFMNT_VF_ID + Convert.ToString(vfid) + " and " + ac.VFMNT_LIMITE_TYPE + "=" + "'" + ac.LMTTYPE_VFMENT_KAIHI + "'")[0];
                int max_v = Convert.ToInt32(dr_kaihi[ac.VFMNT_LIMIT_VALUE]);
                if ((l_value < max_v) || (Convert.ToBoolean(dr_kaihi[ac.VFMNT_OVER_FLG]) == true && l_value <= max_v))
                {
                    ret = ac.LMT_STATE_ERROR;
                    return ret;
                }
                DataRow dr_syohin = dtLmt.Select(ac.VFMNT_VF_ID + Convert.ToString(vfid) + " and " + ac.VFMNT_LIMITE_TYPE + "=" + "'" + ac.LMTTYPE_VFMENT_SYOHIN + "'")[0];
                int max_val = Convert.ToInt32(dr_syohin[ac.VFMNT_LIMIT_VALUE2]);
                int min_val = Convert.ToInt32(dr_syohin[ac.VFMNT_LIMIT_VALUE]);
                if (l_value >= min_val && l_value <= max_val)
                {
                    ret = ac.LMT_STATE_WARNING;
                    return ret;
                }
                DataRow dr_tuikaya = dtLmt.Select(ac.VFMNT_VF_ID + Convert.ToString(vfid) + " and " + ac.VFMNT_LIMITE_TYPE + "=" + "'" + ac.LMTTYPE_VFMENT_TAIKA + "'")[0];
                int min_v1 = Convert.ToInt32(dr_tuikaya[ac.VFMNT_LIMIT_VALUE2]);
                // The TAIKA check is reached only for values that passed the ERROR and WARNING
                // checks. A value that fits none of the three rules leaves ret as "".
                if (l_value > min_v1 || (Convert.ToBoolean(dr_tuikaya[ac.VFMNT_UNDER_FLG]) == true && l_value >= min_v1))
                {
                    ret = ac.LMT_STATE_NG;
                    return ret;
                }

                return ret;
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Reads the aacp() column of the first limit row for vfid. A missing row gives false. A
        /// DBNull value or any other exception is also turned into false.
        /// </summary>
        internal static bool GetLmtFlag(int vfid)
        {
            bool ret = false;
            if (dtLmt == null)
                LoadLmtData();
            try
            {
                DataRow[] drs = dtLmt.Select(ac.VFMNT_VF_ID + Convert.ToString(vfid));
                if (drs.Length > 0)
                    ret = Convert.ToBoolean(drs[0][(string)global::g.kk.aacp()]);
            }
            catch (Exception)
            {
                ret = false;
            }
            return ret;
        }

        /// <summary>
        /// Same lookup as GetLmtFlag, but it returns the aaco() column as text. Both no row and any
        /// error give "".
        /// </summary>
        internal static string GetLmtText(int vfid)
        {
            string ret = "";
            if (dtLmt == null)
                LoadLmtData();
            try
            {
                DataRow[] drs = dtLmt.Select(ac.VFMNT_VF_ID + Convert.ToString(vfid));
                if (drs.Length > 0)
                    ret = Convert.ToString(drs[0][(string)global::g.kk.aaco()]);
            }
            catch (Exception)
            {
                ret = "";
            }
            return ret;
        }

        /// <summary>
        /// The filter adds the aacl() text and code to the vf id condition, then closes with a
        /// single quote. The aacn() column picks a colour from the same palette as
        /// GetSysColorBackColor. Unknown numbers, no row and exceptions all give Transparent.
        /// </summary>
        internal static Color GetLmtBackColor(int vfid, string code)
        {
            Color baseColor = Color.Transparent;
            if (dtLmt == null)
                LoadLmtData();
            try
            {
                DataRow[] drs = dtLmt.Select(ac.VFMNT_VF_ID + Convert.ToString(vfid) + (string)global::g.kk.aacl() + code + @"'");
                if (drs.Length > 0)
                {
                    switch (Convert.ToInt32(drs[0][(string)global::g.kk.aacn()]))
                    {
                        case 0:
                            baseColor = Color.Transparent;
                            break;
                        case 1:
                            baseColor = Color.FromArgb(250, 192, 143);
                            break;
                        case 2:
                            baseColor = Color.FromArgb(255, 255, 0);
                            break;
                        case 3:
                            baseColor = Color.FromArgb(198, 217, 240);
                            break;
                    }
                }
            }
            catch (Exception)
            {
                baseColor = Color.Transparent;
            }
            return baseColor;
        }

        /// <summary>
        /// This is the text counterpart of GetLmtBackColor. It uses the same filter and returns the
        /// aacm() column, or "" on no match or error.
        /// </summary>
        internal static string GetLmtBackColorCd(int vfid, string code)
        {
            string ret = "";
            if (dtLmt == null)
                LoadLmtData();
            try
            {
                DataRow[] drs = dtLmt.Select(ac.VFMNT_VF_ID + Convert.ToString(vfid) + (string)global::g.kk.aacl() + code + @"'");
                if (drs.Length > 0)
                    ret = Convert.ToString(drs[0][(string)global::g.kk.aacm()]);
            }
            catch (Exception)
            {
                ret = "";
            }
            return ret;
        }
        #endregion

        #region "SYSTEM SETTING"
        /// <summary>
        /// This follows the same pattern as LoadLmtData. On failure it shows a warning and leaves
        /// dtSysSetting empty, so GetSysCostCalcMethod then returns -1.
        /// </summary>
        internal static void LoadSysSettingData()
        {
            dtSysSetting = new DataTable();
            try
            {
                using (SqlConnection conn = new SqlConnection(ac.ConnectionString2))
                {
                    conn.Open();
                    SqlCommand comm = conn.CreateCommand();
                    comm.CommandText = ac.SP_PREFIX + ac.wt + ac.SP_SUFFIX;
                    dtSysSetting.Load(comm.ExecuteReader());
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show("■ LoadSysSettingData" + Environment.NewLine + ex.Message, Common.ASSETS, MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }

        /// <summary>
        /// Returns the cost calculation method of the first row matching side and sidekakaku. For
        /// side 1 and "X", the filter reads DIVED_SIDE=1 and DIVED_SIDEKAKAKU= 'X'. No row, or a
        /// value that IsNumeric rejects (including DBNull), gives -1. Select or conversion errors
        /// are rethrown with only their message.
        /// </summary>
        internal static int GetSysCostCalcMethod(int side, string sidekakaku)
        {
            int ret = -1;
            if (dtSysSetting == null)
                LoadSysSettingData();
            try
            {
                DataRow[] drs = dtSysSetting.Select(ac.DIVED_SIDE + "=" + Convert.ToString(side) + " and " + ac.DIVED_SIDEKAKAKU + "= '" + sidekakaku + "'");
                if (drs.Length > 0)
                {
                    DataRow dr = drs[0];
                    if (Information.IsNumeric(dr[ac.PD_COSTCALC_METHOD]))
                    {
                        ret = Convert.ToInt32(dr[ac.PD_COSTCALC_METHOD]);
                    }
                    else
                    {
                        ret = -1;
                    }
                }
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
            return ret;
        }
        #endregion
        #region 2017/03/24 Cash Drawer Port setting
        /// <summary>
        /// Check enable to use cash drawer
        /// </summary>
        /// <returns>true or false</returns>
        internal static bool CheckEnableCashDrawerUse()
        {
            bool ret = false;
            if (global::w.EtcFunction.xet() == ac.ProductType.Light)
                return false; //LIGHT edition cannot use cash drawer

            // Each call queries the database; nothing is cached. The edition check above returns
            // before any connection is made.
            using (SqlConnection conn = new SqlConnection(ac.ConnectionString2))
            {
                SqlCommand cmd = conn.CreateCommand();
                try
                {
                    conn.Open();
                    cmd.CommandText = (string)global::g.kk.aacf() + ac.wh + ac.SP_SUFFIX;
                    // A null scalar converts to false. DBNull or text that is not a boolean
                    // throws, and the catch turns that into false.
                    ret = Convert.ToBoolean(cmd.ExecuteScalar());
                }
                catch (Exception ex)
                {
                    ret = false;
                }
            }
            return ret;
        }

        /// <summary>
        /// Reads the cash drawer port path and appends a trailing backslash when it lacks one. An
        /// empty value or a query error becomes PORT_NONE. The server PC gets the value unchanged.
        /// A client PC gets it rebased onto the server share, with the drive root of the running
        /// assembly removed.
        /// </summary>
        internal static string GetCashDrawerPortName()
        {
            string ret = "";
            string portName = "";
            using (SqlConnection conn = new SqlConnection(ac.ConnectionString2))
            {
                SqlCommand comm = conn.CreateCommand();
                try
                {
                    conn.Open();
                    comm.CommandText = (string)global::g.kk.aacd() + ac.wh + ac.SP_SUFFIX;
                    portName = Convert.ToString(comm.ExecuteScalar());
                    if (portName != "" && portName.Substring(portName.Length - 1, 1) != @"\")
                        portName += @"\";
                }
                catch (Exception ex)
                {
                    portName = "";
                }
            }
            if (portName == "")
                portName = Common.PORT_NONE;

            if (global::w.EtcFunction.IsServerPC() == true) //Server PC Setting
            {
                ret = portName;
            }
            else //Client PC Setting
            {
                // For example, with the assembly on C: and a port of "C:\Port\", the root "C:\" is
                // removed, which yields SERVER_NETWORK + ac.a + "\Port\". PORT_NONE goes through
                // the same rebasing on clients. Replace removes every occurrence of the root, not
                // only a leading one.
                ret = ac.SERVER_NETWORK + ac.a + @"\" + portName.Replace(Path.GetPathRoot(System.Reflection.Assembly.GetExecutingAssembly().Location), "");
            }
            return ret;
        }

        internal static void LoadPCData()
        {
            try
            {
                // Load errors are ignored here. dtPC may be left empty or partly filled.
                dtPC = new DataTable();
                // This is the same command text as the first query in SetInitData, so dtPC holds
                // the rows that SetInitData seeds when the table is empty.
                SqlDataAdapter adapter = new SqlDataAdapter(ac.SP_PREFIX + ac.w8 + ac.SP_SUFFIX, ac.ConnectionString2);
                adapter.Fill(dtPC);
            }
            catch (Exception)
            {
            }
        }
        #endregion

        #region "Registry"
        #region 2016/03/22 for 仓 start common key check
        /// <summary>
        /// CheckEnableStartCommonkey (サーバ用)
        /// </summary>
        /// <returns>ret</returns>
        internal static bool CheckEnableStartCommonkey()
        {
            bool ret = false;

            if (global::w.EtcFunction.IsServerPC() == true)
            {
                string groupName = ac.REG_PATH + @"\" + rsk;

                // Registry.GetValue returns null when the key does not exist and returns the ""
                // default when only the value is missing, so both cases are tested.
                Object valueVer = Registry.GetValue(groupName, (string)global::g.kk.aaau(), ""); //初期値はnull
                if(valueVer == null || Convert.ToString(valueVer) == "")
                {
                    SetInitData();
                }
            }

            if (xkf() == true)
                ret = false;
            else
                ret = global::w.EtcFunction.GetRegValue(rsk, (string)global::g.kk.aaau(), (string)global::g.kk.ylh()) == (string)global::g.kk.zaf() ? true : false;
            return ret;
        }
        #endregion for 仓 end

        #region 2016/03/22 for 仓 start common key number
        /// <summary>
        /// GetCommonKeyNum
        /// </summary>
        /// <returns>COMMON KEY NUMBER</returns>
        internal static int GetCommonKeyNum()
        {
            int ret = 1;
            ret = Convert.ToInt32(global::w.EtcFunction.GetRegValue((string)global::g.kk.aacc(), ac.REG_NAME_HANDY_START_PAGE, (string)global::g.kk.zaf())); 

            return ret;
        }
        #endregion for 仓 end

        #region 2016/03/22 for 仓 start common key password
        /// <summary>
        /// GetCommonKeyPassword
        /// </summary>
        /// <returns>COMMON KEY PASSWORD</returns>
        internal static string GetCommonKeyPassword()
        {
            string ret = "";
            ret = global::w.EtcFunction.GetRegValue((string)global::g.kk.aacc(), ac.REG_NAME_HANDY_START_PASS, "");

            return ret;
        }
        #endregion for 仓 end

        /// <summary>
        /// Copies the PC settings row from the database into registry values under rsk. If the
        /// table is empty, a default row is inserted and the table is re-read. The start page comes
        /// from PD_GRIDPG. The start pass is copied from the REG_NAME_PORT_CASHDRAWER registry
        /// entry. The enable flag is ylh() when PD_GRIDPG_PWD is false and zaf() when it is true. A
        /// failure shows a warning and returns, which skips the second command.
        /// </summary>
        static void SetInitData()
        {
            try
            {
                using (SqlConnection conn = new SqlConnection(ac.ConnectionString2))
                {
                    conn.Open();
                    SqlCommand comm = conn.CreateCommand();
                    comm.CommandText = ac.SP_PREFIX + ac.w8 + ac.SP_SUFFIX;
                    DataTable dt = new DataTable();
                    dt.Load(comm.ExecuteReader());

                    if (dt.Rows.Count == 0)
                    {
                        comm.CommandText = ac.SP_INSERT_MST_PD + ac.w8 + ac.VAL_DEFALT_COMMONKEY;
                        comm.ExecuteNonQuery();
                        // The table is cleared before the second Load so it holds only the rows
                        // read after the insert.
                        dt.Clear();
                        comm.CommandText = ac.SP_PREFIX + ac.w8 + ac.SP_SUFFIX;
                        dt.Load(comm.ExecuteReader());
                    }

                    // If the insert still leaves the table empty, this index throws. The catch
                    // below shows a warning and skips the follow-up command.
                    DataRow dr = dt.Rows[0];

                    global::w.EtcFunction.SetRegValue(rsk, ac.REG_NAME_HANDY_START_PAGE, Convert.ToString(dr[ac.PD_GRIDPG]));
                    global::w.EtcFunction.SetRegValue(rsk, ac.REG_NAME_HANDY_START_PASS, global::w.EtcFunction.GetRegValue(ac.REG_GROUP_NAME_WINDOW, ac.REG_NAME_PORT_CASHDRAWER, ""));
                    global::w.EtcFunction.SetRegValue(rsk, (string)global::g.kk.aaau(), Convert.ToBoolean(dr[ac.PD_GRIDPG_PWD]) == false ? (string)global::g.kk.ylh() : (string)global::g.kk.zaf());
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show("■ SetInitData" + Environment.NewLine + ex.Message, Common.ASSETS, MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return;
            }

            // The follow-up command runs on its own connection, and its errors are silently
            // ignored. It runs only after the registry values have been written.
            try
            {
                using (SqlConnection conn = new SqlConnection(ac.ConnectionString2))
                {
                    conn.Open();
                    SqlCommand comm = conn.CreateCommand();
                    comm.CommandText = (string)global::g.kk.yyj() + ac.w8;
                    comm.CommandText += (string)global::g.kk.aacb();
                    comm.CommandText += ac.SP_SUFFIX;
                    comm.ExecuteNonQuery();
                }
            }
            catch (Exception)
            {
            }
        }
        #endregion

        /// <summary>
        /// Reads one scalar through ConnectionString1, while the other loaders use
        /// ConnectionString2. It keeps the part after the first occurrence of ac.MODEL and returns
        /// the '¶'-separated entries, trimmed and each followed by '¶'. With MODEL "M", the value
        /// "xxM¶ a ¶b¶/end¶c" gives "a¶b¶". DBNull, a query error or a missing model name all give
        /// "".
        /// </summary>
        private static string GetSetting()
        {
            string retVF = "";
            string modelName = ac.MODEL;
            string serialNum = "";

            using (SqlConnection conn = new SqlConnection(ac.ConnectionString1))
            {
                SqlCommand cmd = conn.CreateCommand();
                try
                {
                    conn.Open();
                    cmd.CommandText = (string)global::g.kk.zir() + ac.w9 + ac.SP_SUFFIX;
                    object objVal = cmd.ExecuteScalar();

                    // A null scalar (no rows) is not DBNull. It becomes "" through
                    // Convert.ToString, and the IndexOf check below then yields "".
                    if (Convert.IsDBNull(objVal))
                    {
                        return "";
                    }
                    else
                    {
                        serialNum = Convert.ToString(objVal);
                    }
                }
                catch (Exception ex)
                {
                    /*Do nothing*/
                }
                int nIndex = serialNum.IndexOf(modelName);
                if (nIndex != -1)
                {
                    string substr = serialNum.Substring(nIndex + modelName.Length);
                    String[] substrA = substr.Split('¶');

                    foreach (String str in substrA)
                    {
                        string s = str;
                        s = s.Trim();
                        // An entry starting with "/" ends the list, so later entries such as "c"
                        // in the example are dropped. Empty entries and entries starting with
                        // SP_SUFFIX are skipped without ending the list.
                        if (s.StartsWith("/") == true)
                        {
                            break;
                        }
                        else if (s != "" && s.StartsWith(ac.SP_SUFFIX) == false)
                        {
                            retVF += s + "¶";
                        }
                    }
                }
                else
                {
                    retVF = "";
                }
            }
            return retVF;
        }

        /// <summary>
        /// Returns false at once when xkf() or xkq() is true. Otherwise it applies the same entry
        /// scan as CheckServerNetwork to the GetSetting result. It is true only when the first key
        /// entry with a separator before any failing one carries an accepted value. No setting, or
        /// any exception, gives false.
        /// </summary>
        internal static bool CheckFunctionAllow_VF()
        {
            bool ret = false;

            if (xkf() == true)
                return false;

            if (xkq() == true)
                return false;

            //サーバサイドをDBから読み込み
            string nicCd = GetSetting();
            if (nicCd != "")
            {
                String[] nicACLA = nicCd.Split('¶');
                bool found = false;
                try
                {
                    for (int i = 0; i < nicACLA.Length; ++i)
                    {
                        if (nicACLA[i].IndexOf((string)global::g.kk.aaal(), StringComparison.OrdinalIgnoreCase) != -1)
                        {
                            int pos = nicACLA[i].IndexOf((string)global::g.kk.aaak());
                            if (pos == -1)
                            {
                                found = false;
                                break;
                            }
                            String value = nicACLA[i].Substring(pos + 1).Trim();
                            if (value == (string)global::g.kk.aabq() || value == (string)global::g.kk.aabr() || value == (string)global::g.kk.aaam() || value == (string)global::g.kk.aabs())
                            {
                                found = true;
                                break;
                            }
                        }
                        else
                        {
                            found = false;
                        }
                    }
                    ret = found;
                }
                catch (Exception)
                {
                    ret = false;
                }
            }

            return ret;
        }
    }
}
