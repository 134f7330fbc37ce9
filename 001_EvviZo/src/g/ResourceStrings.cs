namespace g
{
    /// <summary>
    /// The hidden-string table under the name FormSpreadsheet.ExportExcel gives it (global::g.ResourceStrings):
    /// the same table as kk (elsewhere the alias ResourceStrings = g.kk), its accessors typed string as that
    /// method uses them.
    /// </summary>
    internal static class ResourceStrings
    {
        internal static string aauo()
        {
            return (string)kk.aauo();
        }

        internal static string aaur()
        {
            return (string)kk.aaur();
        }

        internal static string aauv()
        {
            return (string)kk.aauv();
        }

        internal static string aayt()
        {
            return (string)kk.aayt();
        }

        internal static string aayu()
        {
            return (string)kk.aayu();
        }

        internal static string aayv()
        {
            return (string)kk.aayv();
        }

        internal static string abin()
        {
            return (string)kk.abin();
        }

        internal static string aebj()
        {
            return (string)kk.aebj();
        }

        internal static string aebk()
        {
            return (string)kk.aebk();
        }

        internal static string aebl()
        {
            return (string)kk.aebl();
        }

        internal static string aebm()
        {
            return (string)kk.aebm();
        }

        internal static string aebn()
        {
            return (string)kk.aebn();
        }

        internal static string aebo()
        {
            return (string)kk.aebo();
        }

        internal static string aebp()
        {
            return (string)kk.aebp();
        }

        internal static string aebq()
        {
            return (string)kk.aebq();
        }

        internal static string aebr()
        {
            return (string)kk.aebr();
        }

        internal static string aebs()
        {
            return (string)kk.aebs();
        }

        internal static string aebt()
        {
            return (string)kk.aebt();
        }

        internal static string aebu()
        {
            return (string)kk.aebu();
        }

        internal static string aebv()
        {
            return (string)kk.aebv();
        }

        internal static string aebw()
        {
            return (string)kk.aebw();
        }

        internal static string yge()
        {
            return (string)kk.yge();
        }

        internal static string yif()
        {
            return (string)kk.yif();
        }

        internal static string ylh()
        {
            return (string)kk.ylh();
        }

        internal static string yly()
        {
            return (string)kk.yly();
        }

        internal static string ypq()
        {
            return (string)kk.ypq();
        }

        internal static string zaf()
        {
            return (string)kk.zaf();
        }
    }
}
