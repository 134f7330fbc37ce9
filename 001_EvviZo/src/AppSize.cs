namespace EvviZo
{
	/// <summary>
	/// The screen size setting the estimate screen is opened with (DialogEstimate's constructor keeps it in
	/// dpAppSize); no code reads its members.
	/// </summary>
	internal class AppSize
	{
	}
}
