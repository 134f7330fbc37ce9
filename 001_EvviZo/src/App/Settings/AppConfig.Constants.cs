/*
 * Gathers the rest of AppConfig's shared names. Connection strings and database names pass
 * straight through from ConnectionString1–3 and DatabaseName1–2. Table names, column names and SQL
 * fragments are const text. A long run of static readonly strings is each filled from a
 * ResourceStrings method through Conversions.ToString. Const values are copied into callers at
 * compile time, but the first read of any static readonly field or property runs the type
 * initializer, which runs the field initializers of every AppConfig part. The connection aliases
 * in the Connections part return the properties declared here.
 */
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.InteropServices;
using System.Text;

namespace App.Settings
{
    // The rest of AppConfig (w.ac): names the code reads that AppConfig.cs does not hold.
    internal partial class AppConfig
    {
        // An explicit type initializer: the constants are read where the code first reads one, as on .NET Framework,
        // not when a method that names them starts.
        static AppConfig()
        {
        }

        /// <summary>
        /// Binds to the native export getStr3 with the stdcall convention. No CharSet is set, so
        /// each StringBuilder is marshaled as an ANSI character buffer that the native side can
        /// write into, and its capacity must cover what is written. The int result comes back as
        /// the native function returns it.
        /// </summary>
        [DllImport("Peaks.Link64.dll", EntryPoint = "getStr3", CallingConvention = CallingConvention.StdCall)]
        private static extern int a(StringBuilder buffer, StringBuilder source, int length, int mode);

        // Data: ConnectionString1; master: ConnectionString2; the third database: ConnectionString3
        // (built by DatabaseServer).
        internal static string ConnectionString
        {
            // The getter runs on every access, so a change to ConnectionString1 is seen by the
            // next caller. CONNECTION_STRING, SqlConn, DBConnectionStr, gCON_DB_MAIN and conn_str
            // in the Connections part return this property, so all of them end at
            // ConnectionString1.
            get
            {
                return ConnectionString1;
            }
        }

        /// <summary>
        /// A second name for the same data connection. If it is pointed elsewhere, it no longer
        /// matches ConnectionString, which the Connections aliases follow.
        /// </summary>
        internal static string DbConnectionString
        {
            get
            {
                return ConnectionString1;
            }
        }

        internal static string MasterConnectionString
        {
            // W, MasterDBConnectionStr, gCON_DB_KCROUNDED and MstSQLConnector in the Connections
            // part return this property, so all of them resolve to ConnectionString2.
            get
            {
                return ConnectionString2;
            }
        }

        /// <summary>
        /// Shisetu_Connection, SubConnectionString, db_kuraudo_jouhou and db_kuraudo_kiroku all
        /// return ConnectionString3, so one value serves all four names.
        /// </summary>
        internal static string Shisetu_Connection
        {
            get
            {
                return ConnectionString3;
            }
        }

        internal static string SubConnectionString
        {
            get
            {
                return ConnectionString3;
            }
        }

        /// <summary>
        /// C# runs static field initializers in their order within one part, but leaves the order
        /// between partial parts unspecified. An initializer here must therefore not read a static
        /// readonly field of another AppConfig part, which could still be null at that moment. If
        /// any ResourceStrings call throws, the type initializer fails, and every later access to
        /// AppConfig's non-const members throws TypeInitializationException.
        /// </summary>
        internal static readonly string A = Conversions.ToString(ResourceStrings.bzaa());

        /// <summary>
        /// The trailing space lets a table name be appended directly: ASTERISK + MST_ZEI gives
        /// SELECT * FROM MST_ZEI. SP_PREFIX, and szCommon4SQLAdapter_s in the Tables part, hold the
        /// same text.
        /// </summary>
        internal const string ASTERISK = "SELECT * FROM ";

        internal static readonly string B = Conversions.ToString(ResourceStrings.bzac());

