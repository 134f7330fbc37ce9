using System.Windows.Forms;

namespace EvviZo
{
	/// <summary>
	/// 共有の値 (DialogEkartePvnt_AddSpec / _CeritPrint が読む名前): Shared はクリップボード
	/// </summary>
	internal static class GlobalVariables
	{
		internal static class Shared
		{
			// クリップボードの文字列 (無ければ空)
			internal static object GetText()
			{
				return Clipboard.ContainsText() ? Clipboard.GetText() : "";
			}
		}
	}
}
