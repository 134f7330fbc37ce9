using System.Windows.Forms;

namespace EvviZo
{
	/// <summary>
	/// 請求書・領収書の印刷設定
	/// </summary>
	internal class DialogPrintSettingBillReceipt : Form
	{
		internal enum PrintMode
		{
			Normal,
			Deposit
		}

		// 印刷の種類
		internal PrintMode PrintKind;

		// 発行済みの連番 (印刷後に +1 して保存する)
		internal int IssuedNumber;
	}
}
