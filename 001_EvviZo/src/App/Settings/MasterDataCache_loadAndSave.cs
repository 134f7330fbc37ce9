/*
 * Keeps static in-memory copies of master tables read from SQL Server and refreshes them by
 * version. ReloadMasterData reads the version table. On its first call it snapshots that table and
 * loads every kind in AppConfig.NameList; on later calls it reloads only the kinds whose stored
 * version differs from the database. LoadMasterTable picks the loader for each kind and reports
 * failure through the shared masterLoadFailed flag. The nested MasterInfo class reads values from
 * the first row of the cached tables, loading some of them on first use, and a few of its methods
 * query the database directly. CheckReminderDate sets the flag that IsLogEnabled returns, and
 * WriteLog appends text to a file under the parent of the assembly's folder.
 */
using System;
using System.Data;
using System.Collections.Generic;
using System.IO;
using System.Text;
using System.Reflection;
using System.Windows.Forms;
using System.Drawing;
using System.Data.SqlClient;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using g;

namespace App.Settings
{
 /// <summary>
 /// マスタ読込みおよび設定保存クラス
 /// </summary>
 internal partial class MasterDataCache
 {
  /// <summary>
  /// Reset to false by ReloadMasterData before each per-kind reload and set to true only by
  /// LoadMasterTable's catch block; it is read right after the call to decide whether to record the
  /// new version.
  /// </summary>
  private static bool masterLoadFailed;

  /// <summary>
  /// バージョン情報をチェックしリロードを行う
  /// </summary>
  internal static void ReloadMasterData()
  {
   // Any exception, such as a failed connection, is swallowed here. The snapshot and the cached
   // tables then stay as they were, and the end-of-reload log text is not written.
   try
   {
    StringBuilder logstr = new StringBuilder();
    // The start timestamp is only buffered here. It reaches the log file only if the same
    // condition still holds at the end, where start and end are written together.
    if (IsLogEnabled() && global::EvviZo.My.MyProject.Forms.MDIParentStart.mode == EvviZo.MDIParentStart.MODE_CUSTINFO)
    {
        logstr.Append(DateAndTime.Now.ToString((string)ResourceStrings.zzw()) + (string)ResourceStrings.zzx());
    }

    // バージョン情報を確認し、バージョンが異なる場合ダウンロードを行う
    using (DataTable dt = new DataTable())
    {
     // The connection is disposed before the versions are compared, because DataTable.Load has
     // already read every row into dt.
     using (SqlConnection conn = new SqlConnection(AppConfig.ConnectionString))
     {
      conn.Open();
      SqlCommand cmd = conn.CreateCommand();
      cmd.CommandText = (string)ResourceStrings.ypv() + AppConfig.MST_VERSION + (string)ResourceStrings.yqa();
      dt.Load(cmd.ExecuteReader());
     }

     // previousMasterTable holds the versions last applied to the cache, so null means nothing has
     // been loaded yet.
     if (previousMasterTable == null)
     {
      // マスターバージョン情報がなければ全マスタリロード
      previousMasterTable = dt.Copy();
      foreach (var kbn in AppConfig.NameList)
      {
       LoadMasterTable(kbn);
      }
     }
     else
     {
      // バージョン情報があれば区分毎に更新
      foreach (var kbn in AppConfig.NameList)
      {
       // The same filter is run against the snapshot and the fresh database rows. A kind missing
       // from either side is skipped and never reloaded in this branch.
       var row = previousMasterTable.Select((string)ResourceStrings.zzy() + kbn + (string)ResourceStrings.ydw());
       var rowDB = dt.Select((string)ResourceStrings.zzy() + kbn + (string)ResourceStrings.ydw());
       if (row.Length > 0 && rowDB.Length > 0)
       {
        // バージョンが異なる場合にリロード
        var version = Conversions.ToString(row[0][(string)ResourceStrings.zzz()]);
        var versionDB = Conversions.ToString(rowDB[0][(string)ResourceStrings.zzz()]);
        // Any difference triggers a reload, not only a higher version. For example, snapshot "3"
        // and database "2" still reload.
        if (string.CompareOrdinal(version, versionDB) != 0)
        {
         // Clearing the flag first stops a failure from an earlier kind in this loop from blocking
         // the version update for this kind.
         masterLoadFailed = false;
         LoadMasterTable(kbn);
         if (!masterLoadFailed)
         {
          // The snapshot is updated only after a successful load. For example, if a kind moves
          // from "4" to "5" and its loader throws, the snapshot keeps "4", so the next
          // ReloadMasterData call sees a difference and tries again.
          row[0][(string)ResourceStrings.zzz()] = versionDB;
         }
        }
       }
      }
     }
    }

    // Both timestamps are written in one WriteLog call, and WriteLog adds no separator of its own.
    if (IsLogEnabled() && global::EvviZo.My.MyProject.Forms.MDIParentStart.mode == EvviZo.MDIParentStart.MODE_CUSTINFO)
    {
        logstr.Append(DateAndTime.Now.ToString((string)ResourceStrings.zzw()) + (string)ResourceStrings.aaaa());
        WriteLog(logstr.ToString());
    }
   }
   catch (Exception)
   {
   }
  }

