namespace EvviZo
{
	/// <summary>
	/// 印刷設定の ON/OFF 値 (向き・カラー)。DialogPrintSettingDm と同じ値 (w.ac/g.kk の表) を指す。
	/// </summary>
	internal static class clsConstJournal
	{
		// ON (横向き・カラー)
		internal static readonly string to_mstat = (string)global::g.kk.abpn();
		// OFF (縦向き・モノクロ)
		internal static readonly string to_echelon = (string)global::g.kk.agun();
	}
}
