namespace EvviZo
{
    /// <summary>
    /// The fixed printer setting FormPrint.SetFixedPrinterSetting uses (a reservation detail slip
    /// on the printer and tray found): the printer and tray names are those of the default printer.
    /// </summary>
    internal static class ws_konae
    {
        internal static readonly string PRTNAME_FOUND = new System.Drawing.Printing.PrinterSettings().PrinterName;
        internal const string PRTSIZE_RESERV_SHOSAI = "予約詳細";
        internal static readonly string PRTSOURCE_FOUND = new System.Drawing.Printing.PrinterSettings().DefaultPageSettings.PaperSource.SourceName;
    }
}
