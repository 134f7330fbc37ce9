using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Files, programs and pages the screens open or read.
    internal partial class AppConfig
    {
        // The portable installer DialogUpdateFileInfo opens.
        internal const string PERTABLE_INSTALLER_RDS_PATH = "RdsInstaller.exe";

        // The B6 form order page DialogB6Order opens.
        internal static readonly string URI_B6_ORDER = Conversions.ToString(ResourceStrings.goap());

        // The list of utilities DialogUtilitySelect offers (CSV).
        internal const string UtilityListPath = "UtilityList.csv";

        // Programs are started by name plus this extension.
        internal const string ExeExtension = ".exe";

        // Result file the web connector writes for the Anicom approval request (DialogInsAnicom).
        internal static readonly string G = Conversions.ToString(ResourceStrings.gxbch());

        // Result file the web connector writes for the iPet approval request (DialogInsIPet).
        internal static readonly string H = Conversions.ToString(ResourceStrings.gxbci());
    }
}
