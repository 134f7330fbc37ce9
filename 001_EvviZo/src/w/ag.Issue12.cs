namespace w
{
	// Members of w.ag used by the DM screen (FormDM). They have no body in this tree yet; they refuse until
	// written from their callers.
	internal static partial class ag
	{
		// FormDM.7.Designer.cs:109 (bp, after J)
		internal static void D()
		{
			throw new System.NotSupportedException("w.ag.D");
		}

		// FormDM.8.Designer.cs:174 (a page header field shown or not)
		internal static bool K()
		{
			throw new System.NotSupportedException("w.ag.K");
		}

		// FormDM.8.Designer.cs:386-633 (two kind names for the print headings)
		internal static string[] c()
		{
			throw new System.NotSupportedException("w.ag.c");
		}

		// FormDM.8.Designer.cs:506 (kind names for the print headings)
		internal static string[] x()
		{
			throw new System.NotSupportedException("w.ag.x");
		}
	}
}
