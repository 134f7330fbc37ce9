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
            return kk.g12aa();
        }

        internal static object KeikaHeaderCol2()
        {
            return kk.g12ab();
        }

        internal static object KeikaHeaderCol3_4()
        {
            return kk.g12ac();
        }

        internal static object KeikaHeaderCol5_6()
        {
            return kk.g12ad();
        }

        internal static object KeikaHeaderCol8_9()
        {
            return kk.g12ae();
        }

        internal static object KeikaHeaderCol10()
        {
            return kk.g12af();
        }

        internal static object KeikaHeaderCol11()
        {
            return kk.g12ag();
        }

        internal static object KeikaHeaderCol12()
        {
            return kk.g12ah();
        }

        internal const int PageMax = 10000;
    }
}
