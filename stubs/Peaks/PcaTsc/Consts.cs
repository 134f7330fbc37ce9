// Stand-in for PCA.TSC.Kon7.Tools (vendor SDK): the date layout constant EvviZo's
// _ShinchokuClosing_MiniView formats accepted dates with (an eight-digit day number).
namespace PCA.TSC.Kon7.Tools.Calendar
{
    public static class Consts
    {
        public static class DateFormat
        {
            public const string EIGHT_DAYNUM = "yyyyMMdd";
        }
    }
}
