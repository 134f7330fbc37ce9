namespace EvviZo
{
	// Formats and texts the reservation dialog reads.
	internal static class Program
	{
		// Reservation days, as the calendars give them.
		internal const string DATE_FORMATx = "yyyy/MM/dd";

		// A moment to the second.
		internal const string FORMAT_DATE_TIME_SEC_3 = "yyyy/MM/dd HH:mm:ss";

		// The hint an empty name box shows.
		internal const string kana_hyouji = "フリガナ";
	}
}
