using System.Data;
using System.Data.SqlClient;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    // The masters under the names the screens call them by: the main window's loaders (MDIParentStart.LoadMasterData),
    // the staff list of the e-karte's print dialogs, the insurer and plan names of a plan code, and the customer
    // screen's start checks of the database.
    internal static partial class ClinicSettings
    {
        internal static void LoadReserveOptionFromDB()
        {
            ClinicSettings.Impl.LoadClinicOption();
        }

        internal static void LoadDeadLost()
        {
            ClinicSettings.Impl.LoadDeadLost();
        }

        // The name FormPrintSettingKensaGraph uses for the list its approver combo offers besides the director and the veterinarians: the whole staff.
        internal static string[] getEmbryos()
        {
            return GetStaffs();
        }

        // Insurer (GetInsCorpName) and plan (GetInsPlanName) names of an insurance plan code.
        internal static string GetInsCorpName(string plan_code)
        {
            if (string.IsNullOrEmpty(plan_code))
            {
                return "";
            }
            return GetInsInfoFromPlanCode(plan_code);
        }

        internal static string GetInsPlanName(string plan_code)
        {
            if (string.IsNullOrEmpty(plan_code))
            {
                return "";
            }
            if (dtInsPlan == null)
            {
                LoadInsPlan();
            }
            DataRow[] rows = dtInsPlan.Select(ac.COL_PLAN_CODE + " = '" + plan_code.Replace("'", "''") + "'");
            if (rows.Length == 0 || Information.IsDBNull(rows[0][ac.COL_PLAN_NAME]))
            {
                return "";
            }
            return Conversions.ToString(rows[0][ac.COL_PLAN_NAME]);
        }

        // The start checks of the customer screen: the database answers, a query runs, a customer row reads.
        internal static void ConnectTest()
        {
            using (SqlConnection connection = new SqlConnection(ac.ConnectionString1))
            {
                connection.Open();
            }
        }

        internal static void QueryTest()
        {
            using (SqlConnection connection = new SqlConnection(ac.ConnectionString1))
            {
                SqlCommand command = new SqlCommand("SELECT 1", connection);
                connection.Open();
                command.ExecuteScalar();
            }
        }

        internal static DataSet GetDataSetFromHD_TopOne()
        {
            DataSet dataSet = new DataSet();
            using (SqlDataAdapter adapter = new SqlDataAdapter("SELECT TOP 1 * FROM " + ac.TBL_CUSTDATA, ac.ConnectionString1))
            {
                adapter.Fill(dataSet);
            }
            return dataSet;
        }

        // The clinic option row the option getters read.
        internal partial class Impl
        {
            internal static DataTable GetOptionTable()
            {
                return dtOptionSetting__;
            }
        }
    }
}
