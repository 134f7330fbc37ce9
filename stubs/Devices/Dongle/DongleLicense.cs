// Stands in for the maker's USB licence dongle (key device and its library), which this machine lacks.
// No dongle is ever found: the licence checks answer "not licensed", and the functions the dongle
// unlocks (F8, F12) do not run.
using AppConst = global::w.ac;

namespace EvviZo
{
	internal static class DongleLicense
	{
		internal static bool IsConnectDongle()
		{
			return false;
		}

		internal static bool CheckLicenseDongle(bool showMessage)
		{
			return false;
		}

		internal static string GetDongleTerminateDate()
		{
			return "";
		}

		internal static AppConst.ProductType GetProductType()
		{
			return AppConst.ProductType.Trial;
		}

		internal static void RunF8Function()
		{
		}

		internal static void RunF12Function()
		{
		}
	}
}
