using System;

namespace w
{
	/// <summary>
	/// The readable table of the comparison operator of the visit date condition that w.EtcFunction (the customer display and the
	/// reminder/coupon texts) reads. Their texts are hidden (Korean names): reading one throws NotSupportedException.
	/// </summary>
	internal static class Res_Program
	{
		internal static string 부등호e { get { throw new NotSupportedException("Res_Program.부등호e"); } }
	}
}
