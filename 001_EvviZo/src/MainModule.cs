namespace EvviZo
{
	/// <summary>
	/// 入力欄の共通処理 (DialogPdfAddEdit が読む名前)
	/// </summary>
	internal static class MainModule
	{
		internal static class Common
		{
			// エンターキーの代わりに送るキー (次の項目へ)
			internal static string GetSendKeyText()
			{
				return "{TAB}";
			}
		}
	}
}
