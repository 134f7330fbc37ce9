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

        [DllImport("Peaks.Link64.dll", EntryPoint = "getStr3", CallingConvention = CallingConvention.StdCall)]
        private static extern int a(StringBuilder buffer, StringBuilder source, int length, int mode);

        // Data: ConnectionString1; master: ConnectionString2; the third database: ConnectionString3
        // (built by DatabaseServer).
        internal static string ConnectionString
        {
            get
            {
                return ConnectionString1;
            }
        }

        internal static string DbConnectionString
        {
            get
            {
                return ConnectionString1;
            }
        }

        internal static string MasterConnectionString
        {
            get
            {
                return ConnectionString2;
            }
        }

        internal static string Q
        {
            get
            {
                return ConnectionString1;
            }
        }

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

        internal static string tsd
        {
            get
            {
                return ConnectionString2;
            }
        }

        internal static readonly string A = Conversions.ToString(ResourceStrings.bzaa());

        internal static readonly string ASTERISK = Conversions.ToString(ResourceStrings.bzab());

        internal static readonly string B = Conversions.ToString(ResourceStrings.bzac());

        internal static readonly string BRK1 = Conversions.ToString(ResourceStrings.bzad());

        internal static readonly string C = Conversions.ToString(ResourceStrings.bzae());

        internal static readonly string c = Conversions.ToString(ResourceStrings.bzaf());

        internal static readonly string COL_APP_BINDINGS = Conversions.ToString(ResourceStrings.bzag());

        internal static readonly string COL_COND_ID = Conversions.ToString(ResourceStrings.bzah());

        internal static readonly string COL_COND_VALID = Conversions.ToString(ResourceStrings.bzai());

        internal static readonly string COL_COOPERATE = Conversions.ToString(ResourceStrings.bzaj());

        internal static readonly string COL_DEC_ID = Conversions.ToString(ResourceStrings.bzak());

        internal static readonly string COL_DIETARY = Conversions.ToString(ResourceStrings.bzal());

        internal static readonly string COL_EVAL = Conversions.ToString(ResourceStrings.bzam());

        internal static readonly string COL_EVAL_ANNO = Conversions.ToString(ResourceStrings.bzan());

        internal static readonly string COL_FEEDLOT = Conversions.ToString(ResourceStrings.bzao());

        internal static readonly string COL_FINDING = Conversions.ToString(ResourceStrings.bzap());

        internal static readonly string COL_FOOD = Conversions.ToString(ResourceStrings.bzaq());

        internal static readonly string COL_INS_ID = Conversions.ToString(ResourceStrings.bzar());

        internal static readonly string COL_IS_DB_RESET = Conversions.ToString(ResourceStrings.bzas());

        internal static readonly string COL_KINSI_P_PRICE = Conversions.ToString(ResourceStrings.bzat());

        internal static readonly string COL_KINSI_PRICE_2 = Conversions.ToString(ResourceStrings.bzau());

        internal static readonly string COL_MSG = Conversions.ToString(ResourceStrings.bzav());

        internal static readonly string COL_NAME = Conversions.ToString(ResourceStrings.bzaw());

        internal static readonly string COL_NONEPRT_COUNT = Conversions.ToString(ResourceStrings.bzax());

        internal static readonly string COL_PET_KIND_ID = Conversions.ToString(ResourceStrings.bzay());

        internal static readonly string COL_PLAN_CODE = Conversions.ToString(ResourceStrings.bzaz());

        internal static readonly string COL_POST_PRINT_FLG = Conversions.ToString(ResourceStrings.bzba());

        internal static readonly string COL_PRT_MSG = Conversions.ToString(ResourceStrings.bzbb());

        internal static readonly string COL_RETRY = Conversions.ToString(ResourceStrings.bzbc());

        internal static readonly string COL_SEND_INFO = Conversions.ToString(ResourceStrings.bzbd());

        internal static readonly string COL_TIMEOUT = Conversions.ToString(ResourceStrings.bzbe());

        internal static readonly string COL_WEB_APP = Conversions.ToString(ResourceStrings.bzbf());

        internal static readonly string D = Conversions.ToString(ResourceStrings.bzbg());

        internal static readonly string d = Conversions.ToString(ResourceStrings.bzbh());

        internal static readonly string DEF_IN_APP_CHETES = Conversions.ToString(ResourceStrings.bzbi());

        internal static readonly string DEF_IN_APP_RGT = Conversions.ToString(ResourceStrings.bzbj());

        internal static readonly string DIVED_SIDE = Conversions.ToString(ResourceStrings.bzbk());

        internal static readonly string DIVED_SIDEKAKAKU = Conversions.ToString(ResourceStrings.bzbl());

        internal static readonly string E = Conversions.ToString(ResourceStrings.bzbm());

        internal static readonly string e = Conversions.ToString(ResourceStrings.bzbn());

        internal static readonly string F = Conversions.ToString(ResourceStrings.bzbo());

        internal static readonly string f = Conversions.ToString(ResourceStrings.bzbp());

        internal static readonly string g = Conversions.ToString(ResourceStrings.bzbq());

        internal static readonly string I = Conversions.ToString(ResourceStrings.bzbr());

        internal static readonly string i = Conversions.ToString(ResourceStrings.bzbs());

        internal static readonly string IN_APP_CHETES = Conversions.ToString(ResourceStrings.bzbt());

        internal static readonly string IN_APP_CHT_SEQ = Conversions.ToString(ResourceStrings.bzbu());

        internal static readonly string IN_APP_RETRY = Conversions.ToString(ResourceStrings.bzbv());

        internal static readonly string IN_APP_RGT = Conversions.ToString(ResourceStrings.bzbw());

        internal static readonly string IN_APP_TIMEOUT = Conversions.ToString(ResourceStrings.bzbx());

        internal static readonly string j = Conversions.ToString(ResourceStrings.bzby());

        internal static readonly string k = Conversions.ToString(ResourceStrings.bzbz());

        internal static readonly string KindCode = Conversions.ToString(ResourceStrings.bzca());

        internal static readonly string L = Conversions.ToString(ResourceStrings.bzcb());

        internal static readonly string l = Conversions.ToString(ResourceStrings.bzcc());

        internal static readonly string LMT_STATE_ERROR = Conversions.ToString(ResourceStrings.bzcd());

        internal static readonly string LMT_STATE_NG = Conversions.ToString(ResourceStrings.bzce());

        internal static readonly string LMT_STATE_WARNING = Conversions.ToString(ResourceStrings.bzcf());

        internal static readonly string LMTTYPE_VFMENT_KAIHI = Conversions.ToString(ResourceStrings.bzcg());

        internal static readonly string LMTTYPE_VFMENT_SYOHIN = Conversions.ToString(ResourceStrings.bzch());

        internal static readonly string LMTTYPE_VFMENT_TAIKA = Conversions.ToString(ResourceStrings.bzci());

        internal static readonly string M = Conversions.ToString(ResourceStrings.bzcj());

        internal static readonly string m = Conversions.ToString(ResourceStrings.bzck());

        internal static readonly string MainTableName = Conversions.ToString(ResourceStrings.bzcl());

        internal static readonly string MODEL = Conversions.ToString(ResourceStrings.bzcm());

        internal static readonly string MST_DIM_DATA = Conversions.ToString(ResourceStrings.bzcn());

        internal static readonly string MST_MAIL_ALERT_SETTING = Conversions.ToString(ResourceStrings.bzco());

        internal static readonly string MST_NYUBU = Conversions.ToString(ResourceStrings.bzcp());

        internal static readonly string MST_NYUBU_DETAIL = Conversions.ToString(ResourceStrings.bzcq());

        internal static readonly string MST_RECORD_COUNT = Conversions.ToString(ResourceStrings.bzcr());

        internal static readonly string MST_SYOHIZEI_EXPLANATION = Conversions.ToString(ResourceStrings.bzcs());

        internal static readonly string MST_VERSION = Conversions.ToString(ResourceStrings.bzct());

        internal static readonly string MST_ZAIKO = Conversions.ToString(ResourceStrings.bzcu());

        internal static readonly string MST_ZEI = Conversions.ToString(ResourceStrings.bzcv());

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

        internal static readonly string PD_COSTCALC_METHOD = Conversions.ToString(ResourceStrings.bzdw());

        internal static readonly string PD_GRIDPG = Conversions.ToString(ResourceStrings.bzdx());

        internal static readonly string PD_GRIDPG_PWD = Conversions.ToString(ResourceStrings.bzdy());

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

        internal static readonly string REG_GROUP_NAME_WINDOW = Conversions.ToString(ResourceStrings.bzep());

        internal static readonly string REG_KEY = Conversions.ToString(ResourceStrings.bzeq());

        internal static readonly string REG_NAME_HANDY_START_PAGE = Conversions.ToString(ResourceStrings.bzer());

        internal static readonly string REG_NAME_HANDY_START_PASS = Conversions.ToString(ResourceStrings.bzes());

        internal static readonly string S = Conversions.ToString(ResourceStrings.bzet());

        internal static readonly string s = Conversions.ToString(ResourceStrings.bzeu());

        internal static readonly string SecondaryTableName = Conversions.ToString(ResourceStrings.bzev());

        internal static readonly string SERVER_NETWORK = Conversions.ToString(ResourceStrings.bzew());

        internal static readonly string SettingTableName = Conversions.ToString(ResourceStrings.bzex());

        internal static readonly string SP_INSERT_MST_PD = Conversions.ToString(ResourceStrings.bzey());

        internal static readonly string SP_PREFIX = Conversions.ToString(ResourceStrings.bzez());

        internal static readonly string SP_SUFFIX = Conversions.ToString(ResourceStrings.bzfa());

        internal static readonly string Tbl_ShisetuMaster = Conversions.ToString(ResourceStrings.bzfb());

        internal static readonly string U = Conversions.ToString(ResourceStrings.bzfc());

        internal static readonly string u = Conversions.ToString(ResourceStrings.bzfd());

        internal static readonly string uc = Conversions.ToString(ResourceStrings.bzfe());

        internal static readonly string ud = Conversions.ToString(ResourceStrings.bzff());

        internal static readonly string ue = Conversions.ToString(ResourceStrings.bzfg());

        internal static readonly string uf = Conversions.ToString(ResourceStrings.bzfh());

        internal static readonly string ug = Conversions.ToString(ResourceStrings.bzfi());

        internal static readonly string uh = Conversions.ToString(ResourceStrings.bzfj());

        internal static readonly string VAL_DEFALT_COMMONKEY = Conversions.ToString(ResourceStrings.bzfk());

        internal static readonly string VFMNT_LIMIT_VALUE = Conversions.ToString(ResourceStrings.bzfl());

        internal static readonly string VFMNT_LIMIT_VALUE2 = Conversions.ToString(ResourceStrings.bzfm());

        internal static readonly string VFMNT_LIMITE_TYPE = Conversions.ToString(ResourceStrings.bzfn());

        internal static readonly string VFMNT_OVER_FLG = Conversions.ToString(ResourceStrings.bzfo());

        internal static readonly string VFMNT_UNDER_FLG = Conversions.ToString(ResourceStrings.bzfp());

        internal static readonly string VFMNT_VF_ID = Conversions.ToString(ResourceStrings.bzfq());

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

        internal static readonly string DB_RECEPT_NAME = Conversions.ToString(ResourceStrings.bzhm());

        internal static readonly string DelFlag = Conversions.ToString(ResourceStrings.bzhn());

        internal static string G_CON_RECEPT
        {
            get
            {
                return ConnectionString1;
            }
        }

        internal static readonly string J = Conversions.ToString(ResourceStrings.bzho());

        internal static readonly string PATH_SRV_PC_SETTING = Conversions.ToString(ResourceStrings.bzhp());

        internal static readonly string PetSys_Mon = Conversions.ToString(ResourceStrings.bzhq());

        internal static readonly string Row_Setuyaku_Luwon_Date = Conversions.ToString(ResourceStrings.bzhr());

        internal static readonly string Tbl_Setuyaku_Luwon = Conversions.ToString(ResourceStrings.bzhs());

        internal static readonly string URL_SUPPORT = Conversions.ToString(ResourceStrings.bzht());

        internal static readonly string V = Conversions.ToString(ResourceStrings.bzhu());

        internal static readonly string WHERE = Conversions.ToString(ResourceStrings.bzhv());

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

        internal static readonly string db_master = Conversions.ToString(ResourceStrings.bzhx());

        internal static readonly string nx = Conversions.ToString(ResourceStrings.bzhy());

        internal static readonly string ny = Conversions.ToString(ResourceStrings.bzhz());

        internal static readonly string strDBName = Conversions.ToString(ResourceStrings.bzia());

        internal static readonly string strMasterDBName = Conversions.ToString(ResourceStrings.bzib());

        internal static readonly string ASSETS = Conversions.ToString(ResourceStrings.bzic());

        internal static readonly string PORT_NONE = Conversions.ToString(ResourceStrings.bzid());

        internal static readonly string wb = Conversions.ToString(ResourceStrings.bzie());
    }
}
