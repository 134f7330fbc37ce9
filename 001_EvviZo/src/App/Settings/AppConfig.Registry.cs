using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Registry keys and value names the screens keep their settings under.
    internal partial class AppConfig
    {
        // Registry value (under the program's key) of the screen scale DialogAppSize sets.
        internal static readonly string REG_NAME_APPSIZE = Conversions.ToString(ResourceStrings.goan());

        // Registry names of the reservation print settings and their defaults.
        internal static readonly string ox = Conversions.ToString(ResourceStrings.gzqf());

        internal static readonly string ReadReg = Conversions.ToString(ResourceStrings.gzqg());

        internal static readonly string COMMON_REGKEY = Conversions.ToString(ResourceStrings.gzqh());

        internal static readonly string landscape = Conversions.ToString(ResourceStrings.gzqi());

        internal static readonly string strPrtColor = Conversions.ToString(ResourceStrings.gzqj());

        // A value under the program's key that the e-karte screen reads (FormConsultHistory).
        internal static readonly string od = Conversions.ToString(ResourceStrings.gyaak());

        // The value names of a print setting's position or size (wO), of the treatment dialog's setting (pa) and of
        // the paper size.
        internal static readonly string wO = Conversions.ToString(ResourceStrings.gxbbf());

        internal static readonly string pa = Conversions.ToString(ResourceStrings.gxbbg());

        internal static readonly string REG_NAME_PAPERSIZE = Conversions.ToString(ResourceStrings.gxbbh());
    }
}
