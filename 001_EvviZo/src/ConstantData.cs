using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	/// <summary>
	/// The readable names FormConsultHistory.8 reads (its own resource table).
	/// </summary>
	internal static class ConstantData
	{
		internal static readonly string CallEventType_ContextOpen = Conversions.ToString(ResourceStrings.gybfb());
		internal static readonly string FILENAME_EXEC = Conversions.ToString(ResourceStrings.gybfc());
		internal static readonly string HTML_Background_Color_Transparent = Conversions.ToString(ResourceStrings.gybfd());
		internal static readonly string HTML_Element_Sendmessage = Conversions.ToString(ResourceStrings.gybfe());
		internal static readonly string HTML_Element_Tagname = Conversions.ToString(ResourceStrings.gybff());
		internal static readonly string HTML_EventKey = Conversions.ToString(ResourceStrings.gybfg());
		internal static readonly string HTML_FileToHandedOverStoreImages = Conversions.ToString(ResourceStrings.gybfh());
		internal static readonly string HtmlTopPetCheckupResultImageKantai = Conversions.ToString(ResourceStrings.gybfi());
		internal static readonly string HtmlTopPetCheckupResultSettingWidth = Conversions.ToString(ResourceStrings.gybfj());
		internal static readonly string HtmlTopPetImageArea = Conversions.ToString(ResourceStrings.gybfk());
		internal static readonly string SQL_COMMA_QUOTE = ", '";
		internal static readonly string SQL_DATE_FORMAT_DATETIME = "yyyy/MM/dd HH:mm:ss";
		internal static readonly string SQL_DATE_FORMAT_DAY = "yyyy/MM/dd";
		internal static readonly string SQL_JOIN_BenExam_ConsultHistory = Conversions.ToString(ResourceStrings.gybfl());
		internal static readonly string SQL_JOIN_NyoExam_ConsultHistory = Conversions.ToString(ResourceStrings.gybfm());
		internal static readonly string SQL_ON_BenExam_WHERE_ID = Conversions.ToString(ResourceStrings.gybfn());
		internal static readonly string SQL_ON_NyoExam_WHERE_ID = Conversions.ToString(ResourceStrings.gybfo());
		internal static readonly string SQL_QUOTE = "'";
		internal static readonly string SQL_SELECT_COLUMN_VisitorId = Conversions.ToString(ResourceStrings.gybfp());
		internal static readonly string SQL_SELECT_FROM_PetConsultHistory = Conversions.ToString(ResourceStrings.gybfq());
		internal static readonly string SQL_SELECT_OwnerEND = Conversions.ToString(ResourceStrings.gybfr());
		internal static readonly string SQL_SELECT_PetName = Conversions.ToString(ResourceStrings.gybfs());
		internal static readonly string SQL_SELECT_PetNameEND = Conversions.ToString(ResourceStrings.gybft());
		internal static readonly string SQL_SORT_DESC = " DESC";
		internal static readonly string SQL_WHERE_OLDER_THAN_WEEKS = Conversions.ToString(ResourceStrings.gybfu());
		internal static readonly string SQL_WHERE_PetInfoKarteId = Conversions.ToString(ResourceStrings.gybfv());
		internal static readonly string ScriptOpenTag = Conversions.ToString(ResourceStrings.gybfw());
		internal static readonly string Shift_JIS = "Shift_JIS";
		internal static readonly string SqlImages_DISPLAYORDER_IS_DESC = Conversions.ToString(ResourceStrings.gybfx());
		internal static readonly string SqlImages_INSERT_COLUMN_01 = Conversions.ToString(ResourceStrings.gybfy());
		internal static readonly string SqlImages_INSERT_COLUMN_02 = Conversions.ToString(ResourceStrings.gybfz());
		internal static readonly string SqlImages_INSERT_COLUMN_03 = Conversions.ToString(ResourceStrings.gybga());
		internal static readonly string SqlImages_INSERT_COLUMN_04 = Conversions.ToString(ResourceStrings.gybgb());
		internal static readonly string SqlImages_INSERT_COLUMN_05 = Conversions.ToString(ResourceStrings.gybgc());
		internal static readonly string SqlImages_INSERT_COLUMN_06 = Conversions.ToString(ResourceStrings.gybgd());
		internal static readonly string SqlImages_INSERT_COLUMN_07 = Conversions.ToString(ResourceStrings.gybge());
		internal static readonly string SqlImages_INSERT_COLUMN_08 = Conversions.ToString(ResourceStrings.gybgf());
		internal static readonly string SqlImages_INSERT_COLUMN_09 = Conversions.ToString(ResourceStrings.gybgg());
		internal static readonly string SqlImages_INSERT_COLUMN_10 = Conversions.ToString(ResourceStrings.gybgh());
		internal static readonly string SqlImages_INSERT_COLUMN_START = Conversions.ToString(ResourceStrings.gybgi());
		internal static readonly string SqlImages_INSERT_VALUES_START = Conversions.ToString(ResourceStrings.gybgj());
		internal static readonly string TBL_CONSULT_HISTORY_AllImages = Conversions.ToString(ResourceStrings.gybgk());
		internal static readonly string TBL_IMAGES_DISPLAYORDER = Conversions.ToString(ResourceStrings.gybgl());
		internal static readonly string Title_Image_ContextOpen = Conversions.ToString(ResourceStrings.gybgm());
	}
}
