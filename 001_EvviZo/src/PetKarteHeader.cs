namespace EvviZo
{
	/// <summary>
	/// The pet's karte heading the estimate's print setting is opened with (DialogPrintSettingEstimate's constructor keeps
	/// it in _petKarteHeader); none of its members is read in this tree.
	/// </summary>
	internal class PetKarteHeader
	{
	}
}
