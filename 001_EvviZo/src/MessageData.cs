using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	/// <summary>
	/// The readable names FormConsultHistory.8 reads (its own resource table).
	/// </summary>
	internal static class MessageData
	{
		internal static readonly string MsgAnpwebCopyErrTitle = Conversions.ToString(ResourceStrings.gybgn());
		internal static readonly string MsgAnpwebErrTitle = Conversions.ToString(ResourceStrings.gybgo());
		internal static readonly string MsgCautionTitle = Conversions.ToString(ResourceStrings.gybgp());
		internal static readonly string MsgCheckupResult = Conversions.ToString(ResourceStrings.gybgq());
		internal static readonly string MsgErr = Conversions.ToString(ResourceStrings.gybgr());
		internal static readonly string MsgExistingPathDetectionCancel = Conversions.ToString(ResourceStrings.gybgs());
		internal static readonly string MsghkfrAppTitle = Conversions.ToString(ResourceStrings.gybgt());
		internal static readonly string msgAuthorityFail = Conversions.ToString(ResourceStrings.gybgu());
		internal static readonly string msgBenExamDataDoesNotExist = Conversions.ToString(ResourceStrings.gybgv());
		internal static readonly string msgContactAdmin = Conversions.ToString(ResourceStrings.gybgw());
		internal static readonly string msgFailCopyAnpwebFile = Conversions.ToString(ResourceStrings.gybgx());
		internal static readonly string msgFailDetectAnpwebFolder = Conversions.ToString(ResourceStrings.gybgy());
		internal static readonly string msgFailSearchImageJpg = Conversions.ToString(ResourceStrings.gybgz());
		internal static readonly string msgFileDoesnotExist = Conversions.ToString(ResourceStrings.gybha());
		internal static readonly string msgInvalidAnpwebUrl = Conversions.ToString(ResourceStrings.gybhb());
		internal static readonly string msgNyoExamDataDoesNotExist = Conversions.ToString(ResourceStrings.gybhc());
		internal static readonly string msgXrayFileDoesnotExist = Conversions.ToString(ResourceStrings.gybhd());
	}
}