        /// <summary>
        /// Ends with CR LF, so text appended after the rule starts on a new line.
        /// </summary>
        internal const string BRK1 = "――――――――――――――――――――\r\n";

        internal static readonly string C = Conversions.ToString(ResourceStrings.bzae());

        /// <summary>
        /// C and c are separate fields whose names differ only in case, as are D and d, E and e and
        /// the other pairs below. Using one for the other reads a different ResourceStrings value.
        /// </summary>
        internal static readonly string c = Conversions.ToString(ResourceStrings.bzaf());

        internal const string COL_APP_BINDINGS = "APP_BINDINGS";

        internal const string COL_COND_ID = "COND_ID";

        internal const string COL_COND_VALID = "COND_VALID";

        /// <summary>
        /// The constant's name and the column it names differ: the column is is_use_insurance. The
        /// same holds for COL_WEB_APP, which names is_use_web.
        /// </summary>
        internal const string COL_COOPERATE = "is_use_insurance";

        internal const string COL_DEC_ID = "DEC_ID";

        internal const string COL_DIETARY = "cmn_dietary";

        internal const string COL_EVAL = "EVAL";

        internal const string COL_EVAL_ANNO = "EVAL_ANNO";

        internal const string COL_FEEDLOT = "cmn_feedlot";

        internal const string COL_FINDING = "FINDING";

        internal const string COL_FOOD = "cmn_likefood";

        internal const string COL_INS_ID = "Ins_No";

        internal const string COL_IS_DB_RESET = "IS_DB_RESET";

        internal const string COL_KINSI_P_PRICE = "KINSI_P_PRICE";

        internal const string COL_KINSI_PRICE_2 = "KINSI_PRICE_2";

        internal const string COL_MSG = "MSG";

        internal const string COL_NAME = "name";

        internal const string COL_NONEPRT_COUNT = "NONEPRT_COUNT";

        /// <summary>
        /// Holds the column, the equals sign and a trailing space, so only the value follows. For
        /// example, COL_PET_KIND_ID + 3 gives pet_kind_id = 3. VFMNT_VF_ID is built the same way.
        /// </summary>
        internal const string COL_PET_KIND_ID = "pet_kind_id = ";

        internal const string COL_PLAN_CODE = "Plan_Code";

        internal const string COL_POST_PRINT_FLG = "POST_PRINT_FLG";

        internal const string COL_PRT_MSG = "PRT_MSG";

        internal const string COL_RETRY = "RETRY";

        internal const string COL_SEND_INFO = "SEND_INFO";

        internal const string COL_TIMEOUT = "TIMEOUT";

        internal const string COL_WEB_APP = "is_use_web";

        internal static readonly string D = Conversions.ToString(ResourceStrings.bzbg());

        internal static readonly string d = Conversions.ToString(ResourceStrings.bzbh());

        /// <summary>
        /// The default is the text "0", not a number, so comparing it with an int needs a
        /// conversion first. DEF_IN_APP_RGT is the same.
        /// </summary>
        internal const string DEF_IN_APP_CHETES = "0";

        internal const string DEF_IN_APP_RGT = "0";

        internal const string DIVED_SIDE = "SIDE";

        internal const string DIVED_SIDEKAKAKU = "SIDEKAKAKU";

        internal static readonly string E = Conversions.ToString(ResourceStrings.bzbm());

        internal static readonly string e = Conversions.ToString(ResourceStrings.bzbn());

        internal static readonly string F = Conversions.ToString(ResourceStrings.bzbo());

        internal static readonly string f = Conversions.ToString(ResourceStrings.bzbp());

        internal static readonly string g = Conversions.ToString(ResourceStrings.bzbq());

        internal static readonly string I = Conversions.ToString(ResourceStrings.bzbr());

        internal static readonly string i = Conversions.ToString(ResourceStrings.bzbs());

        internal const string IN_APP_CHETES = "IN_APP_CHETES";

        internal const string IN_APP_CHT_SEQ = "IN_APP_CHT_SEQ";

