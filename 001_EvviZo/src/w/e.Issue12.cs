using System;

namespace w
{
	// Members of w.e used by the DM screen (FormDM) and the sales spreadsheet (FormSpreadsheet). btnResetColor has no
	// body in this tree yet; it refuses until written from its callers.
	static partial class e
	{
		// FormDM.7.Designer.cs:655: the date a period box holds, written out in full; "" when it holds no date.
		internal static string x(string text)
		{
			return Microsoft.VisualBasic.Information.IsDate(text) ? Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(text).ToString("yyyy/MM/dd") : "";
		}

		// FormSpreadsheet.3.cs:40 (which names w.e GradButton): the gradient buttons back to their normal colours.
		internal static void btnResetColor()
		{
			throw new NotSupportedException("w.e.btnResetColor");
		}
	}
}
