using System;

namespace w
{
	/// <summary>
	/// The readable table of the customer display text that w/e.2.cs (the customer display and the
	/// reminder/coupon texts) reads. Their text is not in this tree; they refuse until written from their callers.
	/// </summary>
	internal static class Res_VFD
	{
		internal static string MSG1 { get { throw new NotSupportedException("Res_VFD.MSG1"); } }
	}
}
