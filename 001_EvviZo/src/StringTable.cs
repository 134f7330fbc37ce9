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

		// DialogConsultCommentAddEdit: the comment dialog's titles, prompts and last-comment query are hidden
		// strings (g.kk).
		internal static object CommentAddTitle() { return global::g.kk.gxbya(); }
		internal static object CommentEditTitle() { return global::g.kk.gxbyb(); }
		internal static object CommentAddConfirm() { return global::g.kk.gxbyc(); }
		internal static object CommentEditConfirm() { return global::g.kk.gxbyd(); }
		internal static object ConfirmCaption() { return global::g.kk.gxbye(); }
		internal static object LastCommentSql1() { return global::g.kk.gxbyf(); }
		internal static object LastCommentSql2() { return global::g.kk.gxbyg(); }
		internal static object LastCommentSql3() { return global::g.kk.gxbyh(); }
		internal static object LastCommentSql4() { return global::g.kk.gxbyi(); }
		internal static object LastCommentSql5() { return global::g.kk.gxbyj(); }
		internal static object LastCommentColumn() { return global::g.kk.gxbyk(); }

		// DialogPsSetName: the keys sent in place of Enter (on to the next field).
		internal static class Instance
		{
			internal static object EnterReplacementKeys() { return "{TAB}"; }
		}
	}
}
