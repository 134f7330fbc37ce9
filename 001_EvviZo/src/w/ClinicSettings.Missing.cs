namespace w
{
	// Members the screens call whose work no piece of w.ClinicSettings holds: each throws NotSupportedException with its name.
	// The comments name the callers.
	internal static partial class ClinicSettings
	{
		// The e-karte screen (FormConsultHistory): m_blnMastersChanged is set when the masters changed since the karte last read them
		// (CheckMastersChanged checks; the karte clears it after reloading).
		internal static bool m_blnMastersChanged;

		internal static void CheckMastersChanged()
		{
			throw new System.NotSupportedException("w.ClinicSettings.CheckMastersChanged");
		}

		internal static int[] a(string key)
		{
			throw new System.NotSupportedException("w.ClinicSettings.a(string)");
		}

		// Master loads of FormAccount.LoadMasterData and w.SalesEntryForm.LoadMasterData.
		internal static void rsz()
		{
			throw new System.NotSupportedException("w.ClinicSettings.rsz");
		}

		internal static void rta()
		{
			throw new System.NotSupportedException("w.ClinicSettings.rta");
		}

		internal static void J()
		{
			throw new System.NotSupportedException("w.ClinicSettings.J");
		}

		internal static void O()
		{
			throw new System.NotSupportedException("w.ClinicSettings.O");
		}

		internal static void L()
		{
			throw new System.NotSupportedException("w.ClinicSettings.L");
		}

		internal static void W()
		{
			throw new System.NotSupportedException("w.ClinicSettings.W");
		}

		// FormAccount.wnf (a setting checked with IsUseCardReaderF4)
		internal static bool xka()
		{
			throw new System.NotSupportedException("w.ClinicSettings.xka");
		}

		// The texts of the accounting print and the journal tool launch (which names w.ClinicSettings
		// cls_Glb); those of the insurance calculation's message are written.
		internal static string const_Landscape { get { throw new System.NotSupportedException("w.ClinicSettings.const_Landscape"); } }
		internal static string const_Color { get { throw new System.NotSupportedException("w.ClinicSettings.const_Color"); } }
		internal static string const_vbInformation { get { return "情報"; } }
		internal static string const_RenewaSigaiSosin890 { get { throw new System.NotSupportedException("w.ClinicSettings.const_RenewaSigaiSosin890"); } }
		internal static string const_RenewaSsLogFolderGenzaiHozonchu { get { throw new System.NotSupportedException("w.ClinicSettings.const_RenewaSsLogFolderGenzaiHozonchu"); } }
		internal static string const_RenewaSsLogFolderGenArea { get { throw new System.NotSupportedException("w.ClinicSettings.const_RenewaSsLogFolderGenArea"); } }
		internal static string const_RenewaSsInsert { get { throw new System.NotSupportedException("w.ClinicSettings.const_RenewaSsInsert"); } }
		internal static string const_RenewaSsSousin { get { throw new System.NotSupportedException("w.ClinicSettings.const_RenewaSsSousin"); } }
		// FormAccount.D: the head of the message when the insurance calculation result cannot be shown.
		internal static string const_RenewaSsInsCutsol { get { return "保険の計算結果を表示できません。"; } }
		internal static string const_RenewaSsErrOsErrorRenewaHimoto { get { throw new System.NotSupportedException("w.ClinicSettings.const_RenewaSsErrOsErrorRenewaHimoto"); } }
		internal static string const_RenewaAaaBbbMakeNuri { get { throw new System.NotSupportedException("w.ClinicSettings.const_RenewaAaaBbbMakeNuri"); } }
		internal static string const_RenewaAaaBbbMikanNuri { get { throw new System.NotSupportedException("w.ClinicSettings.const_RenewaAaaBbbMikanNuri"); } }
		internal static string const_Shiwake7Exe { get { throw new System.NotSupportedException("w.ClinicSettings.const_Shiwake7Exe"); } }
		internal static string const_Shiwake7ParamConn { get { throw new System.NotSupportedException("w.ClinicSettings.const_Shiwake7ParamConn"); } }

		// ae.setKyakutyakunKubun (the special order view the sales entry reads)
		internal static string SPECIAL_ORDER_VIEW { get { throw new System.NotSupportedException("w.ClinicSettings.SPECIAL_ORDER_VIEW"); } }

		// ae.wjh (a setting checked before the sale is loaded)
		internal static bool q()
		{
			throw new System.NotSupportedException("w.ClinicSettings.q");
		}

		// The DM screen (FormDM).
		// FormDM.bp (after J)
		internal static void D()
		{
			throw new System.NotSupportedException("w.ClinicSettings.D");
		}

		// FormDM.ApplyPostCardLayout (a page header field shown or not)
		internal static bool K()
		{
			throw new System.NotSupportedException("w.ClinicSettings.K");
		}

		// FormDM.SetHeadingPhrase, FormDM.SetHeadingText (two kind names for the print headings)
		internal static string[] c()
		{
			throw new System.NotSupportedException("w.ClinicSettings.c");
		}

		// FormDM.SetBodyText (kind names for the print headings)
		internal static string[] x()
		{
			throw new System.NotSupportedException("w.ClinicSettings.x");
		}
	}
}