        internal const string IN_APP_RETRY = "IN_APP_RETRY";

        internal const string IN_APP_RGT = "IN_APP_RGT";

        internal const string IN_APP_TIMEOUT = "IN_APP_TIMEOUT";

        internal static readonly string j = Conversions.ToString(ResourceStrings.bzby());

        internal static readonly string k = Conversions.ToString(ResourceStrings.bzbz());

        internal const string KindCode = "KIND_CODE";

        internal static readonly string L = Conversions.ToString(ResourceStrings.bzcb());

        internal static readonly string l = Conversions.ToString(ResourceStrings.bzcc());

        internal const string LMT_STATE_ERROR = "ERROR";

        internal const string LMT_STATE_NG = "NG";

        internal const string LMT_STATE_WARNING = "WARNING";

        internal const string LMTTYPE_VFMENT_KAIHI = "KAIHI";

        internal const string LMTTYPE_VFMENT_SYOHIN = "SYOHIN";

        internal const string LMTTYPE_VFMENT_TAIKA = "TAIKA";

        internal static readonly string M = Conversions.ToString(ResourceStrings.bzcj());

        internal static readonly string m = Conversions.ToString(ResourceStrings.bzck());

        /// <summary>
        /// MainTableName and SecondaryTableName differ only by the _SUB suffix on the second.
        /// </summary>
        internal const string MainTableName = "MST_DEVICE_SETTING";

        internal const string MODEL = "MODEL";

        internal const string MST_DIM_DATA = "MST_DIM_DATA";

        internal const string MST_MAIL_ALERT_SETTING = "MST_MAIL_ALERT_SETTING";

        internal const string MST_NYUBU = "MST_NYUBU";

        internal const string MST_NYUBU_DETAIL = "MST_NYUBU_DETAIL";

        internal const string MST_RECORD_COUNT = "MST_RECORD_COUNT";

        internal const string MST_SYOHIZEI_EXPLANATION = "MST_SYOHIZEI_EXPLANATION";

        internal const string MST_VERSION = "MST_VERSION";

        internal const string MST_ZAIKO = "MST_ZAIKO";

        internal const string MST_ZEI = "MST_ZEI";

        internal static readonly string n = Conversions.ToString(ResourceStrings.bzcw());

        internal static readonly string nc = Conversions.ToString(ResourceStrings.bzcx());

        internal static readonly string nf = Conversions.ToString(ResourceStrings.bzcy());

        internal static readonly string nj = Conversions.ToString(ResourceStrings.bzcz());

        internal static readonly string nk = Conversions.ToString(ResourceStrings.bzda());

        internal static readonly string nm = Conversions.ToString(ResourceStrings.bzdb());

        internal static readonly string nn = Conversions.ToString(ResourceStrings.bzdc());

        internal static readonly string no = Conversions.ToString(ResourceStrings.bzdd());

        internal static readonly string nr = Conversions.ToString(ResourceStrings.bzde());

        internal static readonly string nz = Conversions.ToString(ResourceStrings.bzdf());

        internal static readonly string O = Conversions.ToString(ResourceStrings.bzdg());

        internal static readonly string o = Conversions.ToString(ResourceStrings.bzdh());

        internal static readonly string oa = Conversions.ToString(ResourceStrings.bzdi());

        internal static readonly string ob = Conversions.ToString(ResourceStrings.bzdj());

        internal static readonly string oj = Conversions.ToString(ResourceStrings.bzdk());

        internal static readonly string ol = Conversions.ToString(ResourceStrings.bzdl());

        internal static readonly string om = Conversions.ToString(ResourceStrings.bzdm());

        internal static readonly string ON = Conversions.ToString(ResourceStrings.bzdn());

        internal static readonly string oo = Conversions.ToString(ResourceStrings.bzdo());

        internal static readonly string op = Conversions.ToString(ResourceStrings.bzdp());

        internal static readonly string oq = Conversions.ToString(ResourceStrings.bzdq());

