namespace EvviZo
{
	/// <summary>
	/// 印刷設定の保存値の区切り (用紙サイズ「幅 区切り 高さ」)。DialogPrintSettingDm と同じ値を指す。
	/// </summary>
	internal static class clsConstCommon
	{
		internal static readonly string to_level = (string)global::g.kk.zae();
	}
}
