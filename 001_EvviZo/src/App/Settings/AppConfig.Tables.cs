using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Names the e-karte's dialogs (group G4b: vaccine/exam/SOAP/schema/memo/print dialogs) read that AppConfig does not hold.
    internal partial class AppConfig
    {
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

        internal static readonly string wO = Conversions.ToString(ResourceStrings.gxbbf());

        internal static readonly string pa = Conversions.ToString(ResourceStrings.gxbbg());

        internal static readonly string REG_NAME_PAPERSIZE = Conversions.ToString(ResourceStrings.gxbbh());

        internal static readonly string MESSAGE_CAPTION_1 = Conversions.ToString(ResourceStrings.gxbbi());

        internal static readonly string MESSAGE_CAPTION_3 = Conversions.ToString(ResourceStrings.gxbbj());

        internal static readonly string MESSAGE_CAPTION_4 = Conversions.ToString(ResourceStrings.gxbbk());

        internal static readonly string MESSAGE_EKARTE_18 = Conversions.ToString(ResourceStrings.gxbbl());

        internal static readonly string MESSAGE_EKARTE_19 = Conversions.ToString(ResourceStrings.gxbbm());

        internal static readonly string MESSAGE_EKARTE_20 = Conversions.ToString(ResourceStrings.gxbbn());

        internal static readonly string MESSAGE_EKARTE_24 = Conversions.ToString(ResourceStrings.gxbbo());

        internal static readonly string MESSAGE_CONSULT_USER_MODIFIED_1 = Conversions.ToString(ResourceStrings.gxbbp());

        internal static readonly string CBBX_ITEM_ALL = Conversions.ToString(ResourceStrings.gxbbq());

        internal static readonly string TBL_IMAGE_FILES = Conversions.ToString(ResourceStrings.gxbzz());

        internal static string CONNECTION_STRING
        {
            get
            {
                return ConnectionString;
            }
        }

        // The word category of the inquiry templates in the custom dictionary.
        internal static readonly string EformTemplateWordCat = Conversions.ToString(ResourceStrings.gxbzy());

        internal static string SqlConn
        {
            get
            {
                return ConnectionString;
            }
        }

        internal const string SQL_DB_DATETIMEFORMAT = "yyyy/MM/dd HH:mm:ss";

        // Appended to "select " after an INSERT on the same command: the id of the new row.
        internal const string DB_IDENTITY = "@@IDENTITY";

        internal static string DBConnectionStr
        {
            get
            {
                return ConnectionString;
            }
        }

        internal static string MasterDBConnectionStr
        {
            get
            {
                return MasterConnectionString;
            }
        }

        internal static string gCON_DB_MAIN
        {
            get
            {
                return ConnectionString;
            }
        }

        // The medicine/treatment masters (TBL_RPRE ...) of the item list.
        internal static string gCON_DB_KCROUNDED
        {
            get
            {
                return MasterConnectionString;
            }
        }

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
    }
}
