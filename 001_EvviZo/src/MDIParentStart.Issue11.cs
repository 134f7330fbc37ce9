using System;

namespace EvviZo
{
	public partial class MDIParentStart
	{
		// The pet, visitor and spec the accounting screen opens (FormAccount.9.cs: Accessors.SetPetId copies
		// them after SetAbPetId). The lookup has no body in this tree yet; it refuses until written from its callers.
		internal static int ab_pet_id;
		internal static int ab_visitor_id;
		internal static int ab_spec_id;

		internal static void SetAbPetId(string karte_no)
		{
			throw new NotSupportedException("MDIParentStart.SetAbPetId");
		}
	}
}
