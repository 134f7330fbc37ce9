using System;

namespace EvviZo
{
	// What the main window holds for the account screen it opens: the unsettled-spec list's choices, and the pet,
	// visitor and spec of the account.
	public partial class MDIParentStart
	{
		// A fee-version choice that the next account must take: its name stands in for a spec key the list could not find.
		// Nothing sets one, so the list uses its own key.
		internal class VersionChoice
		{
			internal string VersionName;
		}

		internal VersionChoice MustBeChangedToVersionChoice;

		// The spec key whose visit days the account screen shows next.
		internal string visit_days_kind = "";

		internal void SetVisitDays(string kind)
		{
			visit_days_kind = kind;
		}

		// The pet, visitor and spec the account screen opens (FormAccount.Accessors.SetPetId copies them after
		// SetAbPetId). The lookup of a karte number has no statement in the code: it throws NotSupportedException.
		internal static int ab_pet_id;
		internal static int ab_visitor_id;
		internal static int ab_spec_id;

		internal static void SetAbPetId(string karte_no)
		{
			throw new NotSupportedException("MDIParentStart.SetAbPetId");
		}
	}
}
