// Stand-in for the maker's PCK7Base and PCK7BaseLib libraries: EvviZo's FormBizRyokinAggr (FormBizRyokinAggr.cs)
// imports both and uses DateValidator.CheckDateMode (a typed date checked, the reason given back) and dc.k_title_error
// (the caption of its error dialogs).
namespace PCK7Base
{
    public static class dc
    {
        public const string k_title_error = "エラー";
    }
}

namespace PCK7BaseLib
{
    public static class DateValidator
    {
        // True when the text reads as a date; else message says why.
        public static bool CheckDateMode(string text, ref string message)
        {
            System.DateTime value;
            if (!string.IsNullOrEmpty(text) && System.DateTime.TryParse(text, System.Globalization.CultureInfo.GetCultureInfo("ja-JP"), System.Globalization.DateTimeStyles.None, out value))
            {
                message = "";
                return true;
            }
            message = "日付が正しくありません。";
            return false;
        }
    }
}