  /// <summary>
  /// 更新処理を行う
  /// </summary>
  /// <param name="strKbn"></param>
  private static void LoadMasterTable(string strKbn)
  {
   // An exception from any loader is caught and only sets masterLoadFailed. A kind that matches no
   // branch loads nothing and counts as a success.
   try
   {
    // The kinds are tested in order with ordinal, case-sensitive string equality, and the first
    // match wins.
    if (strKbn == AppConfig.MST_CLINIC) // 医院情報
    {
     LoadClinicDataFromDB();
    }
    else if (strKbn == AppConfig.MST_DM_USERDEF)
    {
     InitializeAllDoctors();
    }
    else if (strKbn == AppConfig.MST_CUSTTYPE)
    {
     LoadCustClassInfo();
    }
    else if (strKbn == (string)ResourceStrings.zzv())
    {
     LoadPetKind();
    }
    else if (strKbn == AppConfig.MST_PET_BREED) // 犬種
    {
     LoadPetBreed();
    }
    else if (strKbn == AppConfig.MST_PET_HAIR_COLOR) // 毛色マスタ
    {
     LoadPetHairColor();
    }
    else if (strKbn == AppConfig.MST_PET_CHARACTER) // 性格マスタ
    {
     LoadPetCharacter();
    }
    else if (strKbn == AppConfig.MST_PET_BUILD) // 体格マスタ
    {
     LoadPetBuild();
    }
    else if (strKbn == AppConfig.MST_PET_DIETARY) // 栄養管理マスタ
    {
     LoadPetDietary();
    }
    else if (strKbn == AppConfig.MST_PET_FEEDLOT) // 飼料商品マスタ
    {
     LoadPetFeedlot();
    }
    else if (strKbn == AppConfig.MST_PET_LIKEFOOD) // 食の好みマスタ
    {
     LoadPetLikefood();
    }
    else if (strKbn == AppConfig.MST_INS || strKbn == AppConfig.MST_INS_PLAN) // 保険会社マスタ・保険プランマスタ
    {
     LoadInsInfo();
     LoadInsPlan();
     LoadInsPro();
    }
    else if (strKbn == AppConfig.MST_PRT_SETTING) // 印刷（帳票）設定マスタ
    {
     LoadCorrectPrintSetting();
    }
    else if (strKbn == AppConfig.MST_PRT_POS) // 印刷（帳票）位置調整マスタ
    {
     LoadPrtPos();
    }
    else if (strKbn == AppConfig.MST_SYS_COORDINATE) // システム設定（表示位置等）
    {
     LoadSysCoordSetting();
    }
    else if (strKbn == AppConfig.MST_DEAD_LOST) // 死亡・ロストマスタ
    {
     LoadDeadLost();
    }
    else if (strKbn == AppConfig.MST_NYUBU)
    {
     // Both NYUBU kinds share this loader, so a change to either one reloads the same settings.
     LoadSettingTables();
    }
    else if (strKbn == AppConfig.MST_NYUBU_DETAIL)
    {
     LoadSettingTables();
    }
    else if (strKbn == AppConfig.MST_SPEC_ACCNT_SETTING) // 病院会計設定マスタ
    {
     LoadSpecAccntSettingFromDB();
    }
    else if (strKbn == AppConfig.MST_MAIL_ALERT_SETTING)
    {
     LoadSettingMailAlert();
    }
    else if (strKbn == AppConfig.MST_BLOOD_EXAM_FORMAT // 血液検査フォーマットマスタ
     || strKbn == AppConfig.MST_BLOOD_EXAM_INFO // 血液検査項目マスタ
     || strKbn == AppConfig.MST_BLOOD_EXAM_NAME) // 血液検査結果項目名マスタ
    {
     // The three blood-exam kinds read no table here. They only set bloodExamSelected.
     bloodExamSelected = true;
    }
    else if (strKbn == AppConfig.MST_BLOOD_EXAM_EVAL) // 判定値保存マスタ
    {
     LoadBloodEval();
    }
    else if (strKbn == AppConfig.MST_BLOOD_EXAM_FINDING) // 所見保存マスタ
    {
     LoadBloodFinding();
    }
    else if (strKbn == AppConfig.MST_ZAIKO)
    {
     LoadZaikoSetting();
    }
    else if (strKbn == AppConfig.MST_SYOHIZEI_EXPLANATION || strKbn == AppConfig.MST_ZEI)
    {
     LoadShohizeiSetting();
    }
    else if (strKbn == AppConfig.MST_DIM_DATA)
    {
     LoadDimData();
    }
   }
   catch (Exception)
   {
    masterLoadFailed = true;
   }
  }

