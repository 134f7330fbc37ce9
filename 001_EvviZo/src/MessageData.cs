/*
 * Japanese message pieces and dialog captions kept as static readonly strings, several shaped to
 * be joined with a path, ID or other piece: a leading \r\n starts the piece on a new line after
 * what precedes it, and a trailing one pushes whatever follows onto the next line.
 */
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	/// <summary>
	/// The readable names FormConsultHistory's karte page (MakeExamDataReport, PathDirectProcessing …) reads (its own resource table).
	/// </summary>
	internal static class MessageData
	{
		internal static readonly string MsgAnpwebCopyErrTitle = "公開ファイルのコピーエラー";
		internal static readonly string MsgAnpwebErrTitle = "公開フォルダーのエラー";
		internal static readonly string MsgCautionTitle = "注意";
		internal static readonly string MsgCheckupResult = "健康診断結果";
		internal static readonly string MsgErr = "エラー";
		/// <summary>
		/// Starts with \r\n, so after a path it reads as its own line.
		/// </summary>
		internal static readonly string MsgExistingPathDetectionCancel = "\r\nが見つからないため、処理を中止します。";
		internal static readonly string MsghkfrAppTitle = "ファイルを開く";
		internal static readonly string msgAuthorityFail = "\r\nに書き込む権限がありません。";
		/// <summary>
		/// Ends in a full-width colon with no space, so an appended ID sits directly after it.
		/// </summary>
		internal static readonly string msgBenExamDataDoesNotExist = "便検査のデータがありません。ID：";
		internal static readonly string msgContactAdmin = "\r\nシステム管理者に連絡してください。";
		internal static readonly string msgFailCopyAnpwebFile = "公開フォルダーへファイルをコピーできませんでした。\r\n";
		internal static readonly string msgFailDetectAnpwebFolder = "公開フォルダー：";
		internal static readonly string msgFailSearchImageJpg = "画像を表示できませんでした。\r\n";
		internal static readonly string msgFileDoesnotExist = "ファイルがありません：";
		internal static readonly string msgInvalidAnpwebUrl = "公開フォルダーが設定されていません。";
		internal static readonly string msgNyoExamDataDoesNotExist = "尿検査のデータがありません。";
		internal static readonly string msgXrayFileDoesnotExist = "レントゲンのファイルがありません：";
	}
}
