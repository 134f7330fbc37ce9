namespace EvviZo
{
	/// <summary>
	/// はがき印刷 (DialogPrintSettingPostCard) に呼び出し元が渡す印刷の指定。
	/// </summary>
	internal class clsPrintStruct
	{
	}
}