  /// <summary>
  /// 病院会計設定を読み込む
  /// </summary>
  internal static bool IsSpecAccntEnabled()
  {
   // Stays false when loading fails or the table has no rows, because the Rows[0] access throws
   // and the catch swallows it.
   bool blnRet = false;
   try
   {
    // Loads the table lazily through the outer class's loader the first time it is needed; after
    // that the cached table is reused.
    if (specAccntSettingTable == null)
    {
     // 未読み込みの場合は読み込みを行う
     LoadSpecAccntSettingFromDB();
    }
    blnRet = Conversions.ToBoolean(specAccntSettingTable.Rows[0][(string)ResourceStrings.zzu()]);
   }
   catch (Exception)
   {
   }
   return blnRet;
  }

  /// <summary>
  /// インストール後一週間以内の起動かどうかを判定
  /// </summary>
  internal static void CheckReminderDate()
  {
   // The registry read falls back to an empty string, which IsDate rejects, so a missing value
   // never sets the reminder.
   string sInstall_dt = FileUtility.GetRegValue((string)ResourceStrings.zac(), (string)ResourceStrings.zzq(), "");
   // The day count runs from the install date to today, and anything up to 7 passes. For example,
   // installed on the 1st: the 8th gives 7 (true) and the 9th gives 8 (false). An install date in
   // the future gives a negative count and also passes.
   if (Information.IsDate(sInstall_dt) && checked((int)DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(sInstall_dt), DateAndTime.Today)) <= 7)
   {
    // Only ever set to true here; nothing in this method clears it.
    reminderDue = true;

    // ログに記録
    string install_message = (string)ResourceStrings.ypq()
     + (string)ResourceStrings.zzr()
     + Conversions.ToDate(sInstall_dt).AddDays(7).ToString((string)ResourceStrings.ydn())
     + (string)ResourceStrings.zzs();
    // The text is written as built, so any line break must come from the resource strings.
    install_message = install_message + (string)ResourceStrings.zzt();
    WriteLog(install_message);
   }
  }

  /// <summary>
  /// 操作ログを記入可能かどうか
  /// </summary>
  /// <returns></returns>
  internal static bool IsLogEnabled()
  {
   // Logging is allowed exactly when reminderDue is true. Before CheckReminderDate has run, this
   // returns whatever reminderDue already holds.
   bool blnRet = reminderDue;

   return blnRet;
  }

