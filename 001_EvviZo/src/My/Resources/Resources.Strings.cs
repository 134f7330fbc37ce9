namespace EvviZo.My.Resources
{
	// Readable string entries of the resources, grouped by the screens that read them.
	internal sealed partial class Resources
	{
		// Readable entries the B6 form order dialog reads (DialogB6Order).
		internal static string FONT_MAIN {
			get { return "Yu Gothic UI"; }
		}

		internal static string FONT_DEFAULT {
			get { return "MS UI Gothic"; }
		}

		internal static string B6_ORDER_TITLE {
			get { return "B6用紙の注文"; }
		}

		internal static string B6_ORDER_BTN_PRINT {
			get { return "注文書を印刷する"; }
		}

		internal static string B6_ORDER_BTN_WEB {
			get { return "Webで注文する"; }
		}

		internal static string B6_ORDER_BTN_CANCEL {
			get { return "キャンセル"; }
		}

		internal static string B6_ORDER_XLSX_FILE {
			get { return "B6Order.xlsx"; }
		}

		// Readable entries the e-karte's diagnosis list reads (DialogDiagnosisList): the master tables of the
		// general and Anicom diagnosis categories and names, as ValdaVik's ClsConst.Values.vb names them.
		internal static string sql019 {
			get { return "MST_DIAG_NAME_GENERAL"; }
		}

		internal static string sql020 {
			get { return "MST_DIAG_CAT_ANICOM"; }
		}

		internal static string sql021 {
			get { return "MST_DIAG_CAT_GENERAL"; }
		}

		internal static string sql022 {
			get { return "MST_DIAG_NAME_ANICOM"; }
		}

		// Titles and messages of the filaria-exam and stool-exam dialogs.
		internal static string title_fila_exam {
			get { return "フィラリア検査"; }
		}

		internal static string title_fila_exam_old {
			get { return "フィラリア検査 (過去の結果)"; }
		}

		internal static string DIALOG_BEN_EXAM_ADD_EDIT_TITLE_NEW {
			get { return "便検査 登録"; }
		}

		internal static string DIALOG_BEN_EXAM_ADD_EDIT_TITLE_EDIT {
			get { return "便検査 編集"; }
		}

		internal static string DIALOG_BEN_EXAM_ADD_EDIT_STR_FOR_EDIT {
			get { return "便検査の結果を変更します。よろしいですか？"; }
		}

		// The value saved for a result with no button checked.
		internal static string DIALOG_BEN_EXAM_ADD_EDIT_SRB_NAN {
			get { return ""; }
		}

		// Readable entries the accounting dialogs read (DialogSalesEditCerti_Old: opening the manual PDF).
		internal static string ErrPDFGetAdobe {
			get { return "PDFファイルを表示するソフト (Adobe Reader など) がインストールされていません。"; }
		}

		internal static string ErrPDFFileNoExist {
			get { return "PDFファイルが見つかりません。\r\n"; }
		}

		internal static string ErrFileNo2 {
			get { return "\r\n("; }
		}

		internal static string ErrAppEnd {
			get { return ")\r\n処理を中断します。"; }
		}

		internal static string ApplicationName {
			get { return System.Windows.Forms.Application.ProductName; }
		}

		// Readable entries the spreadsheet print dialog reads (DialogPrintSettingSpreadSheet: progress message and its dots).
		internal static string label66 {
			get { return "印刷データ作成中"; }
		}

		internal static string label67 {
			get { return "."; }
		}
	}
}
