namespace EvviZo.My.Resources
{
	// Readable entries the spreadsheet print dialog reads (DialogPrintSettingSpreadSheet: progress message and its dots).
	internal sealed partial class Resources
	{
		internal static string label66 {
			get { return "印刷データ作成中"; }
		}

		internal static string label67 {
			get { return "."; }
		}
	}
}
