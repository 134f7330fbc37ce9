using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Table and column names, and the pieces and formats of the SQL the screens build.
    internal partial class AppConfig
    {
        // Tables of the main window's database upgrade steps (ModUtility) and of its Home dialogs.
        internal static readonly string AR_SHZEI = Conversions.ToString(ResourceStrings.goaa());

        internal static readonly string TBL_DISPCTL = Conversions.ToString(ResourceStrings.goab());

        internal static readonly string TBL_DOCMEMO = Conversions.ToString(ResourceStrings.goac());

        internal static readonly string TBL_DOCRECEE = Conversions.ToString(ResourceStrings.goad());

        internal static readonly string TBL_DOCSCHEDULE = Conversions.ToString(ResourceStrings.goae());

        internal static readonly string TBL_DOCTOR = Conversions.ToString(ResourceStrings.goaf());

        internal static readonly string TBL_SYSDT = Conversions.ToString(ResourceStrings.goag());

        internal static readonly string TBL_SYSTEM = Conversions.ToString(ResourceStrings.goah());

        internal static readonly string TBL_TENCOM = Conversions.ToString(ResourceStrings.goai());

        internal static readonly string TBL_TODOKEI = Conversions.ToString(ResourceStrings.goaj());

        internal static readonly string TBL_UKEMAIN = Conversions.ToString(ResourceStrings.goak());

        internal static readonly string TBL_VERSION = Conversions.ToString(ResourceStrings.goal());

        internal static readonly string TBL_WORK = Conversions.ToString(ResourceStrings.goam());

        // Table of the hospital card print settings.
        internal static readonly string wW = Conversions.ToString(ResourceStrings.gtac());

        // Plan name column of the insurance plan table.
        internal static readonly string COL_PLAN_NAME = Conversions.ToString(ResourceStrings.gtae());

        // The card corner table (rewritable-card settings of the master program) and its columns:
        // printer type, print layout, label kind, white card kind, chip number replacements.
        internal static readonly string TBL_RW_CORNER = Conversions.ToString(ResourceStrings.gtan());

        internal static readonly string COL_RW_PRT_TYPE = Conversions.ToString(ResourceStrings.gtao());

        internal static readonly string COL_RW_PRINT_INFO = Conversions.ToString(ResourceStrings.gtap());

        internal static readonly string COL_RW_LABEL_KIND = Conversions.ToString(ResourceStrings.gtaq());

        internal static readonly string COL_RW_CARD_KIND = Conversions.ToString(ResourceStrings.gtar());

        internal static readonly string COL_RW_NAME_EX = Conversions.ToString(ResourceStrings.gtas());

        // Saved search conditions.
        internal static readonly string TBL_CONDITION = Conversions.ToString(ResourceStrings.gzqa());

        // The reservation list's query parts and the columns/styles its grid draws by.
        internal const string szCommon4SQLAdapter_s = "SELECT * FROM ";

        internal const string szOrder4SQLAdapter_ID = " ORDER BY RESERVE_ID";

        internal const string TBL_RESERVE_RESERVEMODE = "RESERVEMODE";

        internal const string TBL_PETDATA_PET_TREATMENTTYPE = "PET_TREATMENTTYPE";

        internal const string SCP_COLUMN_NAME_110_ROW_101_01 = "RESERVE_ID";

        internal const string SCP_COLUMN_NAME_110_ROW_101_03 = "ROW_EVEN";

        internal const string SCP_COLUMN_NAME_110_ROW_101_04 = "ROW_ODD";

        internal const string SCP_COLUMN_NAME_110_ROW_101_05 = "ROW_SELECTED";

        // Tables of the e-karte screen (FormConsultHistory).
        internal static readonly string TBL_ETC_EXAM = Conversions.ToString(ResourceStrings.gyaaa());

        internal static readonly string TBL_HTML_SETTING = Conversions.ToString(ResourceStrings.gyaab());

        internal static readonly string TBL_SCHEMA = Conversions.ToString(ResourceStrings.gyaac());

        internal static readonly string TBL_SOAP = Conversions.ToString(ResourceStrings.gyaad());

        internal static readonly string TBL_SUB_A = Conversions.ToString(ResourceStrings.gyaae());

        internal static readonly string TBL_SUB_B = Conversions.ToString(ResourceStrings.gyaaf());

        internal static readonly string TBL_SUB_C = Conversions.ToString(ResourceStrings.gyaag());

        internal static readonly string TBL_TREAT = Conversions.ToString(ResourceStrings.gyaah());

        // Tables of the e-karte's dialogs (vaccine, exam, SOAP, schema, memo and print dialogs), and the columns
        // of the memo and medicine tables.
        internal static readonly string TBL_MEDICAL_TERM = Conversions.ToString(ResourceStrings.gxbaa());

        internal static readonly string TBL_MEMO_CATEGORY = Conversions.ToString(ResourceStrings.gxbab());

        internal static readonly string TBL_MEDICAL_INFO = Conversions.ToString(ResourceStrings.gxbac());

        internal static readonly string TBL_KUTA = Conversions.ToString(ResourceStrings.gxbad());

        internal static readonly string TBL_SPECIAL = Conversions.ToString(ResourceStrings.gxbae());

        internal static readonly string TBL_RPRE = Conversions.ToString(ResourceStrings.gxbaf());

        internal static readonly string TBL_PET_INFO = Conversions.ToString(ResourceStrings.gxbag());

        internal static readonly string TBL_PET = Conversions.ToString(ResourceStrings.gxbah());

        internal static readonly string TBL_MEMO_ITEM = Conversions.ToString(ResourceStrings.gxbai());

        internal static readonly string TBL_MEDICINE = Conversions.ToString(ResourceStrings.gxbaj());

        internal static readonly string TBL_KARTE = Conversions.ToString(ResourceStrings.gxbak());

        internal static readonly string TBL_CONSULT_MEDOCINE = Conversions.ToString(ResourceStrings.gxbal());

        internal static readonly string COMMENT_TEMPLATE_TBL = Conversions.ToString(ResourceStrings.gxbam());

        internal static readonly string wH = Conversions.ToString(ResourceStrings.gxban());

        internal static readonly string wz = Conversions.ToString(ResourceStrings.gxbao());

        internal static readonly string MEMO_GRP_ID = Conversions.ToString(ResourceStrings.gxbap());

        internal static readonly string MEDICINE_EFFICACY = Conversions.ToString(ResourceStrings.gxbaq());

        internal static readonly string MEMO_ITEM_SORT = Conversions.ToString(ResourceStrings.gxbar());

        internal static readonly string MEMO_ITEM_NO = Conversions.ToString(ResourceStrings.gxbas());

        internal static readonly string MEMO_ITEM_CATEGORY_ID = Conversions.ToString(ResourceStrings.gxbat());

        internal static readonly string MEMO_CATEGORY_ID = Conversions.ToString(ResourceStrings.gxbau());

        internal static readonly string MEMO_ITEM_TEXT = Conversions.ToString(ResourceStrings.gxbav());

        internal static readonly string MEMO_ITEM_MARK = Conversions.ToString(ResourceStrings.gxbaw());

        internal static readonly string MEMO_ITEM_ID = Conversions.ToString(ResourceStrings.gxbax());

        internal static readonly string MEMO_ITEM_FLAG = Conversions.ToString(ResourceStrings.gxbay());

        internal static readonly string MEMO_ITEM_ALL_CONDITION = Conversions.ToString(ResourceStrings.gxbaz());

        internal static readonly string MEMO_CATEGORY_SORT = Conversions.ToString(ResourceStrings.gxbba());

        internal static readonly string MEMO_CATEGORY_NAME = Conversions.ToString(ResourceStrings.gxbbb());

        internal static readonly string MEDICINE_MEDICAL_TYPE = Conversions.ToString(ResourceStrings.gxbbc());

        internal static readonly string MEDICINE_CODE = Conversions.ToString(ResourceStrings.gxbbd());

        internal static readonly string CONSULT_MEDICINE_CODE = Conversions.ToString(ResourceStrings.gxbbe());

        internal static readonly string TBL_IMAGE_FILES = Conversions.ToString(ResourceStrings.gxbzz());

        internal const string SQL_DB_DATETIMEFORMAT = "yyyy/MM/dd HH:mm:ss";

        // Appended to "select " after an INSERT on the same command: the id of the new row.
        internal const string DB_IDENTITY = "@@IDENTITY";

        // The diagnosis list's query pieces: head ahead of the table name, tails after it.
        internal static object getClient()
        {
            return ResourceStrings.gxbbr();
        }

        internal static object getReference()
        {
            return ResourceStrings.gxbbs();
        }

        internal static object getReference1()
        {
            return ResourceStrings.gxbbt();
        }

        // The schema and tables of the estimates (DialogEstimate).
        internal static readonly string DbSchema = Conversions.ToString(ResourceStrings.gxbcl());

        internal static readonly string EstimateTable = Conversions.ToString(ResourceStrings.gxbcm());

        internal static readonly string SettingTable = Conversions.ToString(ResourceStrings.gxbcn());
    }
}
