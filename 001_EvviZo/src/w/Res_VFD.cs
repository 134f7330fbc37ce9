namespace w
{
	/// <summary>
	/// The customer display text that w.EtcFunction shows when the display program ends with "not supported".
	/// </summary>
	internal static class Res_VFD
	{
		internal const string MSG1 = "お使いのカスタマーディスプレイはこの表示に対応していません。";
	}
}
