namespace EvviZo
{
	/// <summary>
	/// 会計の印刷用データセット
	/// </summary>
	internal class DataSet_Account_2 : System.Data.DataSet
	{
	}
}
