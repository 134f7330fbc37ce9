namespace EvviZo
{
    /// <summary>
    /// The helper class w.EtcFunction under the name FormBizVisitCount uses.
    /// </summary>
    internal static class TSD_COMMON_FUNCTION
    {
        // Leaving the screen: what every screen does before it hands back (w.EtcFunction.BeforeModeChange).
        internal static void slback()
        {
            global::w.EtcFunction.BeforeModeChange();
        }

        // A typed date: true when it reads as a date, else message says why.
        internal static bool str2cal(string text, ref string message)
        {
            return global::w.EtcFunction.CheckDate(text, ref message);
        }
    }
}
