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

		// The links below hand a customer or pet to an outside program (CR / lab / shop links);
		// their file layouts are not in this tree.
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

		// The CR link (ag.xis) for every karte added at once, as FormCustInfo sends one (xfb).
		internal static void a(List<string> karte_nos)
		{
			foreach (string karte_no in karte_nos)
			{
				xfb(karte_no);
			}
		}

		// The reception's names for HasVisitMemo and ShowVisitMemoList: a customer with visit
		// memos gets the memo list when a visit is added.
		internal static bool F(int customer_id)
		{
			return HasVisitMemo(customer_id);
		}

		internal static void xin(int customer_id)
		{
			ShowVisitMemoList(customer_id);
		}

		// INSERT of a new customer / pet (the caller appends the id query); the same statements
		// as FormReceptionEpark.BuildInsertCustomerSql / BuildInsertPetSql, stamped with now.
		internal static string xhe(System.Data.SqlClient.SqlCommand cmd, string cust_no, string cust_name_family, string cust_name_first, string now)
		{
			cmd.Parameters.Clear();
			System.Text.StringBuilder sb = new System.Text.StringBuilder();
			sb.Append(((string)global::g.kk.zej()) + ac.TBL_CUSTDATA);
			foreach (object part in new object[] { global::g.kk.aarv(), global::g.kk.zgb(), global::g.kk.aarw(), global::g.kk.aarx(), global::g.kk.aary(), global::g.kk.aarz(), global::g.kk.aasa(), global::g.kk.aasb(), global::g.kk.aasc(), global::g.kk.aasd(), global::g.kk.aase(), global::g.kk.aasf(), global::g.kk.aasg(), global::g.kk.aash(), global::g.kk.aasi(), global::g.kk.aasj(), global::g.kk.aask(), global::g.kk.aasl(), global::g.kk.aasm(), global::g.kk.aasn(), global::g.kk.aaso(), global::g.kk.aasp(), global::g.kk.aasq(), global::g.kk.aasr(), global::g.kk.aass(), global::g.kk.aast(), global::g.kk.aasu(), global::g.kk.aasv(), global::g.kk.aasw(), global::g.kk.aasx(), global::g.kk.aasy(), global::g.kk.aasz(), global::g.kk.aata(), global::g.kk.aatb(), global::g.kk.aatc(), global::g.kk.zfh() })
			{
				sb.Append((string)part);
			}
			sb.Append("@clinic_no");
			sb.Append(((string)global::g.kk.zfi()) + "@cust_no" + ((string)global::g.kk.ydw()));
			sb.Append(((string)global::g.kk.zfi()) + "@cust_name_family" + ((string)global::g.kk.ydw()));
			sb.Append(((string)global::g.kk.zfi()) + "@cust_name_first" + ((string)global::g.kk.ydw()));
			cmd.Parameters.AddWithValue("@clinic_no", GetClinicNo());
			cmd.Parameters.AddWithValue("@cust_no", cust_no ?? "");
			cmd.Parameters.AddWithValue("@cust_name_family", cust_name_family ?? "");
			cmd.Parameters.AddWithValue("@cust_name_first", cust_name_first ?? "");
			cmd.Parameters.AddWithValue("@now", now ?? "");
			for (int col = 0; col < 30; col++)
			{
				sb.Append((string)global::g.kk.zhq());
			}
			sb.Append(((string)global::g.kk.zfi()) + "@now" + ((string)global::g.kk.ydw()));
			sb.Append((string)global::g.kk.ytg());
			sb.Append(((string)global::g.kk.agrg()) + ac.TBL_CUSTDATA + ((string)global::g.kk.agrh()));
			return sb.ToString();
		}

		internal static string a(System.Data.SqlClient.SqlCommand cmd, int customer_id, string karte_no, string pet_name, string now)
		{
			string cust_no = karte_no.Split('-')[0];
			cmd.Parameters.Clear();
			cmd.Parameters.AddWithValue("@customer_id", customer_id);
			cmd.Parameters.AddWithValue("@cust_no", cust_no);
			cmd.Parameters.AddWithValue("@karte_no", karte_no);
			cmd.Parameters.AddWithValue("@pet_name", pet_name ?? "");
			cmd.Parameters.AddWithValue("@now", now ?? "");
			string SQL = ((string)global::g.kk.zej()) + ac.TBL_PETDATA;
			foreach (object part in new object[] { global::g.kk.aarr(), global::g.kk.zgb(), global::g.kk.zge(), global::g.kk.zgf(), global::g.kk.aars(), global::g.kk.zgg(), global::g.kk.aaru(), global::g.kk.zfh() })
			{
				SQL = SQL + ((string)part);
			}
			SQL = SQL + "@customer_id";
			SQL = SQL + ((string)global::g.kk.zfi()) + "@cust_no" + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + "@karte_no" + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + "@pet_name" + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zhq());
			SQL = SQL + ((string)global::g.kk.zhq());
			SQL = SQL + ((string)global::g.kk.zfi()) + "@now" + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.ytg());
			SQL = SQL + ((string)global::g.kk.agrg()) + ac.TBL_PETDATA + ((string)global::g.kk.agrh());
			return SQL;
		}

		// Starts the reminder tool (its path is rqi).
		internal static void rqx()
		{
			System.Diagnostics.Process.Start(rqi);
		}
	}
}