        internal static readonly string os = Conversions.ToString(ResourceStrings.bzdr());

        internal static readonly string ot = Conversions.ToString(ResourceStrings.bzds());

        internal static readonly string ou = Conversions.ToString(ResourceStrings.bzdt());

        internal static readonly string P = Conversions.ToString(ResourceStrings.bzdu());

        internal static readonly string p = Conversions.ToString(ResourceStrings.bzdv());

        internal const string PD_COSTCALC_METHOD = "COSTCALC_METHOD";

        internal const string PD_GRIDPG = "GRIDPG";

        internal const string PD_GRIDPG_PWD = "GRIDPG_PWD";

        // The "yes" value of the karte's flag columns (shown, printed, yes/no choice): its callers compare it with integers.
        internal static readonly int ph = 1;

        internal static readonly string pj = Conversions.ToString(ResourceStrings.bzea());

        internal static readonly string pk = Conversions.ToString(ResourceStrings.bzeb());

        internal static readonly string pl = Conversions.ToString(ResourceStrings.bzec());

        internal static readonly string pm = Conversions.ToString(ResourceStrings.bzed());

        internal static readonly string pn = Conversions.ToString(ResourceStrings.bzee());

        internal static readonly string po = Conversions.ToString(ResourceStrings.bzef());

        internal static readonly string pp = Conversions.ToString(ResourceStrings.bzeg());

        internal static readonly string pq = Conversions.ToString(ResourceStrings.bzeh());

        internal static readonly string pr = Conversions.ToString(ResourceStrings.bzei());

        internal static readonly string ps = Conversions.ToString(ResourceStrings.bzej());

        internal static readonly string pu = Conversions.ToString(ResourceStrings.bzek());

        internal static readonly string pv = Conversions.ToString(ResourceStrings.bzel());

        internal static readonly string pw = Conversions.ToString(ResourceStrings.bzem());

        internal static readonly string R = Conversions.ToString(ResourceStrings.bzen());

        internal static readonly string r = Conversions.ToString(ResourceStrings.bzeo());

        internal const string REG_GROUP_NAME_WINDOW = "WINDOW";

        internal const string REG_KEY = "SETTING";

        internal const string REG_NAME_HANDY_START_PAGE = "HANDY_START_PAGE";

        internal const string REG_NAME_HANDY_START_PASS = "HANDY_START_PASS";

        internal static readonly string S = Conversions.ToString(ResourceStrings.bzet());

        internal static readonly string s = Conversions.ToString(ResourceStrings.bzeu());

        internal const string SecondaryTableName = "MST_DEVICE_SETTING_SUB";

        /// <summary>
        /// In C# source this literal is two backslashes, the prefix that starts a UNC network path.
        /// </summary>
        internal const string SERVER_NETWORK = "\\\\";

        /// <summary>
        /// Same text as SettingTable in the Tables part: both name MST_SYSTEM.
        /// </summary>
        internal const string SettingTableName = "MST_SYSTEM";

        /// <summary>
        /// The trailing space takes a table name next. VAL_DEFALT_COMMONKEY begins with a space and
        /// ends with a semicolon, so the three joined read INSERT INTO MST_ZEI DEFAULT VALUES;
        /// </summary>
        internal const string SP_INSERT_MST_PD = "INSERT INTO ";

        internal const string SP_PREFIX = "SELECT * FROM ";

        /// <summary>
        /// Closes a statement built from SP_PREFIX: SP_PREFIX + MST_VERSION + SP_SUFFIX gives
        /// SELECT * FROM MST_VERSION;
        /// </summary>
        internal const string SP_SUFFIX = ";";

        internal const string Tbl_ShisetuMaster = "MST_SHISETU";

        internal static readonly string U = Conversions.ToString(ResourceStrings.bzfc());

        internal static readonly string u = Conversions.ToString(ResourceStrings.bzfd());

