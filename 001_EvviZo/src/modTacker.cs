using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	/// <summary>
	/// The readable names FormConsultHistory.17 reads (its own resource table).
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
		internal static readonly string CLM_IMG_CONDITION_MEMO = "img_condition_memo";
		internal static readonly string CLM_IMG_INSPECTOR_NAME = "img_inspector_name";
		internal static readonly string CLM_IMG_VIEW_DATE = "img_view_date";
		internal static readonly string CLM_INSPECTOR_NAME = "inspector_name";
		internal static readonly string CLM_MEMO_CONDITION_MEMO = "memo_condition_memo";
		internal static readonly string CLM_MEMO_INSPECTOR_NAME = "memo_inspector_name";
		internal static readonly string CLM_MEMO_VIEW_DATE = "memo_view_date";
		internal static readonly string CLM_PATIENT_ID = "patient_id";
		internal static readonly string CLM_PET_TOTAL_TREATMENT_CHARGE = "pet_total_treatment_charge";
		internal static readonly string CLM_RE_DATE = "re_date";
		internal static readonly string CLM_SEQ = "seq";
		internal static readonly string CLM_TREATMENT_MEMO = "treatment_memo";
		internal static readonly string CLM_UPD_DATE = "upd_date";
		internal static readonly string CLM_UP_DATE = "up_date";
		internal static readonly string CLM_VIEW_DATE = "view_date";
		internal static readonly string PATH_DATA_TREATMENT_DIR = w.ac.PATH_DATA_TREATMENT_DIR;
		internal static readonly string TBL_CONSULT = Conversions.ToString(ResourceStrings.gybda());
		internal static readonly string TBL_CONSULT_HISTORY = w.ac.TBL_CONSULT_HISTORY;
		internal static readonly string TBL_IMAGES = w.ac.TBL_IMAGES;
		internal static readonly string TBL_PETDATA = w.ac.TBL_PETDATA;
		internal static readonly string TBL_TREATMENT_MEMO = Conversions.ToString(ResourceStrings.gybdb());
		internal static readonly string db_cnn_str = w.ac.ConnectionString;

		internal static class CST_FOLDER_ERROR_CONST
		{
			internal static readonly string STR1 = Conversions.ToString(ResourceStrings.gycaa());
			internal static readonly string STR3 = Conversions.ToString(ResourceStrings.gycab());
			internal static readonly string STR5 = Conversions.ToString(ResourceStrings.gycac());
			internal static readonly string STR6 = Conversions.ToString(ResourceStrings.gycad());
			internal static readonly string STR7 = Conversions.ToString(ResourceStrings.gycae());
			internal static readonly string STR8 = Conversions.ToString(ResourceStrings.gycaf());
			internal static readonly string STR9 = Conversions.ToString(ResourceStrings.gycag());
		}

		internal static class CST_IMG_TYPE_CONST
		{
			internal static readonly string IMG_CNSLT = Conversions.ToString(ResourceStrings.gycah());
			internal static readonly string IMG_CNSLT_A = Conversions.ToString(ResourceStrings.gycai());
			internal static readonly string IMG_CNSLT_I = Conversions.ToString(ResourceStrings.gycaj());
			internal static readonly string IMG_CNSLT_L = Conversions.ToString(ResourceStrings.gycak());
			internal static readonly string IMG_CNSLT_M = Conversions.ToString(ResourceStrings.gycal());
			internal static readonly string IMG_CNSLT_MKN = Conversions.ToString(ResourceStrings.gycam());
			internal static readonly string IMG_CNSLT_MOV = Conversions.ToString(ResourceStrings.gycan());
			internal static readonly string IMG_CNSLT_PRT = Conversions.ToString(ResourceStrings.gycao());
			internal static readonly string IMG_CNSLT_SND = Conversions.ToString(ResourceStrings.gycap());
			internal static readonly string IMG_CNSLT_VOICE = Conversions.ToString(ResourceStrings.gycaq());
		}

		internal static class CST_PUB_NAME_CONST
		{
			internal static readonly string DATA_TYPE = Conversions.ToString(ResourceStrings.gycar());
			internal static readonly string ERROR = Conversions.ToString(ResourceStrings.gycas());
			internal static readonly string ERROR_MESSAGE = Conversions.ToString(ResourceStrings.gycat());
			internal static readonly string FILE_SAVE = Conversions.ToString(ResourceStrings.gycau());
			internal static readonly string FILE_SAVE_MESSAGE = Conversions.ToString(ResourceStrings.gycav());
			internal static readonly string IMG_MOVIE = Conversions.ToString(ResourceStrings.gycaw());
			internal static readonly string IMG_PICTURE = Conversions.ToString(ResourceStrings.gycax());
			internal static readonly string IMG_VOICE = Conversions.ToString(ResourceStrings.gycay());
			internal static readonly string REPLY_MAIL = Conversions.ToString(ResourceStrings.gycaz());
			internal static readonly string SAVE_FILE = Conversions.ToString(ResourceStrings.gycba());
			internal static readonly string SAVE_MESSAGE = Conversions.ToString(ResourceStrings.gycbb());
			internal static readonly string SHOW_VIEW_MENU = Conversions.ToString(ResourceStrings.gycbc());
			internal static readonly string TREATMENT_MEMO = Conversions.ToString(ResourceStrings.gycbd());
		}

		internal static class PublicTypeName
		{
			internal static readonly string SYSTEM_DATETIME = "System.DateTime";
			internal static readonly string SYSTEM_STRING = "System.String";
		}
	}
}
