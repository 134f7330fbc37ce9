using System;

namespace w
{
    /// <summary>
    /// Print settings of a spec sheet (明細書) as the customer, accounting and spreadsheet screens pass
    /// them: the paper size (ac.A4PORT, ac.B5PORT ...), two remarks lines, an extra text printed when
    /// ShowExtraText is set, the date printed between two texts when ShowDate is set, and the setting's name.
    /// </summary>
    internal class SpecSheetSetting
    {
        internal string Name = "";
        internal string PaperSize = "";
        internal string Remarks1 = "";
        internal string Remarks2 = "";
        internal bool ShowExtraText;
        internal string ExtraText = "";
        internal bool ShowDate;
        internal string Date = "";
        internal string DateTextBefore = "";
        internal string DateTextAfter = "";
    }
}
