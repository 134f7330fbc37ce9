namespace w
{
	/// <summary>
	/// The SQL pieces of the reminder date queries that w.EtcFunction (the customer display and the reminder/coupon texts)
	/// builds: the pet's reservations, vaccines, filaria and flea preventions whose due date (CHDT, or RECHDT for a
	/// pet that came again) is today or later, earliest first.
	/// </summary>
	internal static class Res_SQL
	{
		internal const string SELECT_FROM = "SELECT * FROM ";
		internal const string SELECT_FROM_VACCINE = "SELECT * FROM ";
		internal const string SELECT_FROM_FILARIA = "SELECT * FROM ";
		internal const string SELECT_FROM_NOMI = "SELECT * FROM ";
		// The reservations of the pet's karte number; the number and its closing quote follow.
		internal const string WHERE_KBalseojubsuba = " WHERE karte_no = '";
		internal const string AND_CHDT = " AND CHDT >= '";
		internal const string AND_CHDT_VACCINE = " AND CHDT >= '";
		internal const string AND_CHDT_FILARIA = " AND CHDT >= '";
		internal const string AND_CHDT_NOMI = " AND CHDT >= '";
		internal const string AND_RECHDT = " AND RECHDT >= '";
		internal const string AND_RECHDT_VACCINE = " AND RECHDT >= '";
		internal const string AND_RECHDT_FILARIA = " AND RECHDT >= '";
		internal const string AND_RECHDT_NOMI = " AND RECHDT >= '";
		internal const string ORDER_BY = " ORDER BY CHDT";
		internal const string ORDER_BY_VACCINE = " ORDER BY CHDT";
		internal const string ORDER_BY_FILARIA = " ORDER BY CHDT";
		internal const string ORDER_BY_NOMI = " ORDER BY CHDT";
	}
}
