/*
 * Holds fixed strings for the karte page: SQL pieces joined into queries on consultation history,
 * exams and images, HTML element names and markers, and display formats. The SQL pieces share
 * table aliases. h is the consultation-history table and e an exam table joined to it; p and v are
 * the pet and visitor tables inside scalar subqueries. The pieces only combine correctly when
 * those aliases match.
 */
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	/// <summary>
	/// The readable names FormConsultHistory's karte page (MakeExamDataReport, OnWebBrowserElementClick …) reads (its own resource table).
	/// </summary>
	internal static class ConstantData
	{
		internal static readonly string CallEventType_ContextOpen = "ContextOpen";
		internal static readonly string FILENAME_EXEC = "exec.tmp";
		internal static readonly string HTML_Background_Color_Transparent = "background-color: transparent;";
		internal static readonly string HTML_Element_Sendmessage = "sendmessage";
		internal static readonly string HTML_Element_Tagname = "button";
		internal static readonly string HTML_EventKey = ",";
		internal static readonly string HTML_FileToHandedOverStoreImages = ",";
		internal static readonly string HtmlTopPetCheckupResultImageKantai = "image_kantai_top";
		internal static readonly string HtmlTopPetCheckupResultSettingWidth = "{SETTING_WIDTH}";
		internal static readonly string HtmlTopPetImageArea = "image_area_end";
		internal static readonly string SQL_COMMA_QUOTE = ", '";
		internal static readonly string SQL_DATE_FORMAT_DATETIME = "yyyy/MM/dd HH:mm:ss";
		internal static readonly string SQL_DATE_FORMAT_DAY = "yyyy/MM/dd";
		internal static readonly string SQL_JOIN_BenExam_ConsultHistory = " e INNER JOIN ";
		internal static readonly string SQL_JOIN_NyoExam_ConsultHistory = " e INNER JOIN ";
		/// <summary>
		/// The exam id is appended unquoted, so it must be numeric. The join keeps the consultation
		/// rows whose history_id matches the exam's.
		/// </summary>
		internal static readonly string SQL_ON_BenExam_WHERE_ID = " h ON h.history_id = e.history_id WHERE e.ben_kensa_id = ";
		internal static readonly string SQL_ON_NyoExam_WHERE_ID = " h ON h.history_id = e.history_id WHERE e.nyo_kensa_id = ";
		internal static readonly string SQL_QUOTE = "'";
		/// <summary>
		/// TOP 1 makes the subquery return a single visitor_id even when several visitor rows share
		/// the pet. Without it, the query fails on a subquery that returns more than one row.
		/// </summary>
		internal static readonly string SQL_SELECT_COLUMN_VisitorId = ", (SELECT TOP 1 v.visitor_id FROM ";
		/// <summary>
		/// This is a property, so w.ac.TBL_CONSULT_HISTORY is read on each use instead of in this
		/// class's type initializer.
		/// </summary>
		internal static string SQL_SELECT_FROM_PetConsultHistory { get { return " FROM " + w.ac.TBL_CONSULT_HISTORY + " h"; } }
		internal static readonly string SQL_SELECT_OwnerEND = " v WHERE v.pet_id = h.pet_id) AS VisitorId";
		internal static readonly string SQL_SELECT_PetName = "SELECT h.*, (SELECT p.PetName FROM ";
		internal static readonly string SQL_SELECT_PetNameEND = " p WHERE p.pet_id = h.pet_id) AS PetName";
		internal static readonly string SQL_SORT_DESC = " ORDER BY h.date DESC";
		/// <summary>
		/// Keeps rows whose date plus two weeks falls on or after the appended date. A visit 10
		/// days earlier lands 4 days after it and stays; a visit 20 days earlier is dropped. The
		/// caller appends the date and the closing quote.
		/// </summary>
		internal static readonly string SQL_WHERE_OLDER_THAN_WEEKS = " AND DATEADD(WEEK, 2, h.date) >= '";
		internal static readonly string SQL_WHERE_PetInfoKarteId = " WHERE h.pet_id = ";
		internal static readonly string ScriptOpenTag = "\"";
		internal static readonly string Shift_JIS = "Shift_JIS";
		internal static readonly string SqlImages_DISPLAYORDER_IS_DESC = "display_order DESC";
		internal static readonly string SqlImages_INSERT_COLUMN_01 = ", history_id";
		internal static readonly string SqlImages_INSERT_COLUMN_02 = ", image_name";
		internal static readonly string SqlImages_INSERT_COLUMN_03 = ", user_name";
		internal static readonly string SqlImages_INSERT_COLUMN_04 = ", hosp_name";
		internal static readonly string SqlImages_INSERT_COLUMN_05 = ", staff_name";
		internal static readonly string SqlImages_INSERT_COLUMN_06 = ", treat_item";
		internal static readonly string SqlImages_INSERT_COLUMN_07 = ", ct_num";
		internal static readonly string SqlImages_INSERT_COLUMN_08 = ", display_order";
		internal static readonly string SqlImages_INSERT_COLUMN_09 = ", file_path";
		internal static readonly string SqlImages_INSERT_COLUMN_10 = ", reg_date";
		internal static readonly string SqlImages_INSERT_COLUMN_START = " (system_id";
		internal static readonly string SqlImages_INSERT_VALUES_START = ") VALUES (";
		internal static readonly string TBL_CONSULT_HISTORY_AllImages = "all_images";
		internal static readonly string TBL_IMAGES_DISPLAYORDER = "display_order";
		internal static readonly string Title_Image_ContextOpen = "開く";
	}
}
