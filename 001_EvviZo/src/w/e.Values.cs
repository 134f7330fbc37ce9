using System;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
	// Members of w.e used by the insurance-claim dialogs.
	static partial class e
	{
		/// <summary>
		/// The value of one item in the web connector's result text: the rest of the first line that
		/// starts with key, without the separator that follows the key. "" when no line has it.
		/// </summary>
		internal static string F(string text, string key)
		{
			if (string.IsNullOrEmpty(text) || string.IsNullOrEmpty(key))
			{
				return "";
			}
			foreach (string line in text.Split(new string[] { "\r\n", "\n", "\r" }, StringSplitOptions.None))
			{
				if (line.StartsWith(key, StringComparison.Ordinal))
				{
					return line.Substring(key.Length).TrimStart('=', ':', '\t', ',').Trim();
				}
			}
			return "";
		}
	}
}
