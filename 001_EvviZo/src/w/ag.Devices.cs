using System.Data;
using System.Data.SqlClient;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    // Settings the customer screen and the card dialogs read: the rewritable-card (ABS1231)
    // settings and the option switches, in the shape of their siblings in ag.5.cs.
    internal static partial class ag
    {
        // The rewritable-card settings the master program keeps (its card settings screen): the
        // first row of the card corner table.
        private static DataRow RewriteCornerRow()
        {
            DataTable table = new DataTable();
            using (SqlDataAdapter adapter = new SqlDataAdapter("SELECT * FROM " + ac.TBL_RW_CORNER, ac.Q))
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
        internal static string xiw()
        {
            return RewriteCornerValue(ac.COL_RW_PRT_TYPE, "");
        }

        // Label kind: 1 both roiko and white cards (the user picks one), 2 one kind only.
        internal static int GetRewriteCardKind()
        {
            return Conversions.ToInteger(RewriteCornerValue(ac.COL_RW_LABEL_KIND, "2"));
        }

        // Kind of white card: 0, 1 or 2.
        internal static int rtf()
        {
            return Conversions.ToInteger(RewriteCornerValue(ac.COL_RW_CARD_KIND, "0"));
        }

        // Print the chip number's second part after the first.
        internal static bool xjt()
        {
            return OptionOn((string)global::g.kk.gtam());
        }

        // Character replacements for the chip number ("ab,cd": a becomes b, c becomes d).
        internal static string xjd()
        {
            return RewriteCornerValue(ac.COL_RW_NAME_EX, "");
        }

        // What the card prints (the layouts DialogRewriteRW.set_show_sttyp knows).
        internal static string xjb()
        {
            return RewriteCornerValue(ac.COL_RW_PRINT_INFO, "");
        }

        // Serial settings of the card unit, read before it is opened: the port ("COMn") this PC
        // keeps beside the cash drawer's, the line settings the master program's card test uses.
        internal static void xju()
        {
            string port = e.GetRegValue(ac.REG_GROUP_NAME_WINDOW, ac.REG_NAME_PORT_REWRITE, "");
            port = port.ToUpper().Replace("COM", "");
            v.ComParaRW.Port = Versioned.IsNumeric(port) ? Conversions.ToInteger(port) : 0;
            v.ComParaRW.Baudrate = 38400;
            v.ComParaRW.Length = 8;
            v.ComParaRW.Parity = 1;
            v.ComParaRW.StopBit = 1;
            v.ComParaRW.TimeOut = 10000;
            v.ComParaRW.Retry = 3;
            v.ComParaRW.ComRetry = 3;
        }

        // F4 starts the card-reader input tool on the customer screen.
        internal static bool xjs()
        {
            return OptionOn((string)global::g.kk.gtaf());
        }

        // Export folder of the customer CSV (リージアス).
        internal static string xjj()
        {
            return t((string)global::g.kk.gtag());
        }

        // VitaCR link: on when an output is set; 1 sends on a customer change.
        internal static bool IsUseVitaCR()
        {
            return GetVitaCROutput() > 0;
        }

        internal static bool IsOutputVitaCR_ByCustChange()
        {
            return GetVitaCROutput() == 1;
        }

        internal static bool IsUseVitaCR_VFile()
        {
            return OptionOn((string)global::g.kk.gtah());
        }

        internal static bool IsUseCustFaceFile()
        {
            return OptionOn((string)global::g.kk.gtai());
        }

        internal static bool IsUseCloudflare()
        {
            return OptionOn((string)global::g.kk.gtaj());
        }

        // Up/Down in the pet list scrolls without reloading the pet at each step.
        internal static bool xku()
        {
            return OptionOn((string)global::g.kk.gtak());
        }

        // Customer numbers are numbered (their number of digits is limited).
        internal static bool z()
        {
            return OptionOn((string)global::g.kk.gtal());
        }

        // Insurer (y) and plan (rsy) names of an insurance plan code.
        internal static string y(string plan_code)
        {
            if (string.IsNullOrEmpty(plan_code))
            {
                return "";
            }
            return GetInsInfoFromPlanCode(plan_code);
        }

        internal static string rsy(string plan_code)
        {
            if (string.IsNullOrEmpty(plan_code))
            {
                return "";
            }
            if (rrv == null)
            {
                LoadInsPlan();
            }
            DataRow[] rows = rrv.Select(ac.COL_PLAN_CODE + " = '" + plan_code.Replace("'", "''") + "'");
            if (rows.Length == 0 || Information.IsDBNull(rows[0][ac.COL_PLAN_NAME]))
            {
                return "";
            }
            return Conversions.ToString(rows[0][ac.COL_PLAN_NAME]);
        }

        // The start checks of the customer screen: the database answers, a query runs, a customer row reads.
        internal static void ConnectTest()
        {
            using (SqlConnection connection = new SqlConnection(ac.Q))
            {
                connection.Open();
            }
        }

        internal static void QueryTest()
        {
            using (SqlConnection connection = new SqlConnection(ac.Q))
            {
                SqlCommand command = new SqlCommand("SELECT 1", connection);
                connection.Open();
                command.ExecuteScalar();
            }
        }

        internal static DataSet GetDataSetFromHD_TopOne()
        {
            DataSet dataSet = new DataSet();
            using (SqlDataAdapter adapter = new SqlDataAdapter("SELECT TOP 1 * FROM " + ac.TBL_CUSTDATA, ac.Q))
            {
                adapter.Fill(dataSet);
            }
            return dataSet;
        }
    }
}
