/*
 * SQL fragments meant for concatenation: each SELECT and INSERT piece ends in a space so a table
 * name can follow directly, and each WHERE piece starts with a space and ends after "= " for a
 * value.
 */
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	/// <summary>
	/// The readable names FormConsultHistory's karte page (MakeExamDataReport, BindEntireImage …) reads (its own resource table).
	/// </summary>
	internal static class SQL
	{
		internal static readonly string SELECT_1_FROM = "SELECT 1 FROM ";
		internal static readonly string SELECT_DISPLAYORDER_FROM = "SELECT display_order FROM ";
		internal static readonly string SELECT_STAR_FROM = "SELECT * FROM ";
		/// <summary>
		/// TOP 1 limits the result to a single row in dialects that support TOP, such as SQL
		/// Server.
		/// </summary>
		internal static readonly string SELECT_TOP_1 = "SELECT TOP 1 * FROM ";
		internal static readonly string SELECT_TOP_1_IMAGE_AREA_END = "SELECT TOP 1 image_area_end FROM ";
		internal static readonly string SQL_COMMA = ", ";
		internal static readonly string SQL_INSERT_INTO = "INSERT INTO ";
		internal static readonly string SQL_SENTENCE_END = ";";
		internal static readonly string SQL_WHERE_PETDATA_ID_O_CONSULTHISTORYID = " WHERE history_id = ";
		internal static readonly string SQL_WHERE_PETDATA_ID_O_SYSTEM_ID = " WHERE system_id = ";
	}
}
