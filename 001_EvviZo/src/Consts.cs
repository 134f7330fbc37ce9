using System;

namespace EvviZo
{
    /// <summary>
    /// Readable constants of the print-setting dialogs (DialogPrintSettingSpreadSheet, DialogInsRezeptAnicomOnlineMsg).
    /// Registry value names and paths are the constants of w.ac, read when asked for: the dialogs' own type
    /// initializers (their INIT_TEXT, VALUE_ON ...) do not read w.ac, so a stop there is no type error of theirs that
    /// Mono's finalizer thread would raise again.
    /// </summary>
    internal static class Consts
    {
        internal static readonly string INIT_TEXT = "";
        internal static readonly string VALUE_ON = "1";
        internal static readonly string VALUE_OFF = "0";
        internal static readonly string LABEL_PORTRAIT = "縦";
        internal static readonly string LABEL_LANDSCAPE = "横";
        internal static readonly string CAPTION_SPREADSHEET = "集計表";
        internal static readonly string CAPTION_SPREADSHEET_LANDSCAPE = "集計表(横)";
        internal static readonly string REG_KEY_SPREADSHEET = "SpreadSheet";
        internal static readonly string REG_KEY_SPREADSHEET_LANDSCAPE = "SpreadSheetLandscape";
        internal static readonly string SIZE_SEPARATOR = ",";
        internal static string REG_NAME_PRINTERNAME => global::w.ac.REG_NAME_PRINTERNAME;
        internal static string REG_NAME_PAPERNAME => global::w.ac.REG_NAME_PAPERNAME;
        internal static string REG_NAME_PAPERSIZE => global::w.ac.REG_NAME_PAPERSIZE;
        internal static string REG_NAME_LANDSCAPE => global::w.ac.REG_NAME_LANDSCAPE;
        internal static string REG_NAME_SOURCENAME => global::w.ac.REG_NAME_SOURCENAME;
        internal static string REG_NAME_COLOR => global::w.ac.REG_NAME_COLOR;
        internal static string PATH_MANUAL_DIR => global::w.ac.PATH_MANUAL_DIR;
    }
}