        internal static readonly string uc = Conversions.ToString(ResourceStrings.bzfe());

        internal static readonly string ud = Conversions.ToString(ResourceStrings.bzff());

        internal static readonly string ue = Conversions.ToString(ResourceStrings.bzfg());

        internal static readonly string uf = Conversions.ToString(ResourceStrings.bzfh());

        internal static readonly string ug = Conversions.ToString(ResourceStrings.bzfi());

        internal static readonly string uh = Conversions.ToString(ResourceStrings.bzfj());

        internal const string VAL_DEFALT_COMMONKEY = " DEFAULT VALUES;";

        internal const string VFMNT_LIMIT_VALUE = "LIMIT_VALUE";

        internal const string VFMNT_LIMIT_VALUE2 = "LIMIT_VALUE2";

        internal const string VFMNT_LIMITE_TYPE = "LIMIT_TYPE";

        internal const string VFMNT_OVER_FLG = "OVER_FLG";

        internal const string VFMNT_UNDER_FLG = "UNDER_FLG";

        internal const string VFMNT_VF_ID = "VF_ID = ";

        internal static readonly string w0 = Conversions.ToString(ResourceStrings.bzfr());

        internal static readonly string w1 = Conversions.ToString(ResourceStrings.bzfs());

        internal static readonly string w2 = Conversions.ToString(ResourceStrings.bzft());

        internal static readonly string w3 = Conversions.ToString(ResourceStrings.bzfu());

        internal static readonly string w4 = Conversions.ToString(ResourceStrings.bzfv());

        internal static readonly string w5 = Conversions.ToString(ResourceStrings.bzfw());

        internal static readonly string w8 = Conversions.ToString(ResourceStrings.bzfx());

        internal static readonly string w9 = Conversions.ToString(ResourceStrings.bzfy());

        internal static readonly string wA = Conversions.ToString(ResourceStrings.bzfz());

        internal static readonly string wa = Conversions.ToString(ResourceStrings.bzga());

        internal static readonly string wB = Conversions.ToString(ResourceStrings.bzgb());

        internal static readonly string wC = Conversions.ToString(ResourceStrings.bzgc());

        internal static readonly string wD = Conversions.ToString(ResourceStrings.bzgd());

        internal static readonly string wd = Conversions.ToString(ResourceStrings.bzge());

        internal static readonly string wE = Conversions.ToString(ResourceStrings.bzgf());

        internal static readonly string we = Conversions.ToString(ResourceStrings.bzgg());

        internal static readonly string wf = Conversions.ToString(ResourceStrings.bzgh());

        internal static readonly string wG = Conversions.ToString(ResourceStrings.bzgi());

        internal static readonly string wh = Conversions.ToString(ResourceStrings.bzgj());

        internal static readonly string wI = Conversions.ToString(ResourceStrings.bzgk());

        internal static readonly string wi = Conversions.ToString(ResourceStrings.bzgl());

        internal static readonly string wJ = Conversions.ToString(ResourceStrings.bzgm());

        internal static readonly string wj = Conversions.ToString(ResourceStrings.bzgn());

        internal static readonly string wK = Conversions.ToString(ResourceStrings.bzgo());

        internal static readonly string wk = Conversions.ToString(ResourceStrings.bzgp());

        internal static readonly string wL = Conversions.ToString(ResourceStrings.bzgq());

        internal static readonly string wl = Conversions.ToString(ResourceStrings.bzgr());

        internal static readonly string wM = Conversions.ToString(ResourceStrings.bzgs());

        internal static readonly string wm = Conversions.ToString(ResourceStrings.bzgt());

        internal static readonly string wN = Conversions.ToString(ResourceStrings.bzgu());

        internal static readonly string wn = Conversions.ToString(ResourceStrings.bzgv());

        internal static readonly string wP = Conversions.ToString(ResourceStrings.bzgw());

        internal static readonly string wq = Conversions.ToString(ResourceStrings.bzgx());

