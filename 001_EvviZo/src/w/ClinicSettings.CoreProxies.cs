using System.Data;
using System.Drawing;

namespace w
{
    internal static partial class ClinicSettings
    {
        // ClinicSettings.ё: the names ClinicSettings' members call, joined to the bodies ag holds under readable
        // names (same order and types).
        internal partial class ё
        {
            internal static string bbfu()
            {
                return GetMoviePath();
            }

            internal static void bbfv()
            {
                LoadNdTable();
            }

            internal static void bbfw()
            {
                LoadReserveLabelTable();
            }

            internal static DataTable bbfx()
            {
                return GetReserveLabelTable();
            }

            internal static Color υ(int id)
            {
                return GetReserveLabelColor(id);
            }

            internal static void bbfy()
            {
                LoadSysCoordinate();
            }

            internal static bool bbfz()
            {
                return GetRecord1Enabled();
            }

            internal static int bbga()
            {
                return GetRecord1DeviceNo();
            }

            internal static string bbgb()
            {
                return GetRecord1Path();
            }

            internal static int bbgc()
            {
                return GetRecord2DeviceNo();
            }

            internal static string bbgd()
            {
                return GetRecord2Path();
            }

            internal static bool bbge()
            {
                return GetRecord3Enabled();
            }

            internal static int bbgf()
            {
                return GetRecord3DeviceNo();
            }
        }
    }
}