  #region 操作ログ保存

  /// <summary>
  /// 操作ログを保存
  /// </summary>
  /// <param name="message"></param>
  internal static void WriteLog(string message)
  {
   String sSource = Assembly.GetExecutingAssembly().Location;

   // GetDirectoryName is applied twice: once to get the assembly's folder and once to get that
   // folder's parent. The suffix is appended to the parent.
   String sFilePath = Path.GetDirectoryName(Path.GetDirectoryName(sSource)) + (string)ResourceStrings.zzn();
   String sFileName = sFilePath + (string)ResourceStrings.zzo();

   try
   {
    if (!(Directory.Exists(sFilePath)))
    {
     // CreateDirectory also creates any missing intermediate folders.
     Directory.CreateDirectory(sFilePath);
    }
    // Opened in append mode with the encoding named by the resource string. The message is written
    // without any separator added.
    System.IO.StreamWriter sw = new StreamWriter(sFileName, true, Encoding.GetEncoding((string)ResourceStrings.zzp()));
    using (sw)
    {
     sw.Write(message);
    }
   }
   catch (Exception)
   {
   }
  }
  #endregion

  /// <summary>
  /// 医院情報・病院会計設定
  /// </summary>
  internal partial class MasterInfo
  {
   /// <summary>
   /// 医院情報を読む
   /// </summary>
   internal static void LoadClinicData()
   {
    // A new table is assigned before Fill, so readers see an empty table rather than null while
    // filling or after a failed Fill. The getters below call MasterDataCache.LoadClinicDataFromDB,
    // not this method.
    dtClinic = new DataTable();
    using (var da = new SqlDataAdapter((string)ResourceStrings.ypv() + AppConfig.MST_CLINIC, AppConfig.ConnectionString))
    {
     da.Fill(dtClinic);
    }
   }

   internal static string GetClinicNumber()
   {
    if (dtClinic == null)
    {
     MasterDataCache.LoadClinicDataFromDB();
    }
    // Reads the first row, so an empty clinic table throws IndexOutOfRangeException to the caller.
    // The same holds for the clinic getters below.
    string ret = Conversions.ToString(dtClinic.Rows[0][(string)ResourceStrings.zde()]);

    return ret;
   }

   internal static string GetDirectorText()
   {
    // Concatenates a fixed prefix with GetDirector's text, without touching dtClinic.
    string strClinicName = (string)ResourceStrings.aano() + MasterDataCache.GetDirector();
    return strClinicName;
   }

   internal static string GetClinicName()
   {
    string clinicName2 = "";

    if (dtClinic == null)
    {
     MasterDataCache.LoadClinicDataFromDB();
    }
    clinicName2 = Conversions.ToString(dtClinic.Rows[0][(string)ResourceStrings.aanm()]);

    return clinicName2;
   }

   /// <summary>
   /// 医院郵便番号
   /// </summary>
   /// <returns></returns>
   internal static string GetClinicPostalCode()
   {
    string clinicYMBN = "";
    if (dtClinic == null)
    {
     MasterDataCache.LoadClinicDataFromDB();
    }
    string code = Conversions.ToString(dtClinic.Rows[0][(string)ResourceStrings.aanl()]);
    // Only a seven-character code is formatted, as the first 3 characters, a separator, then the
    // last 4, so "1234567" becomes "123", separator, "4567". Any other length returns "".
    if (code.Length == 7)
    {
     clinicYMBN = code.Substring(0, 3) + (string)ResourceStrings.yif() + code.Substring(3, 4);
    }

    return clinicYMBN;
   }

   /// <summary>
   /// 医院住所
   /// </summary>
   /// <param name="blnHenkan"></param>
   /// <returns></returns>
   internal static string GetClinicAddress(bool blnHenkan)
   {
    string clinicAdd = "";
    if (dtClinic == null)
    {
     MasterDataCache.LoadClinicDataFromDB();
    }
    clinicAdd = Conversions.ToString(dtClinic.Rows[0][(string)ResourceStrings.aanj()]);
    // When blnHenkan is true, the alternative address column replaces the default one, but only if
    // it is non-empty.
    if (blnHenkan)
    {
     string strClinicAdd = Conversions.ToString(dtClinic.Rows[0][(string)ResourceStrings.aank()]);
     if (strClinicAdd != "")
     {
      clinicAdd = strClinicAdd;
     }
    }

    return clinicAdd;
   }

