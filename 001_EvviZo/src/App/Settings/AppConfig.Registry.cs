using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Names the search, reception and reservation screens read that AppConfig does not hold.
    internal partial class AppConfig
    {
        // The search screen's connection: the clinic database.
        internal static string sqlConnection
        {
            get
            {
                return Q;
            }
        }

        // The connection as DialogVisitorAdd names it.
        internal static string ConnString
        {
            get
            {
                return Q;
            }
        }

        // The connection as DialogEparkPetAdd names it.
        internal static string conn_string
        {
            get
            {
                return Q;
            }
        }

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

        // Registry names of the reservation print settings and their defaults.
        internal static readonly string ox = Conversions.ToString(ResourceStrings.gzqf());

        internal static readonly string ReadReg = Conversions.ToString(ResourceStrings.gzqg());

        internal static readonly string COMMON_REGKEY = Conversions.ToString(ResourceStrings.gzqh());

        internal static readonly string landscape = Conversions.ToString(ResourceStrings.gzqi());

        internal static readonly string strPrtColor = Conversions.ToString(ResourceStrings.gzqj());

        // Programs are started by name plus this extension.
        internal const string ExeExtension = ".exe";
    }
}
