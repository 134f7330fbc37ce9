namespace App.Settings
{
    // Names the spec detail paste dialog reads that AppConfig does not hold.
    internal partial class AppConfig
    {
        // The customer and user whose spec details DialogSpecDetailPaste reads (get_detail_data,
        // get_est_detail_data); null until set, which the queries send as an empty string.
        internal static string CustomerId;
        internal static string UserId;
    }
}
