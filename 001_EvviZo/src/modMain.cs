namespace EvviZo
{
	// The constants module the e-karte's dialogs read as modMain (DialogDiagnosisList names it
	// global::EvviZo.modMain): the constants of w.ac, plus the diagnosis list's connection.
	internal class modMain : global::w.ac
	{
		// The diagnosis masters live in the clinic's data database, as in ValdaVik's DialogSpecDiagList.
		internal static string getTrial
		{
			get
			{
				return ConnectionString;
			}
		}
	}
}
