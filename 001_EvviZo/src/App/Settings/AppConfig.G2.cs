using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Names the customer screen reads that AppConfig does not hold.
    internal partial class AppConfig
    {
        // The rewritable-card device setting (ag.xiw) that means the ABS1231 reader/printer.
        internal static readonly string py = Conversions.ToString(ResourceStrings.gtaa());

        // Two-letter code of the sales-detail rows the customer screen writes (first and second letter).
        internal static readonly string pi = Conversions.ToString(ResourceStrings.gtab());
    }
}
