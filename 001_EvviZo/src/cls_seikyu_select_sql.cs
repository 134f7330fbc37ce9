namespace EvviZo
{
	/// <summary>
	/// The bill record get_report (FormAccount) takes; no code reads its members.
	/// </summary>
	internal static class cls_seikyu_select_sql
	{
		internal class CLS_SEIKYU_ITEMS
		{
		}
	}
}
