using System;

namespace EvviZo
{
	/// <summary>
	/// The column names of the consultation history, comment and comment template tables the karte's medical memo
	/// reads and writes (DialogEkarteMedicalMemo); the memo's horse is the pet. CONSULT_DEL_NULL is the value its
	/// insert gives the deletion columns, COMMENT_GET_TEMPLATE_STR_PK_DEFAULT_PLACE the template place it reads.
	/// </summary>
	internal static class modHorseKarte
	{
		internal const string COMMENT_DATE = "comment_date";
		internal const string COMMENT_GET_TEMPLATE_STR_PK_DEFAULT_PLACE = "default";
		internal const string COMMENT_HORSE_ID = "pet_id";
		internal const string COMMENT_TEMPLATE_GRP_ID = "grp_id";
		internal const string COMMENT_TEMPLATE_PLACE_ID = "place_id";
		internal const string COMMENT_TEMPLATE_RIREKI_ID = "rireki_id";
		internal const string COMMENT_UPDATE_DATE = "comment_update_date";
		internal const string CONSULT_CREATE_DATE = "create_date";
		internal const string CONSULT_CREATOR = "creator";
		internal const string CONSULT_DATE = "consult_date";
		internal const string CONSULT_DEL_DATE = "del_date";
		internal const string CONSULT_DEL_FLAG = "del_flag";
		internal const string CONSULT_DEL_NULL = "NULL";
		internal const string CONSULT_NAIYO_DOC_MODE = "naiyo_doc_mode";
		internal const string CONSULT_RIREKI_HORSE_ID = "pet_id";
		internal const string CONSULT_RIREKI_ID = "rireki_id";
		internal const string CONSULT_RIREKI_NO = "rireki_no";
		internal const string CONSULT_UPDATER = "updater";
		internal const string CONSULT_UPDATE_DATE = "update_date";
		internal const string CONSULT_USER_MODIFIED = "user_modified";
		internal const string HORSE_HISTORY_NO = "history_no";
		internal const string HORSE_ID = "pet_id";
	}
}
