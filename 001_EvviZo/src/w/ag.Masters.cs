using System.Data;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    // The main window's names for ag's loaders (MDIParentStart.LoadMasterData), the caller-ID device
    // settings its serial handlers read, and the F12 option.
    internal static partial class ag
    {
        internal static void LoadReserveOptionFromDB()
        {
            ag.ё.LoadClinicOption();
        }

        internal static void LoadDeadLost()
        {
            ag.ё.LoadDeadLost();
        }

        // The clinic option row enables the F12 function; without the column it stays off.
        internal static bool IsF12FunctionEnabled()
        {
            LoadClinicOptionFromDB();
            DataTable table = ag.ё.GetOptionTable();
            string column = Conversions.ToString(global::g.kk.gocd());
            if (table == null || table.Rows.Count == 0 || !table.Columns.Contains(column))
            {
                return false;
            }
            return Conversions.ToBoolean(table.Rows[0][column]);
        }

        // The clinic option row says whether the Petcone (Aqua receipt) link is used; without the column it is not.
        internal static bool IsUsePetcone()
        {
            LoadClinicOptionFromDB();
            DataTable table = ag.ё.GetOptionTable();
            string column = Conversions.ToString(global::g.kk.gocf());
            if (table == null || table.Rows.Count == 0 || !table.Columns.Contains(column))
            {
                return false;
            }
            return Conversions.ToBoolean(table.Rows[0][column]);
        }

        // Caller-ID (ND) device settings, kept in the ND registry key beside SINAI_RETRY.
        internal static int DeviceMode()
        {
            return Conversions.ToInteger(e.GetRegValue(rry, Conversions.ToString(global::g.kk.goca()), "0"));
        }

        internal static int PrimaryDeviceMode()
        {
            return DeviceMode();
        }

        internal static int SecondaryDeviceMode()
        {
            return Conversions.ToInteger(e.GetRegValue(rry, Conversions.ToString(global::g.kk.gocb()), "0"));
        }

        // Days of calling history the main window lists.
        internal static int HistoryDays()
        {
            return Conversions.ToInteger(e.GetRegValue(rry, Conversions.ToString(global::g.kk.gocc()), "0"));
        }

        internal partial class ё
        {
            internal static DataTable GetOptionTable()
            {
                return dtOptionSetting__;
            }
        }
    }
}
