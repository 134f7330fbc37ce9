namespace EvviZo
{
	/// <summary>
	/// The user the estimate screen is opened for (DialogEstimate's constructor); DialogEstimate.cs:2948 reads its
	/// entrusted-business number.
	/// </summary>
	internal class UserInfo
	{
		internal string JtakuNo;
	}
}
