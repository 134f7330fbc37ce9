namespace EvviZo
{
	/// <summary>
	/// The screen size setting the estimate screen is opened with (DialogEstimate's constructor keeps it in
	/// dpAppSize); none of its members is read in this tree.
	/// </summary>
	internal class AppSize
	{
	}
}
