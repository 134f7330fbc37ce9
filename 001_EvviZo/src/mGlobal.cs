using System;

namespace EvviZo
{
	/// <summary>
	/// The login state and the terminal name/ID the sales export writes into its file header (FormSpreadsheet.out_syna).
	/// They throw NotSupportedException.
	/// </summary>
	internal static class mGlobal
	{
		internal static bool hasLogin()
		{
			throw new NotSupportedException("mGlobal.hasLogin");
		}

		internal static string getPCTNM()
		{
			throw new NotSupportedException("mGlobal.getPCTNM");
		}

		internal static string getPCTID()
		{
			throw new NotSupportedException("mGlobal.getPCTID");
		}
	}
}
