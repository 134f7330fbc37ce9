namespace w
{
	// Members of w.ag used by the e-karte screen (FormConsultHistory).
	internal static partial class ag
	{
		// Set when the masters changed since the karte last read them (xkw checks; the karte
		// clears it after reloading).
		internal static bool rsw;

		// The members below have no body in this tree yet; they refuse until written from their
		// callers.
		internal static void xkw()
		{
			throw new System.NotSupportedException("w.ag.xkw");
		}

		internal static int[] a(string key)
		{
			throw new System.NotSupportedException("w.ag.a(string)");
		}
	}
}
