using System;

namespace EvviZo
{
	/// <summary>
	/// The column names of the consultation history and comment tables the karte's medical memo reads
	/// (DialogEkarteMedicalMemo). They throw
	/// NotSupportedException.
	/// </summary>
	internal static class modHorseKarte
	{
		internal static string COMMENT_DATE { get { throw new NotSupportedException("modHorseKarte.COMMENT_DATE"); } }
		internal static string COMMENT_GET_TEMPLATE_STR_PK_DEFAULT_PLACE { get { throw new NotSupportedException("modHorseKarte.COMMENT_GET_TEMPLATE_STR_PK_DEFAULT_PLACE"); } }
		internal static string COMMENT_HORSE_ID { get { throw new NotSupportedException("modHorseKarte.COMMENT_HORSE_ID"); } }
		internal static string COMMENT_TEMPLATE_GRP_ID { get { throw new NotSupportedException("modHorseKarte.COMMENT_TEMPLATE_GRP_ID"); } }
		internal static string COMMENT_TEMPLATE_PLACE_ID { get { throw new NotSupportedException("modHorseKarte.COMMENT_TEMPLATE_PLACE_ID"); } }
		internal static string COMMENT_TEMPLATE_RIREKI_ID { get { throw new NotSupportedException("modHorseKarte.COMMENT_TEMPLATE_RIREKI_ID"); } }
		internal static string COMMENT_UPDATE_DATE { get { throw new NotSupportedException("modHorseKarte.COMMENT_UPDATE_DATE"); } }
		internal static string CONSULT_CREATE_DATE { get { throw new NotSupportedException("modHorseKarte.CONSULT_CREATE_DATE"); } }
		internal static string CONSULT_CREATOR { get { throw new NotSupportedException("modHorseKarte.CONSULT_CREATOR"); } }
		internal static string CONSULT_DATE { get { throw new NotSupportedException("modHorseKarte.CONSULT_DATE"); } }
		internal static string CONSULT_DEL_DATE { get { throw new NotSupportedException("modHorseKarte.CONSULT_DEL_DATE"); } }
		internal static string CONSULT_DEL_FLAG { get { throw new NotSupportedException("modHorseKarte.CONSULT_DEL_FLAG"); } }
		internal static string CONSULT_DEL_NULL { get { throw new NotSupportedException("modHorseKarte.CONSULT_DEL_NULL"); } }
		internal static string CONSULT_NAIYO_DOC_MODE { get { throw new NotSupportedException("modHorseKarte.CONSULT_NAIYO_DOC_MODE"); } }
		internal static string CONSULT_RIREKI_HORSE_ID { get { throw new NotSupportedException("modHorseKarte.CONSULT_RIREKI_HORSE_ID"); } }
		internal static string CONSULT_RIREKI_ID { get { throw new NotSupportedException("modHorseKarte.CONSULT_RIREKI_ID"); } }
		internal static string CONSULT_RIREKI_NO { get { throw new NotSupportedException("modHorseKarte.CONSULT_RIREKI_NO"); } }
		internal static string CONSULT_UPDATER { get { throw new NotSupportedException("modHorseKarte.CONSULT_UPDATER"); } }
		internal static string CONSULT_UPDATE_DATE { get { throw new NotSupportedException("modHorseKarte.CONSULT_UPDATE_DATE"); } }
		internal static string CONSULT_USER_MODIFIED { get { throw new NotSupportedException("modHorseKarte.CONSULT_USER_MODIFIED"); } }
		internal static string HORSE_HISTORY_NO { get { throw new NotSupportedException("modHorseKarte.HORSE_HISTORY_NO"); } }
		internal static string HORSE_ID { get { throw new NotSupportedException("modHorseKarte.HORSE_ID"); } }
	}
}
