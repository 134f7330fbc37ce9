using System;
using System.Collections.Generic;

namespace w
{
	// Members of w.e used by the search, reception and reservation screens.
	static partial class e
	{
		// Called before a screen sets a new mode and hides itself.
		internal static void h()
		{
			BeforeModeChange();
		}

		// A notice shown for the screen being left goes away with it.
		internal static void BeforeModeChange()
		{
			EraseNotice();
		}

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

		// The e-karte is a registered-only function.
		internal static bool xhk()
		{
			return CheckLicense(true);
		}

		// The karte the consult history screen opens next.
		internal static void xht(string karte_no)
		{
			global::a.ab.Forms.MDIParentStart.m_karte_no = karte_no;
		}

		// The links below hand a customer or pet to an outside program (CR / lab / shop links,
		// reception follow-ups); their file layouts and SQL are not in this tree.
		internal static void xfr(string cust_no)
		{
			throw new NotSupportedException("xfr");
		}

		internal static void xgb(int customer_id)
		{
			throw new NotSupportedException("xgb");
		}

		internal static void rqu(int pet_id)
		{
			throw new NotSupportedException("rqu");
		}

		internal static void a(List<string> karte_nos)
		{
			throw new NotSupportedException("a(List<string>)");
		}

		internal static void a(int pet_id, int mode)
		{
			throw new NotSupportedException("a(int, int)");
		}

		internal static bool F(int customer_id)
		{
			throw new NotSupportedException("F(int)");
		}

		internal static void xin(int customer_id)
		{
			throw new NotSupportedException("xin");
		}

		// INSERT of a new customer / pet (the caller appends the id query).
		internal static string xhe(string cust_no, string cust_name_family, string cust_name_first, string now)
		{
			throw new NotSupportedException("xhe");
		}

		internal static string a(int customer_id, string karte_no, string pet_name, string now)
		{
			throw new NotSupportedException("a(int, string, string, string)");
		}

		// Starts the reminder tool (its path is rqi).
		internal static void rqx()
		{
			System.Diagnostics.Process.Start(rqi);
		}
	}
}
