namespace EvviZo.My.Resources
{
	// Readable entries the e-karte's diagnosis list reads (DialogDiagnosisList): the master tables of the
	// general and Anicom diagnosis categories and names, as ValdaVik's W/ClsConst.Values.vb names them.
	internal sealed partial class Resources
	{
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
	}
}
