using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Registry keys and value names the screens keep their settings under.
    internal partial class AppConfig
    {
        // Registry value (under the program's key) of the screen scale DialogAppSize sets.
        internal const string REG_NAME_APPSIZE = "APPSIZE";

        // Registry names of the reservation print settings and their defaults.
        internal static readonly string ox = Conversions.ToString(ResourceStrings.gzqf());

        internal const string ReadReg = "PRINT_";

        internal const string COMMON_REGKEY = "PRINT_COMMON";

        internal const string landscape = "0";

        internal const string strPrtColor = "1";

        // A value under the program's key that the e-karte screen reads (FormConsultHistory).
        internal static readonly string od = Conversions.ToString(ResourceStrings.gyaak());

        // The value names of a print setting's position or size (wO), of the treatment dialog's setting (pa) and of
        // the paper size.
        internal static readonly string wO = Conversions.ToString(ResourceStrings.gxbbf());

        internal static readonly string pa = Conversions.ToString(ResourceStrings.gxbbg());

        internal const string REG_NAME_PAPERSIZE = "PAPERSIZE";
    }
}
