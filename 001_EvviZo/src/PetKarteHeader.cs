namespace EvviZo
{
	/// <summary>
	/// The pet's karte heading the estimate's print setting is opened with (DialogPrintSettingEstimate's constructor keeps
	/// it in _petKarteHeader); no code reads its members.
	/// </summary>
	internal class PetKarteHeader
	{
	}
}
