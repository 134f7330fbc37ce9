namespace EvviZo
{
	/// <summary>
	/// A pet in DialogPetRegisterEdit's lists: m_id is its karte number (customer no - pet no).
	/// </summary>
	internal class BreedItemRef
	{
		internal string m_id = "";
	}
}
