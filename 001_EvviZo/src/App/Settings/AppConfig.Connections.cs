namespace App.Settings
{
    // Names the sales spreadsheet and analysis screens read that AppConfig does not hold.
    internal partial class AppConfig
    {
        // The data database (FormBizVisitCount reads it as TSD_DB.conn_str).
        internal static string conn_str
        {
            get
            {
                return ConnectionString;
            }
        }
    }
}
