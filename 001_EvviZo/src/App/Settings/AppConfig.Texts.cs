using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Names the customer screen reads that AppConfig does not hold.
    internal partial class AppConfig
    {
        // The card printer type (ag.xiw) that means the ABS1231 reader/printer (ABS-V31).
        internal static readonly string py = Conversions.ToString(ResourceStrings.gtaa());

        // Two-letter code of the sales-detail rows the customer screen writes (first and second letter).
        internal static readonly string pi = Conversions.ToString(ResourceStrings.gtab());

        // Table of the hospital card print settings.
        internal static readonly string wW = Conversions.ToString(ResourceStrings.gtac());

        // Family name a new customer has until its details are entered.
        internal static readonly string ui = Conversions.ToString(ResourceStrings.gtad());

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

        // The master database (postal codes and the registered addresses).
        internal static string W
        {
            get
            {
                return MasterConnectionString;
            }
        }
    }
}
