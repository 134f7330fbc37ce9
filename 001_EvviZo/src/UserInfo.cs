namespace EvviZo
{
	/// <summary>
	/// The user the estimate screen is opened for (DialogEstimate's constructor); DialogEstimate.fnk_totalRyokin reads its
	/// entrusted-business number.
	/// </summary>
	internal class UserInfo
	{
		internal string JtakuNo;
	}
}
