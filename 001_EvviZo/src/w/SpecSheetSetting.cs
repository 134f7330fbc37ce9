using System;

namespace w
{
    /// <summary>
    /// Print settings of a spec sheet (明細書) as the customer, accounting and spreadsheet screens pass
    /// them: qcy = paper size (ac.A4PORT, ac.B5PORT ...), qcz and F = remarks lines 1 and 2,
    /// qda/qdb = print the extra text qdb, qdc = print the date x between g and c, qbo = the name of
    /// the setting.
    /// </summary>
    internal class SpecSheetSetting
    {
        internal string qbo = "";
        internal string qcy = "";
        internal string qcz = "";
        internal string F = "";
        internal bool qda;
        internal string qdb = "";
        internal bool qdc;
        internal string x = "";
        internal string g = "";
        internal string c = "";
    }
}
