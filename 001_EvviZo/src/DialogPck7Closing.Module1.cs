namespace EvviZo
{
	partial class DialogPck7Closing
	{
		/// <summary>
		/// The readable SQL, column and message table of the closing check (nested: other files name App.Settings Module1):
		/// the pieces of the duplicate-patient queries over the sales (today's rows and the visits before them, keyed
		/// by owner and patient, a visit being a TREAT_ID), the columns of the unsettled statements written out, their
		/// headings and the spreadsheet program they are pasted into.
		/// </summary>
		internal static class Module1
		{
			internal static class lang
			{
				internal const string CRLF = "\r\n";
			}

			internal const string BRACKET_CLOSE = ")";
			internal const string AND_CLAUSE = " AND ";
			internal const string COMMA = ",";
			internal const string CTRL_V = "^v";
			internal const string DATE_FORMAT_SQL = "yyyyMMdd";
			internal const string DUPE_MSG1 = "未精算の明細（来院）";
			internal const string DUPE_MSG2 = "未精算の明細（入院）";
			internal const string DUPE_MSG3 = "上記の明細が未精算のまま残っています。";
			internal const string DUPE_MSG4 = "精算を済ませてから締め処理を行ってください。";
			internal const string END_CLAUSE = "'";
			internal const string EXCEL_PATH = "EXCEL.EXE";
			internal const string GROUP_BY_CLAUSE = " GROUP BY OWNER_ID, PATIENT_ID";
			internal const string HAVING_COUNT = " HAVING COUNT(DISTINCT TREAT_ID) >= 2";
			internal const string HAVING_MANY = " AND PATIENT_ID IN (";
			internal const string INNER_JOIN_TBL_SALES_BY_TREAT_ID = "";
			internal const string JOINER = "(OWNER_ID = '";
			internal const string MSTITLE = "締め処理";
			internal const string N0_FORMAT = "N0";
			internal const string OR_JOINER = " OR ";
			internal const string OWNER_ID_COL = "OWNER_ID";
			internal const string PATIENT_ID_COL = "PATIENT_ID";
			internal const string QUOTE_BRACKET_CLOSE = "')";
			internal const string SELECT = "SELECT OWNER_ID, PATIENT_ID FROM ";
			internal const string SIZE_TITLE = "番号\t診療科\t明細番号\t患者ID\t診療費\t値引";
			internal const string TAB = "\t";
			internal const string TEAM_NUMBER_SORT = "TEAM_NUMBER";
			internal const string TREAT_DATE_FROM = "' AND TREAT_DATE >= '";
			internal const string TREAT_DATE_FROM_2 = "TREAT_DATE >= '";
			internal const string TREAT_DATE_TO = " AND TREAT_DATE <= '";
			internal const string TREAT_DATE_TO_2 = " WHERE TREAT_DATE <= '";
			internal const string WHERE_DELETE_FLAG = " WHERE DELETE_FLAG = 0";
			internal const string WHERE_FROM_OWNER_ID_COL_CLOSE = "PATIENT_ID = '";
			internal const string WHERE_FROM_OWNER_PAT_JOINER = "OWNER_ID = '";
			internal const string WHERE_FROM_PAT_ID_JOINER = "' AND PATIENT_ID = '";
			internal const string WHERE_PAT_LIST_OPEN = " AND (";
			internal const string WHERE_TREAT_DATE = " WHERE TREAT_DATE = '";
			internal const string WHERE_TREAT_DATE_2 = " WHERE DELETE_FLAG = 0 AND TREAT_DATE = '";
			internal const string department_col = "DEPARTMENT";
			internal const string spec_discount_col = "SPEC_DISCOUNT";
			internal const string spec_medical_fee_col = "SPEC_MEDICAL_FEE";
			internal const string spec_print_id_col = "SPEC_PRINT_ID";
			internal const string team_number_col = "TEAM_NUMBER";
		}
	}
}
