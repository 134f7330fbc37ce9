using System;

namespace w
{
	// Members of w.e used by the DM screen (FormDM) and the sales spreadsheet (FormSpreadsheet). They have no body in this tree yet; they refuse until
	// written from their callers.
	static partial class e
	{
		// FormDM.7.Designer.cs:655 (the date text of a period box)
		internal static string x(string text)
		{
			throw new NotSupportedException("w.e.x(string)");
		}

		// FormSpreadsheet.3.cs:40 (which names w.e GradButton): the gradient buttons back to their normal colours.
		internal static void btnResetColor()
		{
			throw new NotSupportedException("w.e.btnResetColor");
		}
	}
}
