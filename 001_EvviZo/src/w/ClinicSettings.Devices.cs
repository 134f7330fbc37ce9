using System.Data;
using System.Data.SqlClient;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    // Device settings: the rewritable-card unit (ABS1231) of the customer screen and the card dialogs, and the
    // caller-ID devices the main window's serial handlers read.
    internal static partial class ClinicSettings
    {
        // The rewritable-card settings the master program keeps (its card settings screen): the
        // first row of the card corner table.
        private static DataRow RewriteCornerRow()
        {
            DataTable table = new DataTable();
            using (SqlDataAdapter adapter = new SqlDataAdapter("SELECT * FROM " + ac.TBL_RW_CORNER, ac.ConnectionString1))
            {
                adapter.Fill(table);
            }
            return table.Rows.Count > 0 ? table.Rows[0] : null;
        }

        private static string RewriteCornerValue(string column, string default_value)
        {
            DataRow row = RewriteCornerRow();
            if (row == null || !row.Table.Columns.Contains(column) || Information.IsDBNull(row[column]))
            {
                return default_value;
            }
            return Conversions.ToString(row[column]);
        }

        // The card printer (ac.py for the ABS1231 reader/printer).
        internal static string GetRewritePrinterType()
        {
            return RewriteCornerValue(ac.COL_RW_PRT_TYPE, "");
        }

        // Label kind: 1 both roiko and white cards (the user picks one), 2 one kind only.
        internal static int GetRewriteCardKind()
        {
            return Conversions.ToInteger(RewriteCornerValue(ac.COL_RW_LABEL_KIND, "2"));
        }

        // Kind of white card: 0, 1 or 2.
        internal static int GetRewriteWhiteCardKind()
        {
            return Conversions.ToInteger(RewriteCornerValue(ac.COL_RW_CARD_KIND, "0"));
        }

        // Character replacements for the chip number ("ab,cd": a becomes b, c becomes d).
        internal static string GetRewriteNameReplace()
        {
            return RewriteCornerValue(ac.COL_RW_NAME_EX, "");
        }

        // What the card prints (the layouts DialogRewriteRW.set_show_sttyp knows).
        internal static string GetRewritePrintInfo()
        {
            return RewriteCornerValue(ac.COL_RW_PRINT_INFO, "");
        }

        // Serial settings of the card unit, read before it is opened: the port ("COMn") this PC
        // keeps beside the cash drawer's, the line settings the master program's card test uses.
        internal static void SetRewriteComPara()
        {
            string port = EtcFunction.GetRegValue(ac.REG_GROUP_NAME_WINDOW, ac.REG_NAME_PORT_REWRITE, "");
            port = port.ToUpper().Replace("COM", "");
            RewriteCard.ComParaRW.Port = Versioned.IsNumeric(port) ? Conversions.ToInteger(port) : 0;
            RewriteCard.ComParaRW.Baudrate = 38400;
            RewriteCard.ComParaRW.Length = 8;
            RewriteCard.ComParaRW.Parity = 1;
            RewriteCard.ComParaRW.StopBit = 1;
            RewriteCard.ComParaRW.TimeOut = 10000;
            RewriteCard.ComParaRW.Retry = 3;
            RewriteCard.ComParaRW.ComRetry = 3;
        }

        // Caller-ID (ND) device settings, kept in the ND registry key beside SINAI_RETRY.
        internal static int DeviceMode()
        {
            return Conversions.ToInteger(EtcFunction.GetRegValue(rry, Conversions.ToString(global::g.kk.goca()), "0"));
        }

        internal static int PrimaryDeviceMode()
        {
            return DeviceMode();
        }

        internal static int SecondaryDeviceMode()
        {
            return Conversions.ToInteger(EtcFunction.GetRegValue(rry, Conversions.ToString(global::g.kk.gocb()), "0"));
        }

        // Days of calling history the main window lists.
        internal static int HistoryDays()
        {
            return Conversions.ToInteger(EtcFunction.GetRegValue(rry, Conversions.ToString(global::g.kk.gocc()), "0"));
        }
    }
}
