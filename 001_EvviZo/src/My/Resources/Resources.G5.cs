namespace EvviZo.My.Resources
{
	// Readable entries the accounting dialogs read (DialogSalesEditCerti_Old: opening the manual PDF).
	internal sealed partial class Resources
	{
		internal static string ErrPDFGetAdobe {
			get { return "PDFファイルを表示するソフト (Adobe Reader など) がインストールされていません。"; }
		}

		internal static string ErrPDFFileNoExist {
			get { return "PDFファイルが見つかりません。\r\n"; }
		}

		internal static string ErrFileNo2 {
			get { return "\r\n("; }
		}

		internal static string ErrAppEnd {
			get { return ")\r\n処理を中断します。"; }
		}

		internal static string ApplicationName {
			get { return System.Windows.Forms.Application.ProductName; }
		}
	}
}
