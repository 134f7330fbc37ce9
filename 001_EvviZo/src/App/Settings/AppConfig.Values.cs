using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Values the screens compare with, write or send (codes and widths), and the customer and user of the spec
    // detail paste.
    internal partial class AppConfig
    {
        // The card printer type (ClinicSettings.GetRewritePrinterType) that means the ABS1231 reader/printer (ABS-V31).
        internal static readonly string py = Conversions.ToString(ResourceStrings.gtaa());

        // Two-letter code of the sales-detail rows the customer screen writes (first and second letter).
        internal static readonly string pi = Conversions.ToString(ResourceStrings.gtab());

        // The e-karte screen: the width of the checkup result page at normal size and at 125 %, and the value a
        // vaccine row's kind column is compared with to choose how the vaccine dialog opens (pf).
        internal const string HtmlWidthNormal = "800";

        internal const string HtmlWidthZoom125 = "1000";

        internal static readonly string pf = Conversions.ToString(ResourceStrings.gyaal());

        // The word category of the inquiry templates in the custom dictionary.
        internal const string EformTemplateWordCat = "1";

        // Service code sent in the iPet online request.
        internal static readonly string ua = Conversions.ToString(ResourceStrings.gxbcj());

        // The customer and user whose spec details DialogSpecDetailPaste reads (get_detail_data,
        // get_est_detail_data); null until set, which the queries send as an empty string.
        internal static string CustomerId;
        internal static string UserId;

        // ae.SaveSales (a hidden part of the sales entry's record key)
        internal static readonly string ub = Conversions.ToString(ResourceStrings.gxbco());
    }
}
