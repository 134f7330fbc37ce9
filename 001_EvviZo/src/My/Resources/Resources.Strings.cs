namespace EvviZo.My.Resources
{
	// Readable entries the B6 form order dialog reads (DialogB6Order).
	internal sealed partial class Resources
	{
		internal static string FONT_MAIN {
			get { return "Yu Gothic UI"; }
		}

		internal static string FONT_DEFAULT {
			get { return "MS UI Gothic"; }
		}

		internal static string B6_ORDER_TITLE {
			get { return "B6用紙の注文"; }
		}

		internal static string B6_ORDER_BTN_PRINT {
			get { return "注文書を印刷する"; }
		}

		internal static string B6_ORDER_BTN_WEB {
			get { return "Webで注文する"; }
		}

		internal static string B6_ORDER_BTN_CANCEL {
			get { return "キャンセル"; }
		}

		internal static string B6_ORDER_XLSX_FILE {
			get { return "B6Order.xlsx"; }
		}
	}
}