   internal static string GetClinicRegion()
   {
    string clinicTel = "";
    if (dtClinic == null)
    {
     MasterDataCache.LoadClinicDataFromDB();
    }
    clinicTel = Conversions.ToString(dtClinic.Rows[0][(string)ResourceStrings.aani()]);

    return clinicTel;
   }

   /// <summary>
   /// 医院FAX番号
   /// </summary>
   /// <returns></returns>
   internal static string GetClinicFax()
   {
    if (dtClinic == null)
    {
     MasterDataCache.LoadClinicDataFromDB();
    }
    string clinicFax = Conversions.ToString(dtClinic.Rows[0][(string)ResourceStrings.aane()]);

    return clinicFax;
   }

   internal static string GetClinicTitle()
   {
    if (dtClinic == null)
    {
     MasterDataCache.LoadClinicDataFromDB();
    }
    string clinicHP = Conversions.ToString(dtClinic.Rows[0][(string)ResourceStrings.aand()]);

    return clinicHP;
   }

   internal static string GetClinicOwner()
   {
    if (dtClinic == null)
    {
     MasterDataCache.LoadClinicDataFromDB();
    }
    string clinicMail = Conversions.ToString(dtClinic.Rows[0][(string)ResourceStrings.aanc()]);

    return clinicMail;
   }

   internal static string[] GetStaffNames()
   {
    // Runs the version check before dtStaff is read, so the names come from the current staff
    // table.
    MasterDataCache.CheckMstVersion();
    List<string> ret_add = new List<string>();
    foreach (DataRow dr in MasterDataCache.dtStaff.Rows)
    {
     ret_add.Add(Conversions.ToString(dr[(string)ResourceStrings.aana()]));
    }

    string[] ret = ret_add.ToArray();
    return ret;
   }

   internal static string[] GetStaffLabels()
   {
    MasterDataCache.CheckMstVersion();
    List<string> ret_name = new List<string>();
    // The result holds a fixed first entry, then the director line, then one line per staff row,
    // so it has two more entries than dtStaff has rows.
    ret_name.Add((string)ResourceStrings.aamz());

    string Director = MasterDataCache.GetDirectorLabel();
    // The label is padded to a width of 5 as measured by GetByteSizeFromString, so the names line
    // up in a column. If a label measures more than 5, no padding is added.
    ret_name.Add(Director + Strings.Space(Math.Max(0, 5 - FileUtility.GetByteSizeFromString(Director))) + MasterDataCache.GetDirector());

    foreach (DataRow dr in MasterDataCache.dtStaff.Rows)
    {
     string ClinicName = Conversions.ToString(dr[(string)ResourceStrings.zdi()]);
     // For example, a label measuring 3 gets Space(2) before the name; a label measuring 7 gets
     // Space(0).
     ret_name.Add(ClinicName + Strings.Space(Math.Max(0, 5 - FileUtility.GetByteSizeFromString(ClinicName))) + Conversions.ToString(dr[(string)ResourceStrings.aana()]));
    }
    string[] ret = ret_name.ToArray();
    return ret;
   }

   internal static string[] GetRoomNames()
   {
    MasterDataCache.CheckMstHealthCenter();

    List<string> ret_center = new List<string>();
    int cIndex = 0;
    // The loop runs from 0 to the last row index. An empty table gives -1, so the loop is skipped
    // and an empty array is returned.
    int rcun = MasterDataCache.dtHealthCenter.Rows.Count - 1;
    for (int i = cIndex; i <= rcun; i += 1)
    {
     ret_center.Add(Conversions.ToString(MasterDataCache.dtHealthCenter.Rows[i][(string)ResourceStrings.aamx()]));
    }
    string[] ret = ret_center.ToArray();
    return ret;
   }

