using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Names the main window and its Home dialogs read (database upgrade steps through ModUtility, screen scale,
    // update installer, B6 order page, utility list) that AppConfig does not hold.
    internal partial class AppConfig
    {
        internal static string M_DBConnect
        {
            get
            {
                return ConnectionString1;
            }
        }

        internal static readonly string AR_SHZEI = Conversions.ToString(ResourceStrings.goaa());

        internal static readonly string TBL_DISPCTL = Conversions.ToString(ResourceStrings.goab());

        internal static readonly string TBL_DOCMEMO = Conversions.ToString(ResourceStrings.goac());

        internal static readonly string TBL_DOCRECEE = Conversions.ToString(ResourceStrings.goad());

        internal static readonly string TBL_DOCSCHEDULE = Conversions.ToString(ResourceStrings.goae());

        internal static readonly string TBL_DOCTOR = Conversions.ToString(ResourceStrings.goaf());

        internal static readonly string TBL_SYSDT = Conversions.ToString(ResourceStrings.goag());

        internal static readonly string TBL_SYSTEM = Conversions.ToString(ResourceStrings.goah());

        internal static readonly string TBL_TENCOM = Conversions.ToString(ResourceStrings.goai());

        internal static readonly string TBL_TODOKEI = Conversions.ToString(ResourceStrings.goaj());

        internal static readonly string TBL_UKEMAIN = Conversions.ToString(ResourceStrings.goak());

        internal static readonly string TBL_VERSION = Conversions.ToString(ResourceStrings.goal());

        internal static readonly string TBL_WORK = Conversions.ToString(ResourceStrings.goam());

        // Registry value (under the program's key) of the screen scale DialogAppSize sets.
        internal static readonly string REG_NAME_APPSIZE = Conversions.ToString(ResourceStrings.goan());

        // The portable installer DialogUpdateFileInfo opens.
        internal static readonly string PERTABLE_INSTALLER_RDS_PATH = Conversions.ToString(ResourceStrings.goao());

        // The B6 form order page DialogB6Order opens.
        internal static readonly string URI_B6_ORDER = Conversions.ToString(ResourceStrings.goap());

        // The list of utilities DialogUtilitySelect offers (CSV).
        internal static readonly string UtilityListPath = Conversions.ToString(ResourceStrings.goaq());
    }
}
