using System;

namespace w
{
	// Members of w.e used by the accounting screen (FormAccount) and the karte billing (DialogEkarteAccont).
	// They have no body in this tree yet; they refuse until written from their callers.
	static partial class e
	{
		// FormAccount.4.cs:1185 (LoadMasterData)
		internal static void c()
		{
			throw new NotSupportedException("w.e.c");
		}

		// FormAccount.4.cs:1216 (ReturnToHome): a notice shown for the screen being left goes away with it, as on the
		// other screens' way back (h).
		internal static void b()
		{
			BeforeModeChange();
		}

		// FormAccount.4.cs:1217 (ReturnToHome), FormAccount.7.Designer.cs:333 (the sub display's colours): a second
		// screen, the customer's, is connected.
		internal static bool xhn()
		{
			return System.Windows.Forms.Screen.AllScreens.Length > 1;
		}

		// FormAccount.4.cs:1219 (ReturnToHome): the sub displays the accounting showed close.
		internal static void d()
		{
			System.Windows.Forms.FormCollection forms = System.Windows.Forms.Application.OpenForms;
			for (int i = forms.Count - 1; i >= 0; i--)
			{
				if (forms[i] is EvviZo.DialogSubDispMini)
				{
					forms[i].Close();
				}
			}
		}

		// FormAccount.7.Designer.cs:315 (a value sent on)
		internal static void xhr(string value)
		{
			throw new NotSupportedException("w.e.xhr");
		}

		// FormAccount.7.cs:718 (the customer display text)
		internal static void xgp(string view)
		{
			throw new NotSupportedException("w.e.xgp");
		}

		// FormAccount.7.cs:719 (after xgp)
		internal static void Q()
		{
			throw new NotSupportedException("w.e.Q");
		}

		// FormAccount.8.Designer.cs:693 (CheckSetting)
		internal static bool xio(int number, string value)
		{
			throw new NotSupportedException("w.e.xio");
		}

		// FormAccount.6.cs:535-561, DialogEkarteAccont.cs:2308-2314 (the text of a byte array up to a break position)
		internal static object GetStrPosFromByteAry(byte[] bytes, int position)
		{
			throw new NotSupportedException("w.e.GetStrPosFromByteAry");
		}

		// DialogEstimate.cs:2966 (which names w.e CommonFunc): the rounding of an outer tax amount, as FormAccount.woo rounds it.
		internal static decimal fnk_hasu_edit(decimal tax)
		{
			return EvviZo.FormAccount.woo(tax);
		}

		// w/ae.3.cs:486-487 (the key of a record written by the command)
		internal static string a(System.Data.SqlClient.SqlCommand command, int id)
		{
			throw new NotSupportedException("w.e.a(SqlCommand, int)");
		}

		// w/ae.3.cs:490 (are the keys still free)
		internal static bool rqu(System.Collections.Generic.List<string> keys)
		{
			throw new NotSupportedException("w.e.rqu(List<string>)");
		}
	}
}
