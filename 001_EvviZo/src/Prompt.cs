using System;

namespace EvviZo
{
	/// <summary>
	/// The date formats FormCustInfo___.cs writes into a sales row's spec text, named by their pattern. The one with
	/// separators (PROMPT_YYYY_MM_DD) names no separator; it refuses until written from its callers.
	/// </summary>
	internal static class Prompt
	{
		internal const string PROMPT_YYYYMMDD = "yyyyMMdd";
		internal const string PROMPT_YYMMDD = "yyMMdd";
		internal const string PROMPT_YYYYMM = "yyyyMM";

		internal static string PROMPT_YYYY_MM_DD { get { throw new NotSupportedException("Prompt.PROMPT_YYYY_MM_DD"); } }
	}
}
