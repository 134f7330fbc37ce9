using System;

namespace w
{
	/// <summary>
	/// The readable table of the SQL pieces of the visit and prevention (vaccine, filaria, flea) date queries that w/e.2.cs (the customer display and the
	/// reminder/coupon texts) reads. Their text is not in this tree; they refuse until written from their callers.
	/// </summary>
	internal static class Res_SQL
	{
		internal static string AND_CHDT { get { throw new NotSupportedException("Res_SQL.AND_CHDT"); } }
		internal static string AND_CHDT_FILARIA { get { throw new NotSupportedException("Res_SQL.AND_CHDT_FILARIA"); } }
		internal static string AND_CHDT_NOMI { get { throw new NotSupportedException("Res_SQL.AND_CHDT_NOMI"); } }
		internal static string AND_CHDT_VACCINE { get { throw new NotSupportedException("Res_SQL.AND_CHDT_VACCINE"); } }
		internal static string AND_RECHDT { get { throw new NotSupportedException("Res_SQL.AND_RECHDT"); } }
		internal static string AND_RECHDT_FILARIA { get { throw new NotSupportedException("Res_SQL.AND_RECHDT_FILARIA"); } }
		internal static string AND_RECHDT_NOMI { get { throw new NotSupportedException("Res_SQL.AND_RECHDT_NOMI"); } }
		internal static string AND_RECHDT_VACCINE { get { throw new NotSupportedException("Res_SQL.AND_RECHDT_VACCINE"); } }
		internal static string ORDER_BY { get { throw new NotSupportedException("Res_SQL.ORDER_BY"); } }
		internal static string ORDER_BY_FILARIA { get { throw new NotSupportedException("Res_SQL.ORDER_BY_FILARIA"); } }
		internal static string ORDER_BY_NOMI { get { throw new NotSupportedException("Res_SQL.ORDER_BY_NOMI"); } }
		internal static string ORDER_BY_VACCINE { get { throw new NotSupportedException("Res_SQL.ORDER_BY_VACCINE"); } }
		internal static string SELECT_FROM { get { throw new NotSupportedException("Res_SQL.SELECT_FROM"); } }
		internal static string SELECT_FROM_FILARIA { get { throw new NotSupportedException("Res_SQL.SELECT_FROM_FILARIA"); } }
		internal static string SELECT_FROM_NOMI { get { throw new NotSupportedException("Res_SQL.SELECT_FROM_NOMI"); } }
		internal static string SELECT_FROM_VACCINE { get { throw new NotSupportedException("Res_SQL.SELECT_FROM_VACCINE"); } }
		internal static string WHERE_KBalseojubsuba { get { throw new NotSupportedException("Res_SQL.WHERE_KBalseojubsuba"); } }
	}
}
