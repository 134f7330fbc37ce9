/*
 * Holds nine pairs of string constants for inspection and radiology printing: a Japanese label
 * shown on screen and an ASCII key. All members are const, so each caller gets a copy of the text
 * when it is compiled, and changing a value means rebuilding the code that uses it.
 */
namespace EvviZo
{
	/// <summary>
	/// 検査関係の印刷物: 画面に出す名前と、選ばれた印刷物を呼び出し元へ返す名前 (FormPrintSettingKensa)
	/// </summary>
	internal static class ALL
	{
		//検査結果詳細印刷
		internal const string typical_kensa_detail_print_name = "検査結果詳細印刷";
		/// <summary>
		/// Each key's value is its field name without the typical_ prefix, and its label sits in
		/// the field of the same name plus _name. For example, typical_houshasen_print holds
		/// "houshasen_print" beside typical_houshasen_print_name. A new pair should keep both
		/// rules.
		/// </summary>
		internal const string typical_kensa_detail_print = "kensa_detail_print";
		//検査結果印刷
		internal const string typical_kensa_print_name = "検査結果印刷";
		internal const string typical_kensa_print = "kensa_print";
		//外注検査結果印刷
		internal const string typical_gaichu_kensa_print_name = "外注検査結果印刷";
		internal const string typical_gaichu_kensa_print = "gaichu_kensa_print";
		//検査受付票印刷
		internal const string typical_kensa_ukeharai_name = "検査受付票印刷";
		internal const string typical_kensa_ukeharai = "kensa_ukeharai";
		//外注検査受付票印刷
		internal const string typical_gaichu_kensa_ukeharai_name = "外注検査受付票印刷";
		internal const string typical_gaichu_kensa_ukeharai = "gaichu_kensa_ukeharai";
		//検査デフォ変更
		internal const string typical_kensa_default_change_name = "検査デフォルト変更";
		internal const string typical_kensa_default_change = "kensa_default_change";
		//放射線検査情報印刷
		internal const string typical_houshasen_print_name = "放射線検査情報印刷";
		internal const string typical_houshasen_print = "houshasen_print";
		//放射線読影印刷
		internal const string typical_houshasen_yomishou_print_name = "放射線読影印刷";
		internal const string typical_houshasen_yomishou_print = "houshasen_yomishou_print";
		//放射線操作日誌
		internal const string typical_houshasen_souzanisshi_print_name = "放射線操作日誌";
		internal const string typical_houshasen_souzanisshi_print = "houshasen_souzanisshi_print";
	}
}
