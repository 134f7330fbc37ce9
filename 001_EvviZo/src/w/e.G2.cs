using System;

namespace w
{
	// Members of w.e used by the customer and card screens.
	static partial class e
	{
		// Text of an ABS1231.DLL return code.
		internal static object xfx(int code)
		{
			return global::w.v.getDecordDLLReturnCode(ref code);
		}

		// The label-width shortening of ә.υ under its readable name.
		internal static string GetAjustLengthString(string text, System.Windows.Forms.Label label)
		{
			return ә.υ(text, label);
		}
	}
}
