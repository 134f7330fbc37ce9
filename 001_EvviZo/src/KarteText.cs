using System;

namespace EvviZo
{
	/// <summary>
	/// The readable SQL and text table of the karte's item list (UserCtrlEkarteItemList). The SQL keywords and separators the code names are written here (IN lists joined by
	/// commas, Ctrl+Z for the undo keys); the pieces naming tables, columns, filters and messages are not in this
	/// tree and refuse until written from their callers.
	/// </summary>
	internal static class KarteText
	{
		internal static string ColAmount { get { throw new NotSupportedException("KarteText.ColAmount"); } }
		internal static string ColDefaultValue { get { throw new NotSupportedException("KarteText.ColDefaultValue"); } }
		internal static string ColFloatKigo { get { throw new NotSupportedException("KarteText.ColFloatKigo"); } }
		internal static string ColKigo { get { throw new NotSupportedException("KarteText.ColKigo"); } }
		internal static string ColKigoNumber { get { throw new NotSupportedException("KarteText.ColKigoNumber"); } }
		internal static string ColLastDoText { get { throw new NotSupportedException("KarteText.ColLastDoText"); } }
		internal static string ColReserveNumber { get { throw new NotSupportedException("KarteText.ColReserveNumber"); } }
		internal static string ColSpecialId { get { throw new NotSupportedException("KarteText.ColSpecialId"); } }
		internal static string FilterAndSubCate { get { throw new NotSupportedException("KarteText.FilterAndSubCate"); } }
		internal static string FilterSpecDefault { get { throw new NotSupportedException("KarteText.FilterSpecDefault"); } }
		internal static string MsgPetDataError { get { throw new NotSupportedException("KarteText.MsgPetDataError"); } }
		internal static string NumberMark { get { throw new NotSupportedException("KarteText.NumberMark"); } }
		internal static string SqlAndConsultDate { get { throw new NotSupportedException("KarteText.SqlAndConsultDate"); } }
		internal static string SqlAndPetId { get { throw new NotSupportedException("KarteText.SqlAndPetId"); } }
		internal const string SqlCloseParen = ")";
		internal static string SqlConsultDateClose { get { throw new NotSupportedException("KarteText.SqlConsultDateClose"); } }
		internal const string SqlFrom = " FROM ";
		internal static string SqlHistoryJoinOn { get { throw new NotSupportedException("KarteText.SqlHistoryJoinOn"); } }
		internal const string SqlInnerJoin = " INNER JOIN ";
		internal static string SqlJoin { get { throw new NotSupportedException("KarteText.SqlJoin"); } }
		internal static string SqlJoinWhereMidCateIn { get { throw new NotSupportedException("KarteText.SqlJoinWhereMidCateIn"); } }
		internal static string SqlKarteAlias { get { throw new NotSupportedException("KarteText.SqlKarteAlias"); } }
		internal static string SqlLastDoCondition { get { throw new NotSupportedException("KarteText.SqlLastDoCondition"); } }
		internal static string SqlLastDoOrderBy { get { throw new NotSupportedException("KarteText.SqlLastDoOrderBy"); } }
		internal static string SqlLastDoSelect { get { throw new NotSupportedException("KarteText.SqlLastDoSelect"); } }
		internal const string SqlListSeparator = ",";
		internal static string SqlPetCondition { get { throw new NotSupportedException("KarteText.SqlPetCondition"); } }
		internal static string SqlPetInfoAlias { get { throw new NotSupportedException("KarteText.SqlPetInfoAlias"); } }
		internal static string SqlPetJoinOn { get { throw new NotSupportedException("KarteText.SqlPetJoinOn"); } }
		internal static string SqlPetOrderBy { get { throw new NotSupportedException("KarteText.SqlPetOrderBy"); } }
		internal static string SqlRpreTail { get { throw new NotSupportedException("KarteText.SqlRpreTail"); } }
		internal static string SqlSelectFrom { get { throw new NotSupportedException("KarteText.SqlSelectFrom"); } }
		internal static string SqlWhereMidCateIn { get { throw new NotSupportedException("KarteText.SqlWhereMidCateIn"); } }
		internal static string SqlWherePetId { get { throw new NotSupportedException("KarteText.SqlWherePetId"); } }
		internal const string UndoKeys = "^z";
	}
}