        internal static readonly string wS = Conversions.ToString(ResourceStrings.bzgy());

        internal static readonly string ws = Conversions.ToString(ResourceStrings.bzgz());

        internal static readonly string wt = Conversions.ToString(ResourceStrings.bzha());

        internal static readonly string wU = Conversions.ToString(ResourceStrings.bzhb());

        internal static readonly string wu = Conversions.ToString(ResourceStrings.bzhc());

        internal static readonly string wV = Conversions.ToString(ResourceStrings.bzhd());

        internal static readonly string ww = Conversions.ToString(ResourceStrings.bzhe());

        internal static readonly string wX = Conversions.ToString(ResourceStrings.bzhf());

        internal static readonly string wY = Conversions.ToString(ResourceStrings.bzhg());

        internal static readonly string wy = Conversions.ToString(ResourceStrings.bzhh());

        internal static readonly string X = Conversions.ToString(ResourceStrings.bzhi());

        internal static readonly string Y = Conversions.ToString(ResourceStrings.bzhj());

        internal static readonly string y = Conversions.ToString(ResourceStrings.bzhk());

        internal static readonly string Z = Conversions.ToString(ResourceStrings.bzhl());

        internal const string DB_RECEPT_NAME = "Recept";

        /// <summary>
        /// Starts with a space and AND, so it belongs after a WHERE that already holds a condition.
        /// For example, WHERE + "ID = 5" + DelFlag gives " WHERE ID = 5 AND DelFlag = 0".
        /// </summary>
        internal const string DelFlag = " AND DelFlag = 0";

        internal static string G_CON_RECEPT
        {
            // The receipt connection is the data connection ConnectionString1. DB_RECEPT_NAME is a
            // separate constant that this getter does not use.
            get
            {
                return ConnectionString1;
            }
        }

        internal static readonly string J = Conversions.ToString(ResourceStrings.bzho());

        internal const string PATH_SRV_PC_SETTING = "SrvPcSetting.exe";

        /// <summary>
        /// An absolute path on drive C with no trailing separator, so a file name appended to it
        /// needs a backslash first.
        /// </summary>
        internal const string PetSys_Mon = "C:\\PetSysMon";

        internal const string Row_Setuyaku_Luwon_Date = "setuyaku_date";

        internal const string Tbl_Setuyaku_Luwon = "TBL_SETUYAKU_LUWON";

        internal static readonly string URL_SUPPORT = Conversions.ToString(ResourceStrings.bzht());

        internal static readonly string V = Conversions.ToString(ResourceStrings.bzhu());

        /// <summary>
        /// Spaces on both sides let it sit between a table name and a condition without further
        /// padding.
        /// </summary>
        internal const string WHERE = " WHERE ";

        internal static readonly string db = Conversions.ToString(ResourceStrings.bzhw());

        internal static string db_kuraudo_jouhou
        {
            get
            {
                return ConnectionString3;
            }
        }

        internal static string db_kuraudo_kiroku
        {
            get
            {
                return ConnectionString3;
            }
        }

        // The data and master databases under the names the main window's upgrade steps switch to.
        internal static string db_master
        {
            // Returns DatabaseName2, the same value strMasterDBName returns, while strDBName
            // returns DatabaseName1.
            get
            {
                return DatabaseName2;
            }
        }

        internal static readonly string nx = Conversions.ToString(ResourceStrings.bzhy());

        internal static readonly string ny = Conversions.ToString(ResourceStrings.bzhz());

        internal static string strDBName
        {
            get
            {
                return DatabaseName1;
            }
        }

        internal static string strMasterDBName
        {
            get
            {
                return DatabaseName2;
            }
        }

        /// <summary>
        /// Holds the Japanese text エラー, meaning "error".
        /// </summary>
        internal const string ASSETS = "エラー";

        internal const string PORT_NONE = "NONE";

        internal static readonly string wb = Conversions.ToString(ResourceStrings.bzie());
    }
}
