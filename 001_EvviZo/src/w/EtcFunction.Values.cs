using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
	// Checks and formats of values: karte numbers, typed dates and months, dates and names as the export files write
	// them, tax amounts, device return codes and the items of the web connector's result text.
	static partial class EtcFunction
	{
		// A karte number: digits, with the hyphen between customer and pet number.
		internal static bool IsValidKarteNo(string karte_no)
		{
			if (string.IsNullOrEmpty(karte_no))
			{
				return false;
			}
			bool digit = false;
			foreach (char c in karte_no)
			{
				if (char.IsDigit(c))
				{
					digit = true;
				}
				else if (c != '-')
				{
					return false;
				}
			}
			return digit;
		}

		// A typed date is accepted when it reads as a date; else err says why.
		internal static bool CheckDate(string date_text, ref string err)
		{
			if (Information.IsDate(date_text))
			{
				err = "";
				return true;
			}
			err = "日付が正しくありません。";
			return false;
		}

		// A typed month (year and month) is accepted when it reads as a date; else err says why.
		internal static bool CheckMonth(string month_text, ref string err)
		{
			return CheckDate(month_text, ref err);
		}

		// FormDM.a: the date a period box holds, written out in full; "" when it holds no date.
		internal static string ToFullDate(string text)
		{
			return Microsoft.VisualBasic.Information.IsDate(text) ? Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(text).ToString("yyyy/MM/dd") : "";
		}

		// A date as the VitaCR file writes it (yyyyMMdd); not a date gives "".
		internal static string ToCompactDate(object date)
		{
			if (date == null || !Information.IsDate(date))
			{
				return "";
			}
			return Conversions.ToDate(date).ToString("yyyyMMdd");
		}

		// Half-width katakana for the export files: the long vowel mark and spaces in their
		// half-width forms.
		internal static string NarrowKanaMarks(string text)
		{
			return (text ?? "").Replace('ー', 'ｰ').Replace('－', '-').Replace('　', ' ');
		}

		// A person's name as the export files write it: family and first name with the separator.
		internal static string JoinName(string last_name, string first_name)
		{
			return last_name + (string)global::g.kk.xtr() + first_name;
		}

		// DialogEstimate.fnk_totalRyokin (which names w.EtcFunction CommonFunc): the rounding of an outer tax amount, as FormAccount.RoundOutTax rounds it.
		internal static decimal fnk_hasu_edit(decimal tax)
		{
			return EvviZo.FormAccount.RoundOutTax(tax);
		}

		// Text of an ABS1231.DLL return code.
		internal static object GetCardReturnCodeText(int code)
		{
			return global::w.RewriteCard.getDecordDLLReturnCode(ref code);
		}

		/// <summary>
		/// The value of one item in the web connector's result text: the rest of the first line that
		/// starts with key, without the separator that follows the key. "" when no line has it.
		/// </summary>
		internal static string GetResultValue(string text, string key)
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
