namespace EvviZo
{
	/// <summary>
	/// The date formats FormCustInfo.SalesSpecText.cs writes into a sales row's spec text, named by their pattern; the one with
	/// separators uses the date separator of the program's other dates.
	/// </summary>
	internal static class Prompt
	{
		internal const string PROMPT_YYYYMMDD = "yyyyMMdd";
		internal const string PROMPT_YYMMDD = "yyMMdd";
		internal const string PROMPT_YYYYMM = "yyyyMM";

		internal const string PROMPT_YYYY_MM_DD = "yyyy/MM/dd";
	}
}
