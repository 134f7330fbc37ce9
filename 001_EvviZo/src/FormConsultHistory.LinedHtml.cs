/*
 * Turns one row of exam data into a single text block by joining fixed fragments from Const_html
 * with the row's column values, in a set order. makeLinedHtml first writes an opening piece tagged
 * with a table-name constant and a run of header fragments, then the caller's number and one entry
 * per column. It ends with a closing fragment. Each value is wrapped between a shared prefix and
 * suffix, or between a numeric prefix alone, depending on its kind. Only the row and the current
 * clock are read, so the method keeps no state between calls.
 */
namespace EvviZo
{
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using System.Data;
    using System.Runtime.CompilerServices;
    using System.Text;
    using System.Windows.Forms;

    public partial class FormConsultHistory : Form
    {
        /// <summary>
        /// Builds the text for one row, with nHtml written just after the header. Every column
        /// named below must exist in row's table, or the indexer throws before any text is
        /// returned. Repeated calls with the same row give the same output except for the timestamp
        /// entry, which comes from the clock.
        /// </summary>
        private string makeLinedHtml(int nHtml, DataRow row)
        {
            // Everything is appended to one builder in a fixed sequence, so the position of each
            // value in the result depends only on the order of the Append calls below. Moving,
            // adding or removing a call shifts every later entry.
            StringBuilder builder = new StringBuilder();

            // The opening fragment is joined to the table-name constant, so that name is placed
            // straight after the opening text and ahead of all header pieces.
            builder.Append(Const_html.l_linedStart + clsDBItemName.TBL_NYO_EXAM);
            // Header fragments 01 to 42 go out in numeric order. There are 42 of them, the same
            // count as the values written after the header: nHtml plus 41 row and clock entries.
            // Adding a value without a header piece, or the reverse, breaks that equal count.
            builder.Append(Const_html.l_linedHead01);
            builder.Append(Const_html.l_linedHead02);
            builder.Append(Const_html.l_linedHead03);
            builder.Append(Const_html.l_linedHead04);
            builder.Append(Const_html.l_linedHead05);
            builder.Append(Const_html.l_linedHead06);
            builder.Append(Const_html.l_linedHead07);
            builder.Append(Const_html.l_linedHead08);
            builder.Append(Const_html.l_linedHead09);
            builder.Append(Const_html.l_linedHead10);
            builder.Append(Const_html.l_linedHead11);
            builder.Append(Const_html.l_linedHead12);
            builder.Append(Const_html.l_linedHead13);
            builder.Append(Const_html.l_linedHead14);
            builder.Append(Const_html.l_linedHead15);
            builder.Append(Const_html.l_linedHead16);
            builder.Append(Const_html.l_linedHead17);
            builder.Append(Const_html.l_linedHead18);
            builder.Append(Const_html.l_linedHead19);
            builder.Append(Const_html.l_linedHead20);
            builder.Append(Const_html.l_linedHead21);
            builder.Append(Const_html.l_linedHead22);
            builder.Append(Const_html.l_linedHead23);
            builder.Append(Const_html.l_linedHead24);
            builder.Append(Const_html.l_linedHead25);
            builder.Append(Const_html.l_linedHead26);
            builder.Append(Const_html.l_linedHead27);
            builder.Append(Const_html.l_linedHead28);
            builder.Append(Const_html.l_linedHead29);
            builder.Append(Const_html.l_linedHead30);
            builder.Append(Const_html.l_linedHead31);
            builder.Append(Const_html.l_linedHead32);
            builder.Append(Const_html.l_linedHead33);
            builder.Append(Const_html.l_linedHead34);
            builder.Append(Const_html.l_linedHead35);
            builder.Append(Const_html.l_linedHead36);
            builder.Append(Const_html.l_linedHead37);
            builder.Append(Const_html.l_linedHead38);
            builder.Append(Const_html.l_linedHead39);
            builder.Append(Const_html.l_linedHead40);
            builder.Append(Const_html.l_linedHead41);
            builder.Append(Const_html.l_linedHead42);
            // The header-end fragment closes the header run. The number that follows is placed
            // straight after it, with no prefix of its own.
            builder.Append(Const_html.l_linedHeadEnd);
            // nHtml is appended as a plain integer, so a caller passing 3 puts the digit 3 at this
            // spot.
            builder.Append(nHtml);
            // The date and sequence columns are converted with no IsDBNull test, unlike most of
            // the columns below. A value here is expected to be present in the row.
            builder.Append(Const_html.l_linedMidle + Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_inspect_date]) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_inspect_seq]) + Const_html.l_linedConvKe);
            // Year-month and day use the numeric prefix and get no closing suffix. A value that
            // IsNumeric rejects, DBNull included, becomes the zero constant instead. For example,
            // a stored 202404 is written as is, while an empty or text value is written as
            // l_linedZero.
            builder.Append(Const_html.l_linedMidleNum + (Information.IsNumeric(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_ym])) ? Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_ym]) : Const_html.l_linedZero));
            builder.Append(Const_html.l_linedMidleNum + (Information.IsNumeric(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_day])) ? Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_day]) : Const_html.l_linedZero));
            // From here on, most columns follow one pattern: prefix, value, suffix. A DBNull value
            // becomes an empty string between prefix and suffix, so the entry is still written and
            // keeps its place in the sequence.
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_ATEST_No])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_ATEST_No])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_BTEST_No])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_BTEST_No])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_CTEST_No])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_CTEST_No])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_HTEST_No])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_HTEST_No])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_ITEM_NO])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_ITEM_NO])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_ITEM_EXPLAN1])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_ITEM_EXPLAN1])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_ITEM_EXPLAN2])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_ITEM_EXPLAN2])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_ITEM_EXPLAN3])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_ITEM_EXPLAN3])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_VALUE])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_VALUE])) + Const_html.l_linedConvKe);
            // The result flag uses the numeric prefix with no suffix and has three outcomes:
            // DBNull writes l_linedFlagNull, and otherwise the value goes through
            // Conversions.ToBoolean. True writes 1 and False writes 0. A value ToBoolean cannot
            // convert throws here.
            builder.Append(Const_html.l_linedMidleNum + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_EXAM_RESULT_FLAG])) ? Const_html.l_linedFlagNull : (Conversions.ToBoolean(row[clsDBItemName.TBL_NYO_EXAM_COL_c_EXAM_RESULT_FLAG]) ? "1" : "0")));
            // The completion flag, unlike the result flag above, is copied as text with the shared
            // prefix and suffix. Its stored form passes through unchanged rather than being turned
            // into 1 or 0.
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_EXAM_COMP_FLAG])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_EXAM_COMP_FLAG])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_NORMAL_UNDER])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_NORMAL_UNDER])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_NORMAL_OVER])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_NORMAL_OVER])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_EXAM_COMMENT1])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_EXAM_COMMENT1])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_EXAM_COMMENT2])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_EXAM_COMMENT2])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_EXAM_COMMENT3])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_EXAM_COMMENT3])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_greentest])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_greentest])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_greentestItem])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_greentestItem])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_unsedflg])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_unsedflg])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_demo_flg])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_demo_flg])) + Const_html.l_linedConvKe);
            // This entry is not read from the row. It is the current local time formatted with
            // l_linedCreateDtFormat, so two calls on the same row a moment apart can differ here.
            builder.Append(Const_html.l_linedMidle + Conversions.ToString(DateAndTime.Now.ToString(Const_html.l_linedCreateDtFormat)) + Const_html.l_linedConvKe);
            // The modification columns (user, ymd, dt, tm, client) and the revision column are
            // copied as stored. Null values become empty entries, in the same order the header
            // expects.
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_modified_user])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_modified_user])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_modified_ymd])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_modified_ymd])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_modified_dt])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_modified_dt])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_modified_tm])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_modified_tm])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_modified_client])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_modified_client])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_revision])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_revision])) + Const_html.l_linedConvKe);
            // The jd columns follow the same null-to-empty rule. Values are copied as plain text
            // with no trimming or reformatting.
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_db_rev])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_db_rev])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_wv_rev])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_wv_rev])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_db_connect])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_db_connect])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_wv_connect])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_wv_connect])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_send_user_id])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_send_user_id])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_clinic_cd])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_clinic_cd])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_image_checker])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_image_checker])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_image_checker_ex])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_image_checker_ex])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_ex1])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_ex1])) + Const_html.l_linedConvKe);
            builder.Append(Const_html.l_linedMidle + (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_ex2])) ? "" : Conversions.ToString(row[clsDBItemName.TBL_NYO_EXAM_COL_c_jd_ex2])) + Const_html.l_linedConvKe);
            // The closing fragment ends the block. Nothing is appended after it, so the returned
            // text ends exactly with this constant.
            builder.Append(Const_html.l_linedEnd);
            // The builder is turned into a string only once, at the end, and a new builder is made
            // on each call, so results from separate calls never share content.
            string str = builder.ToString();
            return str;
        }
    }
}
