/*
 * Holds clinic-wide settings and master lists in static DataTable fields, filled from SQL Server
 * with SqlDataAdapter queries whose text is built by joining helper strings with table names from
 * ac and run against ac.ConnectionString2. Many public members hand straight off to Impl, while
 * the internal members read the tables directly. Clinic data, customer types, fee categories and
 * account settings are loaded lazily: the first call finds the field null, loads it, and later
 * calls reuse the cached rows. Other readers query the database again on every call. The pet
 * lookups read dtPetKind and its related tables without loading them, so they return nothing until
 * those tables have been filled.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace w
{
    internal static partial class ClinicSettings
    {
        // クリニック情報を格納するテーブル
        private static DataTable dtClinicData;

        // 獣医情報を格納するテーブル
        private static DataTable dtVeterinarys;

        // 職員情報を格納するテーブル
        private static DataTable dtStaffs;

        // 帳票印字設定を格納するテーブル
        private static DataTable dtPrtSetting__;

        // 印刷開始位置を格納するテーブル
        private static DataTable dtPrtPos__;

        // ユーザー定義項目名称を格納するテーブル
        private static DataTable dtUserDef_;

        // 客種マスタを格納するテーブル
        private static DataTable dtCustType_;

        // 特定動物経過／予約アカウント設定
        private static DataTable dtSpecAccntSetting_;

        /// <summary>
        /// Created as an empty table in the static constructor instead of being left null.
        /// </summary>
        private static DataTable dtCreditCard_;

        // 特定動物経過／動物検査備考
        private static DataTable dtSpecCo_;

        // 特定動物経過／但し書き
        private static DataTable dtProviso_;

        // 療院分類マスタを格納するテーブル
        private static DataTable dtRyokinCategory_;

        // 動物種類マスタテーブル
        private static DataTable dtPetKind;

        // 動物品種マスタテーブル
        private static DataTable dtPetBreed;

        // 動物毛色マスタテーブル
        private static DataTable dtPetHairColor;

        // 動物性格マスタテーブル
        private static DataTable dtPetChara;

        // 動物体格マスタテーブル
        private static DataTable dtPetBuild;

        // 動物食性マスタテーブル
        private static DataTable dtPetDietary;

        // 動物飼育区分マスタテーブル
        private static DataTable dtPetFeedlot;

        // 動物好物マスタテーブル
        private static DataTable dtPetLikefood;

        /// <summary>
        /// Like dtDispText_, this starts as an empty table, while dtPrintAdjust_, dtNextReason_ and
        /// dtAdminOrgan_ start null.
        /// </summary>
        private static DataTable dtOptionSetting__;

        private static DataTable dtDispText_;

        private static DataTable dtPrintAdjust_;

        private static DataTable dtNextReason_;

        private static DataTable dtAdminOrgan_;

        private static DataTable dtSubTable1;

        /// <summary>
        /// Readonly, so it is set only once, from a helper call in the static constructor.
        /// </summary>
        private static readonly string m_strClinicIniName;

        private static DataTable dtSubTable2;
        private static DataTable dtSubTable3;
        private static DataTable dtSubTable4;
        private static DataTable dtSubTable5;
        private static DataTable dtSubTable6;
        private static DataTable dtSubTable7;
        private static DataTable dtSubTable8;
        private static DataTable dtSubTable9;
        private static DataTable dtSubTable10;
        private static DataTable dtSubTable11;
        private static DataTable dtSubTable12;

        /// <summary>
        /// Nine readonly strings filled by the static constructor. Only m_strSec5 is internal, so
        /// only it can be read from outside this class. m_strWork, declared among them, is writable
        /// and starts null.
        /// </summary>
        private static readonly string m_strSec1;
        private static readonly string m_strSec2;
        private static readonly string m_strSec3;
        private static readonly string m_strSec4;
        internal static readonly string m_strSec5;
        private static readonly string m_strSec6;
        private static readonly string m_strSec7;
        private static readonly string m_strSec8;
        private static string m_strWork;
        private static readonly string m_strSec9;

        private static DataTable dtSubTable13;
        private static DataTable dtSubTable14;

        /// <summary>
        /// Both flags start false in the static constructor. m_blnFlag1 is internal and can be
        /// changed from elsewhere in the assembly.
        /// </summary>
        internal static bool m_blnFlag1;
        private static bool m_blnFlag2;

        /// <summary>
        /// Imports the ANSI Win32 GetPrivateProfileStringA, which reads a key from an INI-style
        /// file into the StringBuilder, up to nSize characters, and returns how many characters
        /// were copied. VBByRefStr passes each string by reference in the VB style.
        /// </summary>
        [DllImport("kernel32", EntryPoint = "GetPrivateProfileStringA", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern UInt32 GetPrivateProfileString([MarshalAs(UnmanagedType.VBByRefStr)]ref String lpApplicationName, [MarshalAs(UnmanagedType.VBByRefStr)]ref String lpKeyName, [MarshalAs(UnmanagedType.VBByRefStr)]ref String lpDefault, System.Text.StringBuilder lpReturnedString, UInt32 nSize, [MarshalAs(UnmanagedType.VBByRefStr)]ref string lpFileName);

        /// <summary>
        /// Runs once, before the class is first used. The tables that getters load lazily (clinic
        /// data, customer types, fee categories, account settings) must start null, because their
        /// getters test for null to decide whether to load. If one of them started as new
        /// DataTable() instead, its getter would skip the load and fail on Rows[0].
        /// </summary>
        static ClinicSettings() {
            dtClinicData = null;
            dtVeterinarys = null;
            dtStaffs = null;
            dtPrtSetting__ = new DataTable();
            dtPrtPos__ = new DataTable();
            dtUserDef_ = null;
            dtCustType_ = null;
            dtSpecAccntSetting_ = null;
            dtCreditCard_ = new DataTable();
            dtSpecCo_ = new DataTable();
            dtProviso_ = new DataTable();
            dtRyokinCategory_ = null;
            dtPetKind = new DataTable();
            dtPetBreed = new DataTable();
            dtPetHairColor = new DataTable();
            dtPetChara = new DataTable();
            dtPetBuild = new DataTable();
            dtPetDietary = new DataTable();
            dtPetFeedlot = new DataTable();
            dtPetLikefood = null;
            dtOptionSetting__ = new DataTable();
            dtDispText_ = new DataTable();
            dtPrintAdjust_ = null;
            dtNextReason_ = null;
            dtAdminOrgan_ = null;
            dtSubTable1 = null;
            m_strClinicIniName = Convert.ToString(global::g.kk.aanp());
            dtSubTable3 = null;
            dtSubTable4 = null;
            dtSubTable5 = null;
            dtSubTable6 = null;
            dtSubTable7 = null;
            dtSubTable8 = null;
            dtSubTable9 = null;
            dtSubTable10 = null;
            dtSubTable11 = null;
            dtSubTable12 = null;
            m_strSec1 = Convert.ToString(global::g.kk.aacc());
            m_strSec2 = Convert.ToString(global::g.kk.aanq());
            m_strSec3 = Convert.ToString(global::g.kk.aanr());
            m_strSec4 = Convert.ToString(global::g.kk.aans());
            m_strSec5 = Convert.ToString(global::g.kk.aant());
            m_strSec6 = Convert.ToString(global::g.kk.aanu());
            m_strSec7 = Convert.ToString(global::g.kk.aanv());
            m_strSec8 = Convert.ToString(global::g.kk.aanw());
            m_strWork = null;
            m_strSec9 = Convert.ToString(global::g.kk.aanx());
            dtSubTable13 = null;
            dtSubTable14 = null;
            m_blnFlag1 = false;
            m_blnFlag2 = false;
        }

        // クリニック情報テーブルの読み込み
        public static void LoadClinicDataFromDB() {
            // Hands off to Impl. The getters below call this whenever dtClinicData is null and
            // then read dtClinicData.Rows[0], so they rely on it leaving that field filled.
            Impl.LoadClinicDataFromDB();
        }
        // 獣医師情報の取得　（氏名　＋　職名）
        public static string GetDirector() {
            return Impl.GetDirector();
        }
        // 獣医師情報の取得　（獣医師名　＋　イニシャル）
        public static string _GetDirectorAndInitiral() {
            return Impl._GetDirectorAndInitiral();
        }
        // クリニック名１
        internal static string GetClinicName1() {
            // Reads clinic_name1 from the first row. If the table has no rows, Rows[0] throws
            // IndexOutOfRangeException. A DBNull value converts to an empty string.
            if (dtClinicData == null)
                LoadClinicDataFromDB();

            var bb = Convert.ToString(dtClinicData.Rows[0]["clinic_name1"]);
            return bb;
        }

        // 郵便番号
        internal static string GetClinicPostCodeValue() {
            // 最新化
            if (dtClinicData == null)
                LoadClinicDataFromDB();

            // Same contract as GetClinicName1, applied to clinic_post_code.
            var bb = Convert.ToString(dtClinicData.Rows[0]["clinic_post_code"]);
            return bb;
        }

        // クリニック名２（代表者）
        public static string GetClinicName() {
            return Impl.GetClinicName();
        }
        // 郵便番号
        public static string GetClinicPostCode() {
            return Impl.GetClinicPostCode();
        }
        // 住所
        public static string GetClinicAddress(bool is_specsheet_addr = false) {
            return Impl.GetClinicAddress(is_specsheet_addr);
        }

        // 電話番号
        public static string GetClinicTel() {
            return Impl.GetClinicTel();
        }
        // ロゴ
        public static System.Drawing.Image GetClinicLogo() {
            return Impl.GetClinicLogo();
        }
        // 振込銀行情報の取得
        public static string GetBankName() {
            return Impl.GetBankName();
        }
        // 振込口座番号
        public static string GetBankAccountNo() {
            return Impl.GetBankAccountNo();
        }
        // 振込口座名義
        public static string GetBankAccountName() {
            return Impl.GetBankAccountName();
        }


        // 実行医師マスタの読み込み
        internal static void LoadVeterinarys() {
            dtVeterinarys = new DataTable();
            // The query text is a prefix, the table name and a suffix. A new table replaces the
            // old one on every call, so each call reflects the current database.
            var adapter = new SqlDataAdapter(Convert.ToString(global::g.kk.ypv()) + ac.MST_VET + Convert.ToString(global::g.kk.zdd()), ac.ConnectionString2);
            try {
                adapter.Fill(dtVeterinarys);
            }
            finally {
                // Disposes the adapter even when Fill throws. The exception still reaches the
                // caller.
                if (adapter != null)
                    ((IDisposable)adapter).Dispose();
            }
        }
        // 実行医師情報の取得
        public static string[] GetVeterinarys() {
            return Impl.GetVeterinarys();
        }

        // 獣医師情報の取得  （氏名　＋　職名）
        internal static string[] GetVeterinaryList() {
            // Reloads the vet table, then puts the director first: clinic_name1, the separator,
            // then GetDirector(). Each vet row follows in query order as two columns joined by the
            // same separator. With no vet rows the result has exactly one element.
            LoadVeterinarys();
            var lstVeterinarys = new List<string>();
            lstVeterinarys.Add(GetClinicName1() + Convert.ToString(global::g.kk.xtr()) + GetDirector());
            foreach (DataRow dr in dtVeterinarys.Rows) {
                lstVeterinarys.Add(Convert.ToString(dr[Convert.ToString(global::g.kk.aanb())]) + Convert.ToString(global::g.kk.xtr()) + Convert.ToString(dr[Convert.ToString(global::g.kk.aana())]));
            }
            var bb = lstVeterinarys.ToArray();
            return bb;
        }

        // 獣医師情報の取得　（獣医師名　＋　イニシャル）
        public static string[] GetNickNameAndVetNames() {
            return Impl.GetNickNameAndVetNames();
        }

        // 職員マスタの読み込み
        internal static void LoadStaffs() {
            // Builds a fresh dtStaffs on every call. If the query fails, the exception goes to the
            // caller.
            dtStaffs = new DataTable();
            var adapter = new SqlDataAdapter(Convert.ToString(global::g.kk.ypv()) + ac.MST_STAFF + Convert.ToString(global::g.kk.aamy()), ac.ConnectionString2);
            adapter.Fill(dtStaffs);
        }

        // 職員情報の取得
        public static string[] GetStaffs() {
            return Impl.GetStaffs();
        }

        // 分け記号使用の有無
        internal static bool IsUseNameSeparator() {
            // Only the read of prt_name_sep_flg is guarded. No rows, DBNull, or a value that
            // Convert.ToBoolean rejects all end in the catch and give false. An exception from
            // LoadClinicDataFromDB itself is outside the try and propagates.
            var bx = false;
            // 最新化
            if (dtClinicData == null)
                LoadClinicDataFromDB();

            try {
                bx = Convert.ToBoolean(dtClinicData.Rows[0]["prt_name_sep_flg"]);
            }
            catch (Exception bby) {
                var ex = bby;
            }
            return bx;
        }

        // クリニックロゴ画像のバイト配列
        internal static byte[] GetClinicLogoBytes() {
            // Returns the stored image bytes, or null when clinic_logo is DBNull or when any error
            // occurs inside the try.
            byte[] bte = null;
            // 最新化
            if (dtClinicData == null)
                LoadClinicDataFromDB();

            try {
                DataRow dr = dtClinicData.Rows[0];
                // The DBNull test must come before the cast, because casting DBNull.Value to
                // byte[] throws InvalidCastException.
                if (!(Information.IsDBNull(dr["clinic_logo"]))) {
                    bte = (byte[])dr["clinic_logo"];
                }
                else {
                    bte = null;
                }
            }
            catch (Exception bby) {
                var ex = bby;
            }
            return bte;
        }

        // 帳票印字設定の読み込み
        internal static void LoadPrtSetting() {
            // Refreshes both the print-setting table and the print-position table. Calling it
            // therefore also does the work of LoadPrtPos. The second query reuses the adapter
            // variable.
            dtPrtSetting__ = new DataTable();
            var adapter = new SqlDataAdapter(Convert.ToString(global::g.kk.ypv()) + ac.MST_PRT_SETTING, ac.ConnectionString2);
            adapter.Fill(dtPrtSetting__);

            dtPrtPos__ = new DataTable();
            adapter = new SqlDataAdapter(Convert.ToString(global::g.kk.ypv()) + ac.MST_PRT_POS, ac.ConnectionString2);
            adapter.Fill(dtPrtPos__);
        }

        // 印刷開始位置の読み込み
        internal static void LoadPrtPos() {
            dtPrtPos__ = new DataTable();
            var adapter = new SqlDataAdapter(Convert.ToString(global::g.kk.ypv()) + ac.MST_PRT_POS, ac.ConnectionString2);
            try {
                adapter.Fill(dtPrtPos__);
            }
            finally {
                if (adapter != null)
                    ((IDisposable)adapter).Dispose();
            }
        }

        // 各項目の印字設定の取得
        internal static int[] GetPrtSetting(string strCol) {
            // Reads the print-setting table into a local table, so dtPrtSetting__ is neither used
            // nor updated by this method.
            var lstPos = new List<int>();

            // 帳票印字設定テーブルの読み込み
            DataTable dtTmp = new DataTable();
            var adapter = new SqlDataAdapter(Convert.ToString(global::g.kk.ypv()) + ac.MST_PRT_SETTING, ac.ConnectionString2);
            try {
                adapter.Fill(dtTmp);
            }
            finally {
                if (adapter != null)
                    ((IDisposable)adapter).Dispose();
            }

            // With no rows, shows a warning and returns {0, 0, 0}.
            if (dtTmp.Rows.Count == 0) {
                MessageBox.Show(Convert.ToString(global::g.kk.aamt()), Convert.ToString(global::g.kk.aamu()), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                lstPos.AddRange(new int[] { 0, 0, 0 });
            }
            else {
                // 各項目の印字を行う／行わないの設定
                var sPrtSetting = Convert.ToString(dtTmp.Rows[0][strCol]);
                // Each character of the column value becomes one element. For example, "101" gives
                // {1, 0, 1}. A non-digit character makes Convert.ToInt32 throw FormatException. An
                // empty or DBNull value gives an empty array.
                for (int i = 0; i <= sPrtSetting.Length - 1; i++) {
                    lstPos.Add(Convert.ToInt32(sPrtSetting.Substring(i, 1)));
                }
            }

            var strPos = lstPos.ToArray();
            return strPos;
        }

        // 顧客No桁数の取得
        public static int GetCustNoDigit() {
            return Impl.GetCustNoDigit();
        }

        // 重複登録制限の取得
        internal static bool IsRestrictDuplicateCustNo() {
            // Queries the general table on every call and reads dup_custno_not from row 0. No
            // rows, or a DBNull value, throws to the caller. The finally block only disposes the
            // adapter.
            var bx = false;

            // 最新化
            var adapter = new SqlDataAdapter(Convert.ToString(global::g.kk.ypv()) + ac.MST_GENERAL, ac.ConnectionString2);
            try {
                var dt = new DataTable();
                adapter.Fill(dt);

                if (Convert.ToBoolean(dt.Rows[0]["dup_custno_not"]) == true)
                    bx = true;
            }
            finally {
                if (adapter != null)
                    ((IDisposable)adapter).Dispose();
            }

            return bx;
        }

        // ユーザー定義項目名称の読み込み
        internal static void LoadUserDef() {
            // Sets dtUserDef_ to a new empty table before filling it, and swallows any error.
            // After a failed query the field is therefore empty, not null and not the previous
            // data.
            dtUserDef_ = new DataTable();

            try {
                var adapter = new SqlDataAdapter(Convert.ToString(global::g.kk.ypv()) + ac.MST_DM_USERDEF, ac.ConnectionString2);

                try {
                    adapter.Fill(dtUserDef_);
                }
                finally {
                    if (adapter != null)
                        ((IDisposable)adapter).Dispose();
                }
            }
            catch (Exception ex) {
            }
        }

        // 顧客ユーザー定義値の名称の取得（１・２）
        internal static string[] GetCustUserDefNames12() {
            // 初期化
            var strItem1 = "";
            var strItem2 = "";

            // 例外エラー
            try {
                // データの読み込み
                LoadUserDef();
                // 値の読み込み
                strItem1 = Convert.ToString(dtUserDef_.Rows[0]["cust_userdef1"]);
                strItem2 = Convert.ToString(dtUserDef_.Rows[0]["cust_userdef2"]);
            }
            catch (Exception ex) {

            }

            // The result always has two elements. If no row loaded, Rows[0] throws inside the try
            // and both names stay "", giving {"", ""}.
            string[] strReturn = new string[2];

            strReturn[0] = strItem1;
            strReturn[1] = strItem2;

            return strReturn;
        }

        // 顧客ユーザー定義値の名称の取得（３・４）
        internal static string[] GetCustUserDefNames34() {
            // There is no try/catch here. When LoadUserDef leaves an empty table, Rows[0] throws
            // IndexOutOfRangeException to the caller.
            LoadUserDef();
            var strItem1 = Convert.ToString(dtUserDef_.Rows[0]["cust_userdef3"]);
            var strItem2 = Convert.ToString(dtUserDef_.Rows[0]["cust_userdef4"]);

            string[] strReturn = new string[2];
            strReturn[0] = strItem1;
            strReturn[1] = strItem2;

            return strReturn;
        }

        // ペットユーザー定義値の名称の取得（１・２）
        internal static string[] GetPetUserDefNames12() {
            // Same behaviour as GetCustUserDefNames34, but reads pet_userdef1 and pet_userdef2.
            LoadUserDef();
            var strItem1 = Convert.ToString(dtUserDef_.Rows[0]["pet_userdef1"]);
            var strItem2 = Convert.ToString(dtUserDef_.Rows[0]["pet_userdef2"]);

            string[] strReturn = new string[2];
            strReturn[0] = strItem1;
            strReturn[1] = strItem2;

            return strReturn;
        }


        // 顧客客種マスタの読み込み
        internal static void LoadCustType() {
            // Same pattern as LoadUserDef: the field becomes a fresh table and any query error is
            // swallowed, leaving it empty.
            dtCustType_ = new DataTable();


            try {
                var adapter = new SqlDataAdapter(Convert.ToString(global::g.kk.ypv()) + ac.MST_CUSTTYPE, ac.ConnectionString2);

                try {
                    adapter.Fill(dtCustType_);
                }
                finally {
                    if (adapter != null)
                        ((IDisposable)adapter).Dispose();
                }
            }
            catch (Exception ex) {
            }
        }

        // 顧客客種マスタ一部抽出取得
        internal static DataRow[] GetCustTypeRows(string strCustkindID) {
            // Loads the customer-type table only once. Later database changes are not seen until
            // LoadCustType runs again.
            if (dtCustType_ == null) {
               LoadCustType();
            }

            // strCustkindID is placed between a prefix and a suffix to form a DataTable.Select
            // filter on the cached rows. No match gives an empty array.
            var dr = dtCustType_.Select(Convert.ToString(global::g.kk.aamj()) + strCustkindID + Convert.ToString(global::g.kk.ydw()));
            return dr;
        }

        // 顧客客種名称の取得
        internal static string[] GetCustTypeNames() {
            // Queries the table again instead of using dtCustType_. Returns one name per row in
            // query order, or an empty array when there are no rows.
            var lstItems = new List<string>();

            SqlDataAdapter adapter = new SqlDataAdapter(Convert.ToString(global::g.kk.ypv()) + ac.MST_CUSTTYPE, ac.ConnectionString2);

            DataTable dt;
            try {
                dt = new DataTable();
                adapter.Fill(dt);
                foreach (DataRow dr in dt.Rows) {
                    lstItems.Add(Convert.ToString(dr[Convert.ToString(global::g.kk.aami())]));
                }
            }
            finally {
                if (adapter != null)
                    ((IDisposable)adapter).Dispose();
            }

            var strItems = lstItems.ToArray();
            return strItems;
        }

        // 次回理由マスタの読み込み
        internal static string[] GetNextReasons() {
            var lstItems = new List<string>();

            // A suffix is appended to the query text. The result holds one column value per row,
            // and an empty table gives an empty array.
            var adapter = new SqlDataAdapter(Convert.ToString(global::g.kk.ypv()) + ac.MST_NEXT_REASON + Convert.ToString(global::g.kk.aamg()), ac.ConnectionString2);

            DataTable dt;
            try {
                dt = new DataTable();
                adapter.Fill(dt);
                foreach (DataRow dr in dt.Rows) {
                    lstItems.Add(Convert.ToString(dr[Convert.ToString(global::g.kk.aamh())]));
                }
            }
            finally {
                if (adapter != null)
                    ((IDisposable)adapter).Dispose();
            }

            var strItems = lstItems.ToArray();
            return strItems;
        }

        public static string[] GetHealthCenterNames() {
            return Impl.GetHealthCenterNames();
        }

        public static PointF GetPrtPos_Pvnt() {
            return Impl.GetPrtPos_Pvnt();
        }

        public static int[] GetPrtSetting_Vac() {
            return Impl.GetPrtSetting_Vac();
        }

        public static int[] GetPrtStyle_Filaria() {
            return Impl.GetPrtStyle_Filaria();
        }

        public static int[] GetPrtSetting_Kyoken() {
            return Impl.GetPrtSetting_Kyoken();
        }

        public static int[] GetPrtSetting_FilaKensa() {
            return Impl.GetPrtSetting_FilaKensa();
        }

        public static string GetPriventMonth() {
            return Impl.GetPriventMonth();
        }

        public static string GetCommentFilaKensa() {
            return Impl.GetCommentFilaKensa();
        }

        public static int[] GetPrtSetting_NekoKensa() {
            return Impl.GetPrtSetting_NekoKensa();
        }

        /// <summary>
        /// Returns a new list on each call, holding twelve strings from helper calls in a fixed
        /// order, so callers can change it freely.
        /// </summary>
        internal static List<string> GetLabelList() {
            var lstItems = new List<string>();

            lstItems.Add(Convert.ToString(global::g.kk.aalk()));
            lstItems.Add(Convert.ToString(global::g.kk.aall()));
            lstItems.Add(Convert.ToString(global::g.kk.aalm()));
            lstItems.Add(Convert.ToString(global::g.kk.aaln()));
            lstItems.Add(Convert.ToString(global::g.kk.aalo()));
            lstItems.Add(Convert.ToString(global::g.kk.aalp()));
            lstItems.Add(Convert.ToString(global::g.kk.aalq()));
            lstItems.Add(Convert.ToString(global::g.kk.aalr()));
            lstItems.Add(Convert.ToString(global::g.kk.aals()));
            lstItems.Add(Convert.ToString(global::g.kk.aalt()));
            lstItems.Add(Convert.ToString(global::g.kk.aalu()));
            lstItems.Add(Convert.ToString(global::g.kk.aalv()));

            return lstItems;
        }

        // 特定動物経過アカウント設定テーブルの読み込み
        public static void LoadSpecAccntSettingFromDB() {
            Impl.LoadSpecAccntSettingFromDB();
        }

        // クレジット使用テーブルの読み込み
        public static void LoadCreditCardFromDB() {
            Impl.LoadCreditCardFromDB();
        }

        // 特定動物経過備考テーブルの読み込み
        public static void LoadSpecCoFromDB() {
            Impl.LoadSpecCoFromDB();
        }

        // 特定動物経過但し書きテーブルの読み込み
        public static void LoadProvisoFromDB() {
            Impl.LoadProvisoFromDB();
        }

        // クレジット使用するか
        public static bool IsUseCreditCard() {
            return Impl.IsUseCreditCard();
        }

        // クレジット使用リストの取得
        public static string[] GetCreditCardList() {
            return Impl.GetCreditCardList();
        }

        // 特定動物経過のアカウント取得方式
        public static bool IsUse_ByAtteingSpecDetail() {
            return Impl.IsUse_ByAtteingSpecDetail();
        }

        // 特定動物経過のアカウント表示設定
        internal static bool IsUseSpecAccntDispSetting() {
            // Loads the account settings once, then reads SpecAccnt_Disp_Setting from row 0. No
            // rows throws IndexOutOfRangeException, and DBNull makes Convert.ToBoolean throw
            // InvalidCastException.
            var bx = false;
            // アカウント設定の読み込み
            if (dtSpecAccntSetting_ == null)
                LoadSpecAccntSettingFromDB();

            bx = Convert.ToBoolean(dtSpecAccntSetting_.Rows[0]["SpecAccnt_Disp_Setting"]);
            return bx;
        }

        // 特定動物経過のレポート　備考の項目を取得する
        public static string[] GetSpecSheetComments() {
            return Impl.GetSpecSheetComments();
        }
        // 特定動物経過のレポート　備考を取得する
        internal static string GetSpecSheetComment(int x) {
            // Fetches the whole comment list on every call. For an index past the end it returns
            // "". Otherwise it returns the second piece after splitting entry x on the separator:
            // "a S b S c" gives "b". An entry without the separator makes index [1] throw
            // IndexOutOfRangeException. A negative x passes the check, and the list indexer then
            // throws ArgumentOutOfRangeException.
            var sResult = "";
            var lstComment = new List<string>();
            lstComment.AddRange(GetSpecSheetComments());

            if (x <= lstComment.Count - 1) {
                sResult = Strings.Split(lstComment[x], Convert.ToString(global::g.kk.ypl()), -1, CompareMethod.Binary)[1];
            }
            return sResult;
        }

        public static string[] GetProvisos() {
            return Impl.GetProvisos();
        }

        public static int GetSpecSheetFormat() {
            return Impl.GetSpecSheetFormat();
        }

        public static string GetSpecSheetTitle() {
            return Impl.GetSpecSheetTitle();
        }

        public static bool IsCarryOver() {
            return Impl.IsCarryOver();
        }

        public static string GetDepositTitle() {
            return Impl.GetDepositTitle();
        }

        public static string GetUnpaidTitle() {
            return Impl.GetUnpaidTitle();
        }


        public static PointF GetPrintAjust_SpecAndReceiptA4() {
            return Impl.GetPrintAjust_SpecAndReceiptA4();
        }

        public static PointF GetPrintAjust_SpecAndReceiptB5B6() {
            return Impl.GetPrintAjust_SpecAndReceiptB5B6();
        }

        // 療院分類マスタの読み込み
        internal static void LoadRyokinCategory() {
            // 最新化
            dtRyokinCategory_ = new DataTable();
            // Same pattern as LoadUserDef: a fresh table, a suffix appended to the query text, and
            // any error swallowed, which leaves the table empty.
            try {
                var sql = Convert.ToString(global::g.kk.ypv()) + ac.MST_RYOKIN_CATEGORY + Convert.ToString(global::g.kk.aakr());
                var adapter = new SqlDataAdapter(sql, ac.ConnectionString2);

                try {
                    adapter.Fill(dtRyokinCategory_);
                }
                finally {
                    if (adapter != null)
                        ((IDisposable)adapter).Dispose();
                }
            }
            catch (Exception ex) {
            }
        }

        /// <summary>
        /// Ignores dtRyokinCategory_ and queries the fee-category table on every call, collecting
        /// Ryokin_Category_Name for each row. Query errors are swallowed.
        /// </summary>
        internal static string[] GetRyokinCategorys() {
            string[] strReturn = null;
            if (strReturn == null) {
                try {
                    var sql = Convert.ToString(global::g.kk.zke()) + ac.MST_RYOKIN_CATEGORY + Convert.ToString(global::g.kk.aakp());
                    var adapter = new SqlDataAdapter(sql, ac.ConnectionString2);
                    try {
                        var dt = new DataTable();
                        adapter.Fill(dt);
                        var sList = new List<string>();
                        foreach (DataRow dr in dt.Rows) {
                            sList.Add(Convert.ToString(dr["Ryokin_Category_Name"]));
                        }
                        strReturn = sList.ToArray();
                    }
                    finally {
                        if (adapter != null)
                            ((IDisposable)adapter).Dispose();
                    }
                }
                catch (Exception ex) {
                }
            }

            // Covers both a failed query and an empty result. Either way the user sees a warning
            // and the method returns {""}, so callers always get at least one element.
            if (strReturn == null || strReturn.Length == 0) {
                MessageBox.Show("療院分類マスタが見つかりません。", "療院分類名", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                strReturn = new string[] { "" };
            }
            return strReturn;
        }

        // 療院分類名称の取得（文字列指定）
        internal static string[] GetRyokinCategorys(string byou) {
            // Uses the cached table and loads it only when the field is null. An empty table gives
            // a warning and {""}. A filter that matches nothing returns an empty array, not {""}.
            if (dtRyokinCategory_ == null) {
                LoadRyokinCategory();
            }

            if (dtRyokinCategory_.Rows.Count == 0) {
                MessageBox.Show(Convert.ToString(global::g.kk.aakm()), "療院分類名", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                string[] strReturn = new string[] { "" };
                return strReturn;
            }

            // byou is placed between a prefix and a suffix to form the filter, and the matches are
            // sorted by a helper-supplied column before their names are collected.
            var drs = dtRyokinCategory_.Select(Convert.ToString(global::g.kk.aakn()) + byou + Convert.ToString(global::g.kk.aako()), Convert.ToString(global::g.kk.zjz()));

            var lstValue = new List<string>();
            foreach (DataRow dr in drs) {
                lstValue.Add(Convert.ToString(dr[Convert.ToString(global::g.kk.zeh())]));
            }

            string[] strReturn1 = lstValue.ToArray();
            return strReturn1;
        }

        // 療院分類名称の取得（数値指定）
        internal static string[] GetRyokinCategorys(int kyokoka) {
            // Same flow as the string overload. kyokoka is appended as plain digits: for 3, the
            // filter is the prefix followed by "3".
            if (dtRyokinCategory_ == null) {
                LoadRyokinCategory();
            }

            if (dtRyokinCategory_.Rows.Count == 0) {
                MessageBox.Show(Convert.ToString(global::g.kk.aakk()), "療院分類名", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                string[] strReturn = new string[] { "" };
                return strReturn;
            }

            // 療院分類名称の取得
            var drs = dtRyokinCategory_.Select(Convert.ToString(global::g.kk.zef()) + kyokoka.ToString(), Convert.ToString(global::g.kk.zjz()));

            var lstValue = new List<string>();
            foreach (DataRow dr in drs) {
                lstValue.Add(Convert.ToString(dr[Convert.ToString(global::g.kk.zeh())]));
            }

            string[] strReturn1 = lstValue.ToArray();
            return strReturn1;
        }

        public static TaxType GetTaxType() {
            return Impl.GetTaxType();
        }

        public static RoundTypeByInTax GetRoundTypeByInTax() {
            return Impl.GetRoundTypeByInTax();
        }

        public static RoundTypeByOutTax GetRoundTypeByOutTax() {
            return Impl.GetRoundTypeByOutTax();
        }

        public static int GetDispTypeTotalPrice() {
            return Impl.GetDispTypeTotalPrice();
        }

        public static decimal GetTaxRate() {
            return Impl.GetTaxRate();
        }

        public static ac.PasswordCheckMode GetPasswordCheckMode(string fldname) {
            return Impl.GetPasswordCheckMode(fldname);
        }

        // 動物種類マスタの読み込み
        public static void LoadPetKind() {
            Impl.LoadPetKind();
        }

        // 動物品種マスタの読み込み
        public static void LoadPetBreed() {
            Impl.LoadPetBreed();
        }

        // 動物毛色マスタの読み込み
        public static void LoadPetHairColor() {
            Impl.LoadPetHairColor();
        }

        // 動物性格マスタの読み込み
        public static void LoadPetCharacter() {
            Impl.LoadPetCharacter();
        }

        // 動物体格マスタの読み込み
        public static void LoadPetBuild() {
            Impl.LoadPetBuild();
        }

        // 動物食性マスタの読み込み
        public static void LoadPetDietary() {
            Impl.LoadPetDietary();
        }

        // 動物飼育区分マスタの読み込み
        public static void LoadPetFeedlot() {
            Impl.LoadPetFeedlot();
        }

        // 動物好物マスタの読み込み
        public static void LoadPetLikefood() {
            Impl.LoadPetLikefood();
        }

        // ペット種類（犬・猫など）のマスタ値
        private static int GetPetKindCode(string strKindName) {
            // Returns the code column of the first dtPetKind row whose name matches, converted to
            // int. -1 means no match, which includes the case where dtPetKind is still the empty
            // table from the static constructor.
            DataRow[] drs = dtPetKind.Select(Convert.ToString(global::g.kk.aajr()) + strKindName + Convert.ToString(global::g.kk.ydw()));
            if (drs.Length == 0) {
                return -1;
            }
            else {
                return Convert.ToInt32(drs[0][Convert.ToString(global::g.kk.aajs())]);
            }
        }

        // 動物種類名称の取得
        public static List<string> GetPetKindNameList() {
            // Returns one name per dtPetKind row in table order. The list is empty until the table
            // has been filled.
            var lstResult = new List<string>();
            foreach (DataRow dr in dtPetKind.Rows) {
                lstResult.Add(Convert.ToString(dr[Convert.ToString(global::g.kk.aajq())]));
            }
            return lstResult;
        }

        // 動物品種List
        public static List<string> GetPetBreedList(string kind_name) {
            // An unknown kind returns a one-element list holding "". A known kind with no breeds
            // returns an empty list, so callers can tell these two cases apart.
            var strReturn = new List<string>();
            int nowCode = GetPetKindCode(kind_name);
            if (nowCode == -1) {
                return new List<string>(new string[] { "" });
            }
            // Filters the breed rows by the kind code and sorts them by the same column whose
            // values are returned.
            DataRow[] drs = dtPetBreed.Select(Convert.ToString(global::g.kk.aajk()) + nowCode.ToString(), Convert.ToString(global::g.kk.aajp()));
            for (int i = 0; i <= drs.Length - 1; i++) {
                DataRow dr = drs[i];
                strReturn.Add(Convert.ToString(dr[Convert.ToString(global::g.kk.aajp())]));
            }
            return strReturn;
        }

        // 動物毛色List
        public static List<string> GetPetHairColorList(string kind_name) {
            // Works the same way as GetPetBreedList, but on dtPetHairColor: an unknown kind gives
            // {""}, and matching rows are sorted and returned by one column.
            var strReturn = new List<string>();
            int nowCode = GetPetKindCode(kind_name);
            if (nowCode == -1) {
                return new List<string>(new string[] { "" });
            }
            DataRow[] drs = dtPetHairColor.Select(Convert.ToString(global::g.kk.aajk()) + nowCode.ToString(), Convert.ToString(global::g.kk.aajo()));
            foreach (DataRow dr in drs) {
                strReturn.Add(Convert.ToString(dr[Convert.ToString(global::g.kk.aajo())]));
            }
            return strReturn;
        }
    }
}
