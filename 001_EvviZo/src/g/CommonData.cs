namespace g
{
    /// <summary>
    /// The headings of the elapsed-days sheet of FormSpreadsheet.3.cs (using static g.CommonData): hidden texts of
    /// the kk table under readable names. PageMax: the most rows the by-day sheet shows (FormSpreadsheet.DispDataCountByDay),
    /// the grid row limit the spreadsheet sets (FormSpreadsheet.2.cs, MaxRowCount).
    /// </summary>
    internal static class CommonData
    {
        internal static object KeikaHeaderCol1()
        {
            return kk.gxbcp();
        }

        internal static object KeikaHeaderCol2()
        {
            return kk.gxbcq();
        }

        internal static object KeikaHeaderCol3_4()
        {
            return kk.gxbcr();
        }

        internal static object KeikaHeaderCol5_6()
        {
            return kk.gxbcs();
        }

        internal static object KeikaHeaderCol8_9()
        {
            return kk.gxbct();
        }

        internal static object KeikaHeaderCol10()
        {
            return kk.gxbcu();
        }

        internal static object KeikaHeaderCol11()
        {
            return kk.gxbcv();
        }

        internal static object KeikaHeaderCol12()
        {
            return kk.gxbcw();
        }

        internal const int PageMax = 10000;
    }
}
