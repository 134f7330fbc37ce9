namespace EvviZo
{
	// What the unsettled-spec list hands to the main window before it opens the account screen.
	public partial class MDIParentStart
	{
		// A fee-version choice that the next account must take: its name stands in for a spec key the list could not find.
		// Nothing in the tree sets one yet, so the list uses its own key.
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
	}
}
