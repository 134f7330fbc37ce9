namespace w
{
	// The name the e-karte's print dialogs (FormPrintSettingCertificate, DialogPrintSettingBloodCerti) use for the whole staff list.
	internal static partial class ag
	{
		internal static string[] w()
		{
			return GetStaffs();
		}

		// The name FormPrintSettingKensaGraph uses for the list its approver combo offers besides the director and the veterinarians: the whole staff.
		internal static string[] getEmbryos()
		{
			return GetStaffs();
		}
	}
}
