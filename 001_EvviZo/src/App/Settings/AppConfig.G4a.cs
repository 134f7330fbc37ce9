using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Names the e-karte screen (group G4a: FormConsultHistory) reads that AppConfig does not hold.
    internal partial class AppConfig
    {
        internal static readonly string TBL_ETC_EXAM = Conversions.ToString(ResourceStrings.gyaaa());

        internal static readonly string TBL_HTML_SETTING = Conversions.ToString(ResourceStrings.gyaab());

        internal static readonly string TBL_SCHEMA = Conversions.ToString(ResourceStrings.gyaac());

        internal static readonly string TBL_SOAP = Conversions.ToString(ResourceStrings.gyaad());

        internal static readonly string TBL_SUB_A = Conversions.ToString(ResourceStrings.gyaae());

        internal static readonly string TBL_SUB_B = Conversions.ToString(ResourceStrings.gyaaf());

        internal static readonly string TBL_SUB_C = Conversions.ToString(ResourceStrings.gyaag());

        internal static readonly string TBL_TREAT = Conversions.ToString(ResourceStrings.gyaah());

        internal static readonly string HtmlWidthNormal = Conversions.ToString(ResourceStrings.gyaai());

        internal static readonly string HtmlWidthZoom125 = Conversions.ToString(ResourceStrings.gyaaj());

        internal static readonly string od = Conversions.ToString(ResourceStrings.gyaak());

        internal static readonly string pf = Conversions.ToString(ResourceStrings.gyaal());
    }
}