   internal static int GetRecordCount()
   {
    // 5 is returned when the scalar cannot be converted to an integer, after the message box has
    // been shown. A failure in conn.Open is not caught here and propagates, with the connection
    // disposed in finally.
    int Cnt = 5;
    SqlConnection conn = new SqlConnection(AppConfig.SubConnectionString);
    try
    {
     SqlCommand cmd = conn.CreateCommand();
     cmd.CommandText = (string)ResourceStrings.aamr() + AppConfig.MST_RECORD_COUNT;
     conn.Open();
     try
     {
      Cnt = Conversions.ToInteger(cmd.ExecuteScalar());
     }
     catch (Exception)
     {
      MessageBox.Show((string)ResourceStrings.aams(), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
     }
     conn.Close();
    }
    finally
    {
     if (conn != null) conn.Dispose();
    }

    return Cnt;
   }

   internal static string[] GetHealthCenterNames()
   {
    List<string> NengetsuList = new List<string>();
    // Rows are returned in the order the query yields them, and one column is taken from each row.
    using (SqlDataAdapter bda = new SqlDataAdapter((string)ResourceStrings.ypv() + AppConfig.MST_HEALTH_CENTER + (string)ResourceStrings.aame(), AppConfig.ConnectionString))
    {
     DataTable dt = new DataTable();
     bda.Fill(dt);
     foreach (DataRow dr in dt.Rows)
     {
      NengetsuList.Add(Conversions.ToString(dr[(string)ResourceStrings.aamf()]));
     }
    }
    string[] ret = NengetsuList.ToArray();
    return ret;
   }

   /// <summary>
   /// 印刷調整Xｙを取得
   /// </summary>
   /// <returns></returns>
   internal static PointF GetPrintPosition()
   {
    DataTable dtPosAdjX = new DataTable();
    using (SqlDataAdapter daPosX = new SqlDataAdapter((string)ResourceStrings.ypv() + AppConfig.MST_PRT_POS, AppConfig.ConnectionString))
    {
     daPosX.Fill(dtPosAdjX);
    }
    // default(PointF) is (0,0), so a stored value that does not split into exactly two parts also
    // returns (0,0). For example, "1.5,-2" gives (1.5,-2).
    PointF PosAdjX = default(PointF);
    if (dtPosAdjX.Rows.Count == 0)
    {
     PosAdjX = new PointF(0, 0);
    }
    else
    {
     var ary = Conversions.ToString(dtPosAdjX.Rows[0][(string)ResourceStrings.aamd()]).Split(new char[] { ',' });
     if (ary.Length == 2)
     {
      PosAdjX = new PointF(Conversions.ToSingle(ary[0]), Conversions.ToSingle(ary[1]));
     }
    }
    return PosAdjX;
   }

   internal static int[] GetPrintSizeSetting()
   {
    // The values come from a fixed resource string, not from the database. The same applies to the
    // other Print*Setting methods.
    var iret = MasterDataCache.StringToIntArray((string)ResourceStrings.aamc());
    return iret;
   }

   internal static int[] GetPrintColumnSetting()
   {
    var iret = MasterDataCache.StringToIntArray((string)ResourceStrings.aamb());
    return iret;
   }

   internal static int[] GetPrintRowSetting()
   {
    var iret = MasterDataCache.StringToIntArray((string)ResourceStrings.aama());
    return iret;
   }

   internal static int[] GetPrintFontSetting()
   {
    var iret = MasterDataCache.StringToIntArray((string)ResourceStrings.aalz());
    return iret;
   }

   internal static string GetEnabledMonthsText()
   {
    string ret = "";
    try
    {
     SqlDataAdapter da = new SqlDataAdapter((string)ResourceStrings.ypv() + AppConfig.MST_PVNT_PRT_FILA_MONTH, AppConfig.ConnectionString);
     DataTable dt = new DataTable();
     da.Fill(dt);
     List<string> months = new List<string>();
     // The first twelve columns of the first row are read as month flags, and column i maps to
     // month i+1. If columns 0 and 2 are true, the result is "1" plus suffix, separator, "3" plus
     // suffix.
     for (int i = 0; i <= 11; i += 1)
     {
      if (Conversions.ToBoolean(dt.Rows[0][i]))
      {
       months.Add(Conversions.ToString(i + 1) + (string)ResourceStrings.zrf());
      }
     }
     for (int i = 0; i <= months.Count - 1; i += 1)
     {
      if (i != 0)
      {
       ret = ret + (string)ResourceStrings.yyn();
      }
      ret = ret + months[i];
     }
    }
    catch (Exception er)
    {
     // On any error a message box is shown and the text built so far is returned. That is "" if
     // the failure comes before the joining loop.
     MessageBox.Show((string)ResourceStrings.ypq() + er.Message, (string)ResourceStrings.aaly(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
    }
    return ret;
   }

   internal static string GetDefaultSpecAccntText()
   {
    string ret = (string)ResourceStrings.aalx();
    return ret;
   }

   internal static int[] GetSpecAccntSizes()
   {
    var iret = MasterDataCache.StringToIntArray((string)ResourceStrings.aalw());
    return iret;
   }

   /// <summary>
   /// 病院会計設定を読み込む
   /// </summary>
   internal static void LoadSpecAccntSetting()
   {
    // The table is replaced before filling, and failures are swallowed, so after an error
    // specAccntSettingTable is an empty, non-null table.
    specAccntSettingTable = new DataTable();
    try
    {
     using (SqlDataAdapter da = new SqlDataAdapter((string)ResourceStrings.ypv() + AppConfig.MST_SPEC_ACCNT_SETTING + (string)ResourceStrings.yqa(), AppConfig.ConnectionString))
     {
      da.Fill(specAccntSettingTable);
     }
    }
    catch (Exception)
    {
    }
   }

   internal static void LoadCreditCardTable()
   {
    // Replaces the cached table. Unlike LoadSpecAccntSetting there is no catch, so query errors
    // propagate to the caller.
    dtCreditCard = new DataTable();
    using (SqlDataAdapter da = new SqlDataAdapter((string)ResourceStrings.ypv() + AppConfig.MST_CREDITCARD, AppConfig.ConnectionString))
    {
     da.Fill(dtCreditCard);
    }
   }

   internal static void LoadSpecAccntSpecCo()
   {
    // Replaces the cache that GetSpecAccntPrintSpecCoList reads; query errors propagate to the
    // caller.
    dtSpecAccntPrtSpecCo = new DataTable();
    using (SqlDataAdapter da = new SqlDataAdapter((string)ResourceStrings.ypv() + AppConfig.MST_SPEC_ACCNT_PRT_SPEC_CO, AppConfig.ConnectionString))
    {
     da.Fill(dtSpecAccntPrtSpecCo);
    }
   }

   internal static void LoadSpecAccntProviso()
   {
    // Replaces the cache that GetSpecAccntProvisoList reads; query errors propagate to the caller.
    dtSpecAccntPrtProviso = new DataTable();
    using (SqlDataAdapter da = new SqlDataAdapter((string)ResourceStrings.ypv() + AppConfig.MST_SPEC_ACCNT_PRT_PROVISO, AppConfig.ConnectionString))
    {
     da.Fill(dtSpecAccntPrtProviso);
    }
   }

   internal static bool GetSpecAccntFlag()
   {
    bool blnRet = false;
    if (specAccntSettingTable == null)
    {
     // Loads the table lazily like IsSpecAccntEnabled, but without a catch, so a missing row
     // throws to the caller instead of returning false.
     MasterDataCache.LoadSpecAccntSettingFromDB();
    }
    blnRet = Conversions.ToBoolean(specAccntSettingTable.Rows[0][(string)ResourceStrings.aalj()]);
    return blnRet;
   }

   internal static string[] GetCreditCardNames()
   {
    List<string> ret = new List<string>();
    // Filters and sorts with resource-string expressions. dtCreditCard is not loaded lazily here,
    // so LoadCreditCardTable must have filled it first.
    DataRow[] drc = dtCreditCard.Select((string)ResourceStrings.aalg(), (string)ResourceStrings.aalh());
    int c = 0;
    while (c < drc.Length)
    {
     DataRow dr = drc[c];
     ret.Add(Conversions.ToString(dr[(string)ResourceStrings.aali()]));
     c += 1;
    }

    string[] cret = ret.ToArray();
    return cret;
   }

   internal static bool GetSpecAccntOption()
   {
    // There is no null check, so the accounting setting table must already be loaded and hold at
    // least one row.
    bool ret = Conversions.ToBoolean(specAccntSettingTable.Rows[0][(string)ResourceStrings.aalf()]);
    return ret;
   }

   internal static string[] GetSpecAccntPrintSpecCoList()
   {
    List<string> ret = new List<string>();
    // A null filter returns every row, in the resource-defined sort order. Each entry joins two
    // columns with a separator.
    DataRow[] drs = dtSpecAccntPrtSpecCo.Select(null, (string)ResourceStrings.aalb());
    int i = 0;
    while (i < drs.Length)
    {
     DataRow dr = drs[i];
     ret.Add(Conversions.ToString(dr[(string)ResourceStrings.aalc()]) + (string)ResourceStrings.ypl() + Conversions.ToString(dr[(string)ResourceStrings.aald()]));
     i += 1;
    }

    string[] kjspsecret = ret.ToArray();
    return kjspsecret;
   }

   internal static string[] GetSpecAccntProvisoList()
   {
    List<string> ret = new List<string>();
    DataRow[] drc = dtSpecAccntPrtProviso.Select(null, (string)ResourceStrings.aakz());
    int c = 0;
    while (c < drc.Length)
    {
     DataRow dr = drc[c];
     ret.Add(Conversions.ToString(dr[(string)ResourceStrings.aala()]));
     c += 1;
    }

    string[] cret = ret.ToArray();
    return cret;
   }

   internal static int GetPrintHeaderValue()
   {
    // dtPrintSetting is read directly with no lazy load, so the print setting table must already
    // hold a row. The same applies to the print header and footer getters below.
    int ret = Conversions.ToInteger(dtPrintSetting.Rows[0][(string)ResourceStrings.aaky()]);
    return ret;
   }

   internal static string GetPrintHeaderText()
   {
    string ret = Conversions.ToString(dtPrintSetting.Rows[0][(string)ResourceStrings.aakx()]);
    return ret;
   }

   internal static bool IsPrintHeaderEnabled()
   {
    bool ret = Conversions.ToBoolean(dtPrintSetting.Rows[0][(string)ResourceStrings.aakw()]);
    return ret;
   }

   internal static string GetPrintFooterText()
   {
    string ret = Conversions.ToString(dtPrintSetting.Rows[0][(string)ResourceStrings.aakv()]);
    return ret;
   }

   internal static string GetPrintFooterLabel()
   {
    string ret = Conversions.ToString(dtPrintSetting.Rows[0][(string)ResourceStrings.aaku()]);
    return ret;
   }

   internal static PointF GetPrintOriginPoint()
   {
    // The stored value must split on commas into at least two parts, or pos[1] throws; any extra
    // parts are ignored. For example, "10,-5" gives (10,-5).
    string[] pos = Conversions.ToString(dtSpecAccntSpecSealAdjPos.Rows[0][(string)ResourceStrings.aakt()]).Split(new char[] { ',' });
    PointF PosAdjShita = new PointF((float)Conversions.ToDouble(pos[0]), (float)Conversions.ToDouble(pos[1]));
    return PosAdjShita;
   }

   internal static PointF GetPrintOffsetPoint()
   {
    // Same parsing as GetPrintOriginPoint, but from another column of the same first row.
    string[] pos = Conversions.ToString(dtSpecAccntSpecSealAdjPos.Rows[0][(string)ResourceStrings.aaks()]).Split(new char[] { ',' });
    PointF PosAdjIn = new PointF((float)Conversions.ToDouble(pos[0]), (float)Conversions.ToDouble(pos[1]));
    return PosAdjIn;
   }
  }
 }
}
