namespace EvviZo
{
	/// <summary>
	/// 共通の書式 (FormSelectConsultDay が読む名前)
	/// </summary>
	internal static class PubFunctions
	{
		// 日付 (年月日) の短い書式
		internal static string g_DatetimeFormatShort_strcYMD()
		{
			return "yyyy/MM/dd";
		}
	}
}
