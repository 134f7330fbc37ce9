using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Table and column names, and the pieces and formats of the SQL the screens build.
    internal partial class AppConfig
    {
        // Tables of the main window's database upgrade steps (ModUtility) and of its Home dialogs.
        internal const string AR_SHZEI = "AR_SHZEI";

        internal const string TBL_DISPCTL = "TBL_DISPCTL";

        internal const string TBL_DOCMEMO = "TBL_DOCMEMO";

        internal const string TBL_DOCRECEE = "TBL_DOCRECEE";

        internal const string TBL_DOCSCHEDULE = "TBL_DOCSCHEDULE";

        internal const string TBL_DOCTOR = "TBL_DOCTOR";

        internal const string TBL_SYSDT = "TBL_SYSDT";

        internal const string TBL_SYSTEM = "TBL_SYSTEM";

        internal const string TBL_TENCOM = "TBL_TENCOM";

        internal const string TBL_TODOKEI = "TBL_TODOKEI";

        internal const string TBL_UKEMAIN = "TBL_UKEMAIN";

        internal const string TBL_VERSION = "TBL_VERSION";

        internal const string TBL_WORK = "TBL_WORK";

        // Table of the hospital card print settings.
        internal static readonly string wW = Conversions.ToString(ResourceStrings.gtac());

        // Plan name column of the insurance plan table.
        internal const string COL_PLAN_NAME = "Ins_Plan_Name";

        // The card corner table (rewritable-card settings of the master program) and its columns:
        // printer type, print layout, label kind, white card kind, chip number replacements.
        internal const string TBL_RW_CORNER = "TBL_RW_CORNER";

        internal const string COL_RW_PRT_TYPE = "PRT_TYPE";

        internal const string COL_RW_PRINT_INFO = "PRINT_INFO";

        internal const string COL_RW_LABEL_KIND = "LABEL_KIND";

        internal const string COL_RW_CARD_KIND = "CARD_KIND";

        internal const string COL_RW_NAME_EX = "NAME_EX";

        // Saved search conditions.
        internal const string TBL_CONDITION = "TBL_CONDITION";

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
        internal const string TBL_ETC_EXAM = "TBL_ETC_EXAM";

        internal const string TBL_HTML_SETTING = "TBL_HTML_SETTING";

        internal const string TBL_SCHEMA = "TBL_SCHEMA";

        internal const string TBL_SOAP = "TBL_SOAP";

        internal const string TBL_SUB_A = "TBL_SUB_A";

        internal const string TBL_SUB_B = "TBL_SUB_B";

        internal const string TBL_SUB_C = "TBL_SUB_C";

        internal const string TBL_TREAT = "TBL_TREAT";

        // The rabies masters of product names and manufacturers (ValdaVik's DialogPvntKyokenProductName and
        // DialogPvntKyokenManufacturer keep them); the rabies entry offers their first names as the defaults.
        internal const string PVNT_KYOKEN_PRODUCT_NAME = "PvntKyoken_ProductName";

        internal const string MST_PVNT_PRODUCT_MANUFACTURER = "MST_PVNT_PRODUCT_MANUFACTURER";

        // Tables of the e-karte's dialogs (vaccine, exam, SOAP, schema, memo and print dialogs), and the columns
        // of the memo and medicine tables.
        internal const string TBL_MEDICAL_TERM = "TBL_MEDICAL_TERM";

        internal const string TBL_MEMO_CATEGORY = "TBL_MEMO_CATEGORY";

        internal const string TBL_MEDICAL_INFO = "TBL_MEDICAL_INFO";

        internal const string TBL_KUTA = "TBL_KUTA";

        internal const string TBL_SPECIAL = "TBL_SPECIAL";

        internal const string TBL_RPRE = "TBL_RPRE";

        internal const string TBL_PET_INFO = "TBL_PET_INFO";

        internal const string TBL_PET = "TBL_PET";

        internal const string TBL_MEMO_ITEM = "TBL_MEMO_ITEM";

        internal const string TBL_MEDICINE = "TBL_MEDICINE";

        internal const string TBL_KARTE = "TBL_KARTE";

        internal const string TBL_CONSULT_MEDOCINE = "TBL_CONSULT_MEDICINE";

        internal const string COMMENT_TEMPLATE_TBL = "TBL_COMMENT_TEMPLATE";

        internal static readonly string wH = Conversions.ToString(ResourceStrings.gxban());

        internal static readonly string wz = Conversions.ToString(ResourceStrings.gxbao());

        internal const string MEMO_GRP_ID = "GRP_ID";

        internal const string MEDICINE_EFFICACY = "EFFICACY";

        internal const string MEMO_ITEM_SORT = "ITEM_SORT";

        internal const string MEMO_ITEM_NO = "ITEM_NO";

        internal const string MEMO_ITEM_CATEGORY_ID = "ITEM_CATEGORY_ID";

        internal const string MEMO_CATEGORY_ID = "CATEGORY_ID";

        internal const string MEMO_ITEM_TEXT = "ITEM_TEXT";

        internal const string MEMO_ITEM_MARK = "★";

        internal const string MEMO_ITEM_ID = "ITEM_ID";

        internal const string MEMO_ITEM_FLAG = "ITEM_FLAG";

        internal const string MEMO_ITEM_ALL_CONDITION = " AND ITEM_SORT > 0";

        internal const string MEMO_CATEGORY_SORT = "CATEGORY_SORT";

        internal const string MEMO_CATEGORY_NAME = "CATEGORY_NAME";

        internal const string MEDICINE_MEDICAL_TYPE = "MEDICAL_TYPE";

        internal const string MEDICINE_CODE = "MEDICINE_CODE";

        internal const string CONSULT_MEDICINE_CODE = "MEDICINE_CODE";

        internal const string TBL_IMAGE_FILES = "TBL_IMAGE_FILES";

        internal const string SQL_DB_DATETIMEFORMAT = "yyyy/MM/dd HH:mm:ss";

        // Appended to "select " after an INSERT on the same command: the id of the new row.
        internal const string DB_IDENTITY = "@@IDENTITY";

        // The diagnosis list's query pieces: head ahead of the table name, tails after it.
        internal static object getClient()
        {
            return "SELECT * FROM ";
        }

        internal static object getReference()
        {
            return " ORDER BY sort_no";
        }

        internal static object getReference1()
        {
            return " ORDER BY category_no, sort_no";
        }

        // The schema and tables of the estimates (DialogEstimate).
        internal const string DbSchema = "dbo";

        internal const string EstimateTable = "MST_RYOKIN_PUBLIC";

        internal const string SettingTable = "MST_SYSTEM";
    }
}
