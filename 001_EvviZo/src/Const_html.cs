/*
 * Holds the text pieces that are joined in a fixed order to form one SQL INSERT: l_linedStart, a
 * table name supplied elsewhere, l_linedHead01 through l_linedHead42, l_linedHeadEnd, the values,
 * then l_linedEnd. Each header after the first begins with a comma, so the columns join in field
 * order. The values must follow in that same order, one for each header.
 */
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	/// <summary>
	/// The pieces FormConsultHistory.makeLinedHtml joins into one INSERT of a urine test row: the table, the
	/// column list (the line's number, then the row's columns in the order the values follow), the values.
	/// </summary>
	internal static class Const_html
	{
		/// <summary>
		/// Closes a text value opened by l_linedMidle, so abc is written as , N'abc'.
		/// </summary>
		internal static readonly string l_linedConvKe = "'";
		/// <summary>
		/// Format for the creation timestamp. HH gives a 24-hour clock, so a time of 2:05:09 p.m.
		/// is written as 14:05:09.
		/// </summary>
		internal static readonly string l_linedCreateDtFormat = "yyyy/MM/dd HH:mm:ss";
		internal static readonly string l_linedEnd = ");";
		/// <summary>
		/// Written without quotes in place of a value, so the column gets SQL NULL rather than the
		/// text NULL.
		/// </summary>
		internal static readonly string l_linedFlagNull = "NULL";
		/// <summary>
		/// This is the only header that opens with a parenthesis; it starts the column list right
		/// after the table name.
		/// </summary>
		internal static readonly string l_linedHead01 = " (c_html_no";
		internal static readonly string l_linedHead02 = ", c_inspect_date";
		internal static readonly string l_linedHead03 = ", c_inspect_seq";
		internal static readonly string l_linedHead04 = ", c_ym";
		internal static readonly string l_linedHead05 = ", c_day";
		internal static readonly string l_linedHead06 = ", c_ATEST_No";
		internal static readonly string l_linedHead07 = ", c_BTEST_No";
		internal static readonly string l_linedHead08 = ", c_CTEST_No";
		internal static readonly string l_linedHead09 = ", c_HTEST_No";
		internal static readonly string l_linedHead10 = ", c_ITEM_NO";
		internal static readonly string l_linedHead11 = ", c_ITEM_EXPLAN1";
		internal static readonly string l_linedHead12 = ", c_ITEM_EXPLAN2";
		internal static readonly string l_linedHead13 = ", c_ITEM_EXPLAN3";
		internal static readonly string l_linedHead14 = ", c_VALUE";
		internal static readonly string l_linedHead15 = ", c_EXAM_RESULT_FLAG";
		internal static readonly string l_linedHead16 = ", c_EXAM_COMP_FLAG";
		internal static readonly string l_linedHead17 = ", c_NORMAL_UNDER";
		internal static readonly string l_linedHead18 = ", c_NORMAL_OVER";
		internal static readonly string l_linedHead19 = ", c_EXAM_COMMENT1";
		internal static readonly string l_linedHead20 = ", c_EXAM_COMMENT2";
		internal static readonly string l_linedHead21 = ", c_EXAM_COMMENT3";
		internal static readonly string l_linedHead22 = ", c_greentest";
		internal static readonly string l_linedHead23 = ", c_greentestItem";
		internal static readonly string l_linedHead24 = ", c_unsedflg";
		internal static readonly string l_linedHead25 = ", c_demo_flg";
		internal static readonly string l_linedHead26 = ", c_create_dt";
		internal static readonly string l_linedHead27 = ", c_modified_user";
		internal static readonly string l_linedHead28 = ", c_modified_ymd";
		internal static readonly string l_linedHead29 = ", c_modified_dt";
		internal static readonly string l_linedHead30 = ", c_modified_tm";
		internal static readonly string l_linedHead31 = ", c_modified_client";
		internal static readonly string l_linedHead32 = ", c_revision";
		internal static readonly string l_linedHead33 = ", c_jd_db_rev";
		internal static readonly string l_linedHead34 = ", c_jd_wv_rev";
		internal static readonly string l_linedHead35 = ", c_jd_db_connect";
		internal static readonly string l_linedHead36 = ", c_jd_wv_connect";
		internal static readonly string l_linedHead37 = ", c_jd_send_user_id";
		internal static readonly string l_linedHead38 = ", c_jd_clinic_cd";
		internal static readonly string l_linedHead39 = ", c_jd_image_checker";
		internal static readonly string l_linedHead40 = ", c_jd_image_checker_ex";
		internal static readonly string l_linedHead41 = ", c_jd_ex1";
		internal static readonly string l_linedHead42 = ", c_jd_ex2";
		/// <summary>
		/// Closes the column list and opens the value list; the first value follows with no leading
		/// comma.
		/// </summary>
		internal static readonly string l_linedHeadEnd = ") VALUES (";
		/// <summary>
		/// Comma plus the N prefix and opening quote, which makes the value a Unicode string
		/// literal.
		/// </summary>
		internal static readonly string l_linedMidle = ", N'";
		/// <summary>
		/// Separator for numeric or NULL values, which take no quotes.
		/// </summary>
		internal static readonly string l_linedMidleNum = ", ";
		internal static readonly string l_linedStart = "INSERT INTO ";
		internal static readonly string l_linedZero = "0";
	}
}
