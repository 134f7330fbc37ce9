using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	/// <summary>
	/// The readable names FormConsultHistory.makeLinedHtml reads (its own resource table).
	/// </summary>
	internal static class clsDBItemName
	{
		internal static readonly string TBL_NYO_EXAM = w.ac.TBL_NYO_EXAM;
		internal static readonly string TBL_NYO_EXAM_COL_c_ATEST_No = "c_ATEST_No";
		internal static readonly string TBL_NYO_EXAM_COL_c_BTEST_No = "c_BTEST_No";
		internal static readonly string TBL_NYO_EXAM_COL_c_CTEST_No = "c_CTEST_No";
		internal static readonly string TBL_NYO_EXAM_COL_c_EXAM_COMMENT1 = "c_EXAM_COMMENT1";
		internal static readonly string TBL_NYO_EXAM_COL_c_EXAM_COMMENT2 = "c_EXAM_COMMENT2";
		internal static readonly string TBL_NYO_EXAM_COL_c_EXAM_COMMENT3 = "c_EXAM_COMMENT3";
		internal static readonly string TBL_NYO_EXAM_COL_c_EXAM_COMP_FLAG = "c_EXAM_COMP_FLAG";
		internal static readonly string TBL_NYO_EXAM_COL_c_EXAM_RESULT_FLAG = "c_EXAM_RESULT_FLAG";
		internal static readonly string TBL_NYO_EXAM_COL_c_HTEST_No = "c_HTEST_No";
		internal static readonly string TBL_NYO_EXAM_COL_c_ITEM_EXPLAN1 = "c_ITEM_EXPLAN1";
		internal static readonly string TBL_NYO_EXAM_COL_c_ITEM_EXPLAN2 = "c_ITEM_EXPLAN2";
		internal static readonly string TBL_NYO_EXAM_COL_c_ITEM_EXPLAN3 = "c_ITEM_EXPLAN3";
		internal static readonly string TBL_NYO_EXAM_COL_c_ITEM_NO = "c_ITEM_NO";
		internal static readonly string TBL_NYO_EXAM_COL_c_NORMAL_OVER = "c_NORMAL_OVER";
		internal static readonly string TBL_NYO_EXAM_COL_c_NORMAL_UNDER = "c_NORMAL_UNDER";
		internal static readonly string TBL_NYO_EXAM_COL_c_VALUE = "c_VALUE";
		internal static readonly string TBL_NYO_EXAM_COL_c_day = "c_day";
		internal static readonly string TBL_NYO_EXAM_COL_c_demo_flg = "c_demo_flg";
		internal static readonly string TBL_NYO_EXAM_COL_c_greentest = "c_greentest";
		internal static readonly string TBL_NYO_EXAM_COL_c_greentestItem = "c_greentestItem";
		internal static readonly string TBL_NYO_EXAM_COL_c_inspect_date = "c_inspect_date";
		internal static readonly string TBL_NYO_EXAM_COL_c_inspect_seq = "c_inspect_seq";
		internal static readonly string TBL_NYO_EXAM_COL_c_jd_clinic_cd = "c_jd_clinic_cd";
		internal static readonly string TBL_NYO_EXAM_COL_c_jd_db_connect = "c_jd_db_connect";
		internal static readonly string TBL_NYO_EXAM_COL_c_jd_db_rev = "c_jd_db_rev";
		internal static readonly string TBL_NYO_EXAM_COL_c_jd_ex1 = "c_jd_ex1";
		internal static readonly string TBL_NYO_EXAM_COL_c_jd_ex2 = "c_jd_ex2";
		internal static readonly string TBL_NYO_EXAM_COL_c_jd_image_checker = "c_jd_image_checker";
		internal static readonly string TBL_NYO_EXAM_COL_c_jd_image_checker_ex = "c_jd_image_checker_ex";
		internal static readonly string TBL_NYO_EXAM_COL_c_jd_send_user_id = "c_jd_send_user_id";
		internal static readonly string TBL_NYO_EXAM_COL_c_jd_wv_connect = "c_jd_wv_connect";
		internal static readonly string TBL_NYO_EXAM_COL_c_jd_wv_rev = "c_jd_wv_rev";
		internal static readonly string TBL_NYO_EXAM_COL_c_modified_client = "c_modified_client";
		internal static readonly string TBL_NYO_EXAM_COL_c_modified_dt = "c_modified_dt";
		internal static readonly string TBL_NYO_EXAM_COL_c_modified_tm = "c_modified_tm";
		internal static readonly string TBL_NYO_EXAM_COL_c_modified_user = "c_modified_user";
		internal static readonly string TBL_NYO_EXAM_COL_c_modified_ymd = "c_modified_ymd";
		internal static readonly string TBL_NYO_EXAM_COL_c_revision = "c_revision";
		internal static readonly string TBL_NYO_EXAM_COL_c_unsedflg = "c_unsedflg";
		internal static readonly string TBL_NYO_EXAM_COL_c_ym = "c_ym";
	}
}
