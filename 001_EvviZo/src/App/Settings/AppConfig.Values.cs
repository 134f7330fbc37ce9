using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Names the spec detail paste dialog and the estimate screen read that AppConfig does not hold.
    internal partial class AppConfig
    {
        // The customer and user whose spec details DialogSpecDetailPaste reads (get_detail_data,
        // get_est_detail_data); null until set, which the queries send as an empty string.
        internal static string CustomerId;
        internal static string UserId;

        // DialogEstimate (which names AppConfig AppSettingInfo): the fee masters are read on the master
        // connection, the estimates and their settings on the main connection under their hidden schema
        // and table names.
        internal static string MstSQLConnector
        {
            get
            {
                return MasterConnectionString;
            }
        }

        internal static string HnkSQLConnector
        {
            get
            {
                return Q;
            }
        }

        internal static readonly string DbSchema = Conversions.ToString(ResourceStrings.g11aa());

        internal static readonly string EstimateTable = Conversions.ToString(ResourceStrings.g11ab());

        internal static readonly string SettingTable = Conversions.ToString(ResourceStrings.g11ac());

        // w/ae.3.cs:473 (a hidden part of the sales entry's record key)
        internal static readonly string ub = Conversions.ToString(ResourceStrings.g11ad());
    }
}
