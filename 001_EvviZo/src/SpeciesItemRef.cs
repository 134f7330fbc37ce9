namespace EvviZo
{
	/// <summary>
	/// The customer in DialogPetRegisterEdit: m_breed_id_scheme is the start of its pets' karte
	/// numbers (the customer number and the separator).
	/// </summary>
	internal class SpeciesItemRef
	{
		internal string m_breed_id_scheme = "";
	}
}
