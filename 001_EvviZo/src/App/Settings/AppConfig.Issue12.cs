using System;

namespace App.Settings
{
    // Names the sales spreadsheet's export reads that AppConfig does not hold.
    internal partial class AppConfig
    {
        // FormSpreadsheet.4.cs:245 (which names AppConfig Tables): the connection of the accounting-software
        // export; not in this tree, it refuses until written from its callers.
        internal static string PCA
        {
            get { throw new NotSupportedException("AppConfig.PCA"); }
        }
    }
}
