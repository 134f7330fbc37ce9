using System;

namespace EvviZo
{
	partial class DialogPck7Closing
	{
		/// <summary>
		/// The readable SQL, column and message table of the closing check (nested: other files name App.Settings Module1). The separators and
		/// formats the code names (tab-separated output, the N0 number format, Ctrl+V for the paste, line ends) are
		/// written here; the SQL pieces, column names, messages and the spreadsheet path are not in this tree and
		/// refuse until written from their callers.
		/// </summary>
		internal static class Module1
		{
			internal static class lang
			{
				internal const string CRLF = "\r\n";
			}

			internal const string BRACKET_CLOSE = ")";
			internal static string AND_CLAUSE { get { throw new NotSupportedException("Module1.AND_CLAUSE"); } }
			internal const string COMMA = ",";
			internal const string CTRL_V = "^v";
			internal static string DATE_FORMAT_SQL { get { throw new NotSupportedException("Module1.DATE_FORMAT_SQL"); } }
			internal static string DUPE_MSG1 { get { throw new NotSupportedException("Module1.DUPE_MSG1"); } }
			internal static string DUPE_MSG2 { get { throw new NotSupportedException("Module1.DUPE_MSG2"); } }
			internal static string DUPE_MSG3 { get { throw new NotSupportedException("Module1.DUPE_MSG3"); } }
			internal static string DUPE_MSG4 { get { throw new NotSupportedException("Module1.DUPE_MSG4"); } }
			internal static string END_CLAUSE { get { throw new NotSupportedException("Module1.END_CLAUSE"); } }
			internal static string EXCEL_PATH { get { throw new NotSupportedException("Module1.EXCEL_PATH"); } }
			internal static string GROUP_BY_CLAUSE { get { throw new NotSupportedException("Module1.GROUP_BY_CLAUSE"); } }
			internal static string HAVING_COUNT { get { throw new NotSupportedException("Module1.HAVING_COUNT"); } }
			internal static string HAVING_MANY { get { throw new NotSupportedException("Module1.HAVING_MANY"); } }
			internal static string INNER_JOIN_TBL_SALES_BY_TREAT_ID { get { throw new NotSupportedException("Module1.INNER_JOIN_TBL_SALES_BY_TREAT_ID"); } }
			internal static string JOINER { get { throw new NotSupportedException("Module1.JOINER"); } }
			internal static string MSTITLE { get { throw new NotSupportedException("Module1.MSTITLE"); } }
			internal const string N0_FORMAT = "N0";
			internal static string OR_JOINER { get { throw new NotSupportedException("Module1.OR_JOINER"); } }
			internal static string OWNER_ID_COL { get { throw new NotSupportedException("Module1.OWNER_ID_COL"); } }
			internal static string PATIENT_ID_COL { get { throw new NotSupportedException("Module1.PATIENT_ID_COL"); } }
			internal static string QUOTE_BRACKET_CLOSE { get { throw new NotSupportedException("Module1.QUOTE_BRACKET_CLOSE"); } }
			internal static string SELECT { get { throw new NotSupportedException("Module1.SELECT"); } }
			internal static string SIZE_TITLE { get { throw new NotSupportedException("Module1.SIZE_TITLE"); } }
			internal const string TAB = "\t";
			internal static string TEAM_NUMBER_SORT { get { throw new NotSupportedException("Module1.TEAM_NUMBER_SORT"); } }
			internal static string TREAT_DATE_FROM { get { throw new NotSupportedException("Module1.TREAT_DATE_FROM"); } }
			internal static string TREAT_DATE_FROM_2 { get { throw new NotSupportedException("Module1.TREAT_DATE_FROM_2"); } }
			internal static string TREAT_DATE_TO { get { throw new NotSupportedException("Module1.TREAT_DATE_TO"); } }
			internal static string TREAT_DATE_TO_2 { get { throw new NotSupportedException("Module1.TREAT_DATE_TO_2"); } }
			internal static string WHERE_DELETE_FLAG { get { throw new NotSupportedException("Module1.WHERE_DELETE_FLAG"); } }
			internal static string WHERE_FROM_OWNER_ID_COL_CLOSE { get { throw new NotSupportedException("Module1.WHERE_FROM_OWNER_ID_COL_CLOSE"); } }
			internal static string WHERE_FROM_OWNER_PAT_JOINER { get { throw new NotSupportedException("Module1.WHERE_FROM_OWNER_PAT_JOINER"); } }
			internal static string WHERE_FROM_PAT_ID_JOINER { get { throw new NotSupportedException("Module1.WHERE_FROM_PAT_ID_JOINER"); } }
			internal static string WHERE_PAT_LIST_OPEN { get { throw new NotSupportedException("Module1.WHERE_PAT_LIST_OPEN"); } }
			internal static string WHERE_TREAT_DATE { get { throw new NotSupportedException("Module1.WHERE_TREAT_DATE"); } }
			internal static string WHERE_TREAT_DATE_2 { get { throw new NotSupportedException("Module1.WHERE_TREAT_DATE_2"); } }
			internal static string department_col { get { throw new NotSupportedException("Module1.department_col"); } }
			internal static string spec_discount_col { get { throw new NotSupportedException("Module1.spec_discount_col"); } }
			internal static string spec_medical_fee_col { get { throw new NotSupportedException("Module1.spec_medical_fee_col"); } }
			internal static string spec_print_id_col { get { throw new NotSupportedException("Module1.spec_print_id_col"); } }
			internal static string team_number_col { get { throw new NotSupportedException("Module1.team_number_col"); } }
		}
	}
}
