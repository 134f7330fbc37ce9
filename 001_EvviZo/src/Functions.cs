namespace EvviZo
{
	/// <summary>
	/// 日付表示の共通関数
	/// </summary>
	internal static partial class Functions
	{
		/// <summary>
		/// 短い日付と曜日 (例: 12/15(火))
		/// </summary>
		internal static string GetShortDateWeekString(System.DateTime date)
		{
			return date.ToString("M/d") + "(" + date.ToString("ddd", new System.Globalization.CultureInfo("ja-JP")) + ")";
		}
	}
}
