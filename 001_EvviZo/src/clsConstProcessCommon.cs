namespace EvviZo
{
	/// <summary>
	/// はがき印刷 (DialogPrintSettingPostCard) の登録値名・処理ログ・メッセージ。登録値名は w.ac の定数。
	/// </summary>
	internal static class clsConstProcessCommon
	{
		internal static readonly string REG_NAME_PRINTERNAME = global::w.ac.REG_NAME_PRINTERNAME;
		internal static readonly string REG_NAME_PAPERNAME = global::w.ac.REG_NAME_PAPERNAME;
		internal static readonly string REG_NAME_PAPERSIZE = global::w.ac.REG_NAME_PAPERSIZE;
		internal static readonly string REG_NAME_LANDSCAPE = global::w.ac.REG_NAME_LANDSCAPE;
		internal static readonly string REG_NAME_SOURCENAME = global::w.ac.REG_NAME_SOURCENAME;
		internal static readonly string REG_NAME_COLOR = global::w.ac.REG_NAME_COLOR;
		internal static readonly string REPORT_NAME_NONPAPERBILL_PRINTED_START_TIME = "はがき印刷 開始";
		internal static readonly string REPORT_NAME_NONPAPERBILL_REPORT_START = "はがき印刷 帳票作成開始";
		internal static readonly string REPORT_NAME_NONPAPERBILL_PRINT_START = "はがき印刷 印刷開始";
		internal static readonly string REPORT_NAME_NONPAPERBILL_PRINT_END = "はがき印刷 印刷終了";
		internal static readonly string REPORT_NAME_NONPAPERBILL_REPORT_END = "はがき印刷 帳票作成終了";
		internal static readonly string MESSAGE_NONPAPERBILL_PRINTED_FAILED = "印刷に失敗しました。\r\n";
		internal static readonly string TITLE_NONPAPERBILL_PRINTED_FAILED = "印刷エラー";
	}
}
