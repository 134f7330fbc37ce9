/*
 * Display strings for the insurance-claim online message dialog and its PDF manual button.
 */
namespace EvviZo
{
	/// <summary>
	/// 保険請求まわりのダイアログ (DialogInsRezeptAnicomOnlineMsg) の表示文字列。
	/// </summary>
	internal static class ResourceText
	{
		internal static readonly string PdfViewerNotFound = "PDFを表示するアプリケーションが見つかりません。";
		internal static readonly string AnicomOnlineManualFileName = "AnicomOnline.pdf";
		internal static readonly string ManualNotFoundPrefix = "マニュアルが見つかりません。\r\n";
		/// <summary>
		/// Starts a new line and opens a bracket that ManualNotFoundSuffix closes, so text placed
		/// between the two reads in brackets on its own line.
		/// </summary>
		internal static readonly string ManualNotFoundMiddle = "\r\n(";
		internal static readonly string ManualNotFoundSuffix = ")";
		internal static readonly string ManualCaption = "マニュアル";
		internal static readonly string ErrorMessagePrefix = "エラーが発生しました。\r\n";
		internal static readonly string ErrorCaption = "エラー";
		internal static readonly string PdfButtonText = "PDF";
	}
}
