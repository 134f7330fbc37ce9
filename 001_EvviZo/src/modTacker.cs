/*
 * Collects the column names, table names, media file extensions and Japanese UI texts used by the
 * consultation-history image list. It also forwards values from w.ac: the treatment data folder,
 * three table names and the connection string. Every member is static readonly, so the forwarded
 * values are read from w.ac when this class is first touched. db_cnn_str keeps the
 * ConnectionString value seen at that moment. Nested classes group the error texts, the
 * extensions, the captions and messages, and two full type-name strings.
 */
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	/// <summary>
	/// The readable names FormConsultHistory's image list (DispImageGrid, SaveFileAs …) reads (its own resource table).
	/// </summary>
	internal static class modTacker
	{
		internal static readonly string CLM_CHARGE_TOT = "charge_tot";
		internal static readonly string CLM_COMPLETE_FLG = "complete_flg";
		internal static readonly string CLM_CONDITION_MEMO = "condition_memo";
		internal static readonly string CLM_CONSULT_ID = "consult_id";
		internal static readonly string CLM_DEL_FLG = "del_flg";
		internal static readonly string CLM_DR_NAME = "dr_name";
		internal static readonly string CLM_FIELD_1 = "field_1";
		internal static readonly string CLM_FIELD_2 = "field_2";
		internal static readonly string CLM_FIELD_3 = "field_3";
		internal static readonly string CLM_FIELD_4 = "field_4";
		internal static readonly string CLM_FIELD_5 = "field_5";
		internal static readonly string CLM_IMAGE = "image";
		internal static readonly string CLM_IMAGE_FILE_NAME = "image_file_name";
		internal static readonly string CLM_IMAGE_TYPE = "image_type";
		internal static readonly string CLM_IMAGE_VIEW_DATE = "image_view_date";
		/// <summary>
		/// The view date, inspector name and condition memo columns each come in three forms:
		/// plain, img_-prefixed and memo_-prefixed. Pick the form the query's table actually uses.
		/// </summary>
		internal static readonly string CLM_IMG_CONDITION_MEMO = "img_condition_memo";
		internal static readonly string CLM_IMG_INSPECTOR_NAME = "img_inspector_name";
		internal static readonly string CLM_IMG_VIEW_DATE = "img_view_date";
		internal static readonly string CLM_INSPECTOR_NAME = "inspector_name";
		internal static readonly string CLM_MEMO_CONDITION_MEMO = "memo_condition_memo";
		internal static readonly string CLM_MEMO_INSPECTOR_NAME = "memo_inspector_name";
		internal static readonly string CLM_MEMO_VIEW_DATE = "memo_view_date";
		internal static readonly string CLM_PATIENT_ID = "patient_id";
		internal static readonly string CLM_PET_TOTAL_TREATMENT_CHARGE = "pet_total_treatment_charge";
		/// <summary>
		/// CLM_RE_DATE, CLM_UPD_DATE and CLM_UP_DATE are three different column names and cannot
		/// stand in for each other.
		/// </summary>
		internal static readonly string CLM_RE_DATE = "re_date";
		internal static readonly string CLM_SEQ = "seq";
		internal static readonly string CLM_TREATMENT_MEMO = "treatment_memo";
		internal static readonly string CLM_UPD_DATE = "upd_date";
		internal static readonly string CLM_UP_DATE = "up_date";
		internal static readonly string CLM_VIEW_DATE = "view_date";
		internal static readonly string PATH_DATA_TREATMENT_DIR = w.ac.PATH_DATA_TREATMENT_DIR;
		/// <summary>
		/// TBL_CONSULT and TBL_TREATMENT_MEMO are literals here, while the other table names come
		/// from w.ac.
		/// </summary>
		internal static readonly string TBL_CONSULT = "TBL_CONSULT";
		internal static readonly string TBL_CONSULT_HISTORY = w.ac.TBL_CONSULT_HISTORY;
		internal static readonly string TBL_IMAGES = w.ac.TBL_IMAGES;
		internal static readonly string TBL_PETDATA = w.ac.TBL_PETDATA;
		internal static readonly string TBL_TREATMENT_MEMO = "TBL_TREATMENT_MEMO";
		internal static readonly string db_cnn_str = w.ac.ConnectionString;

		/// <summary>
		/// STR1, STR3, STR7 and STR9 end in CR LF so a file path can follow on its own line. STR6
		/// starts with CR LF and ends the message with "please check". STR5 and STR8 are message
		/// titles, one for images and one for video.
		/// </summary>
		internal static class CST_FOLDER_ERROR_CONST
		{
			internal static readonly string STR1 = "画像ファイルが見つかりません。\r\n";
			internal static readonly string STR3 = "画像を開けませんでした。\r\n";
			internal static readonly string STR5 = "画像表示エラー";
			internal static readonly string STR6 = "\r\nを確認してください。";
			internal static readonly string STR7 = "動画ファイルが見つかりません。\r\n";
			internal static readonly string STR8 = "動画再生エラー";
			internal static readonly string STR9 = "動画を開けませんでした。\r\n";
		}

		/// <summary>
		/// Each value includes its leading period. Match on the value, not the key name:
		/// IMG_CNSLT_VOICE holds .mpg and IMG_CNSLT_SND holds .m4a.
		/// </summary>
		internal static class CST_IMG_TYPE_CONST
		{
			internal static readonly string IMG_CNSLT = ".jpg";
			internal static readonly string IMG_CNSLT_A = ".avi";
			internal static readonly string IMG_CNSLT_I = ".wav";
			internal static readonly string IMG_CNSLT_L = ".wmv";
			internal static readonly string IMG_CNSLT_M = ".mp4";
			internal static readonly string IMG_CNSLT_MKN = ".mp3";
			internal static readonly string IMG_CNSLT_MOV = ".mov";
			internal static readonly string IMG_CNSLT_PRT = ".wma";
			internal static readonly string IMG_CNSLT_SND = ".m4a";
			internal static readonly string IMG_CNSLT_VOICE = ".mpg";
		}

		/// <summary>
		/// FILE_SAVE and SAVE_FILE hold the same text, and so do ERROR and ERROR_MESSAGE.
		/// SAVE_MESSAGE starts with a space so it can follow a file name, reading "&lt;name&gt;
		/// を保存しました。".
		/// </summary>
		internal static class CST_PUB_NAME_CONST
		{
			internal static readonly string DATA_TYPE = "ファイル *";
			internal static readonly string ERROR = "エラー";
			internal static readonly string ERROR_MESSAGE = "エラー";
			internal static readonly string FILE_SAVE = "名前を付けて保存";
			internal static readonly string FILE_SAVE_MESSAGE = "ファイルを保存できませんでした。\r\n";
			internal static readonly string IMG_MOVIE = "動画";
			internal static readonly string IMG_PICTURE = "画像";
			internal static readonly string IMG_VOICE = "音声";
			internal static readonly string REPLY_MAIL = "メールで返信";
			internal static readonly string SAVE_FILE = "名前を付けて保存";
			internal static readonly string SAVE_MESSAGE = " を保存しました。";
			internal static readonly string SHOW_VIEW_MENU = "を表示";
			internal static readonly string TREATMENT_MEMO = "治療メモ";
		}

		/// <summary>
		/// These are full CLR type names, in the form Type.FullName gives for DateTime and String.
		/// </summary>
		internal static class PublicTypeName
		{
			internal static readonly string SYSTEM_DATETIME = "System.DateTime";
			internal static readonly string SYSTEM_STRING = "System.String";
		}
	}
}
