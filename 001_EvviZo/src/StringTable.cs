using System;

namespace EvviZo
{
	// SQL parts and texts of DialogReserveAddFromCust, DialogConsultCommentAddEdit and DialogPsSetName. The
	// reservation table's columns are named as FormReserve names its own (RESERVE_ID, PET_ID ... in capitals).
	internal static partial class StringTable
	{
		private static string Today()
		{
			return DateTime.Today.ToString(Program.DATE_FORMATx);
		}

		internal static string FormKey() { return "DialogReserveAddFromCust"; }

		internal static string ReserveInsertHead() { return "INSERT INTO "; }
		internal static string ReserveColumns1() { return " (RESERVE_DATE"; }
		internal static string ReserveColumns2() { return ", RESERVE_TIME"; }
		internal static string ReserveColumns3() { return ", KARTE_NO"; }
		internal static string ReserveColumns4() { return ", CUST_NAME_FAMILY"; }
		internal static string ReserveColumns5() { return ", CUST_NAME_FIRST"; }
		internal static string ReserveColumns6() { return ", PET_NAME"; }
		internal static string ReserveColumns7() { return ", REASON_SUBJECT"; }
		internal static string ReserveColumns8() { return ", REASON_DETAIL"; }
		internal static string ReserveColumns9() { return ", LABEL_INDEX)"; }
		internal static string ReserveValuesOpen() { return " VALUES ("; }
		internal static string ReserveValuesClose() { return ")"; }
		internal static string ValueQuote() { return "'"; }
		internal static string ValueSeparator() { return ", '"; }
		internal static string LastValueSeparator() { return ", "; }

		internal static string SelectAllFrom() { return "SELECT * FROM "; }
		internal static string ReserveIdColumn() { return "RESERVE_ID"; }
		internal static string ReserveSortOrder() { return "RESERVE_ID DESC"; }

		// Today's reservations of one pet (by karte number) or of one customer (karte numbers
		// "customer-pet").
		internal static string PetReserveWhere() { return " WHERE KARTE_NO = '"; }
		internal static string PetReserveWhereEnd() { return "' AND RESERVE_DATE = '" + Today() + "'"; }
		internal static string PetReserveRowFilter() { return "RESERVE_DATE = '" + Today() + "'"; }
		internal static string CustReserveWhere() { return " WHERE KARTE_NO LIKE '"; }
		internal static string CustReserveWhereEnd() { return "-%' AND RESERVE_DATE = '" + Today() + "'"; }
		internal static string CustReserveRowFilter() { return "RESERVE_DATE = '" + Today() + "'"; }

		// The pet's / customer's latest reservation.
		internal static string UpdateHead() { return "UPDATE "; }
		internal static string PetLastVisitSet() { return " SET RESERVE_ID = '"; }
		internal static string PetWhereKarteNo() { return "' WHERE KARTE_NO = '"; }
		internal static string CustLastVisitSet() { return " SET RESERVE_ID = '"; }
		internal static string CustWhereCustNo() { return "' WHERE CUST_ID = '"; }
		internal static string WhereValueEnd() { return "'"; }

		// A multi-line reason shows in full as the cell's tooltip.
		internal static string TooltipColumnName() { return "REASON_DETAIL"; }
		internal static string TooltipSearchText() { return "\r\n"; }
		internal static string TooltipReplaceText() { return "\n"; }

		// DialogConsultCommentAddEdit: the comment dialog's titles and prompts, and the pet's latest comment
		// before the comment date (the comment table joined to the consult history it belongs to).
		internal static object CommentAddTitle() { return "コメント追加"; }
		internal static object CommentEditTitle() { return "コメント編集"; }
		internal static object CommentAddConfirm() { return "コメントを登録します。よろしいですか？"; }
		internal static object CommentEditConfirm() { return "コメントを更新します。よろしいですか？"; }
		internal static object ConfirmCaption() { return "確認"; }
		internal static object LastCommentSql1() { return "SELECT TOP 1 c.comment FROM "; }
		internal static object LastCommentSql2() { return " c INNER JOIN "; }
		internal static object LastCommentSql3() { return " h ON h.history_id = c.history_id WHERE h.gairai_id = "; }
		internal static object LastCommentSql4() { return " AND c.comment_date < '"; }
		internal static object LastCommentSql5() { return "' ORDER BY c.comment_date DESC"; }
		internal static object LastCommentColumn() { return "comment"; }

		// DialogPsSetName: the keys sent in place of Enter (on to the next field).
		internal static class Instance
		{
			internal static object EnterReplacementKeys() { return "{TAB}"; }
		}
	}
}
