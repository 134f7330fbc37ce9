namespace g
{
    /// <summary>
    /// The headings of the elapsed-days sheet of FormSpreadsheet.SetRowsNum (using static g.CommonData), left to right.
    /// PageMax: the most rows the by-day sheet shows (FormSpreadsheet.DispDataCountByDay), the grid row limit the spreadsheet sets (MaxRowCount).
    /// </summary>
    internal static class CommonData
    {
        internal static object KeikaHeaderCol1()
        {
            return "日付";
        }

        internal static object KeikaHeaderCol2()
        {
            return "経過日数";
        }

        internal static object KeikaHeaderCol3_4()
        {
            return "体温";
        }

        internal static object KeikaHeaderCol5_6()
        {
            return "体重";
        }

        internal static object KeikaHeaderCol8_9()
        {
            return "処置";
        }

        internal static object KeikaHeaderCol10()
        {
            return "食欲";
        }

        internal static object KeikaHeaderCol11()
        {
            return "排便";
        }

        internal static object KeikaHeaderCol12()
        {
            return "排尿";
        }

        internal const int PageMax = 10000;
    }
}
