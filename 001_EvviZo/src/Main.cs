namespace EvviZo
{
	// Formats and keys the hospitalization dialog reads.
	internal static class Main
	{
		// A date box's text.
		internal const string date9 = "yyyy/MM/dd";

		// The keystroke that moves to the next box (SendKeys).
		internal const string send_key_tab = "{TAB}";
	}
}
