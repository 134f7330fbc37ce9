namespace EvviZo.My.Resources
{
	// Readable entries the e-karte's diagnosis list reads (DialogDiagnosisList): the master tables of the
	// general and Anicom diagnosis categories and names, as ValdaVik's W/ClsConst.Values.vb names them.
	internal sealed partial class Resources
	{
		internal static string sql019 {
			get { return "MST_DIAG_NAME_GENERAL"; }
		}

		internal static string sql020 {
			get { return "MST_DIAG_CAT_ANICOM"; }
		}

		internal static string sql021 {
			get { return "MST_DIAG_CAT_GENERAL"; }
		}

		internal static string sql022 {
			get { return "MST_DIAG_NAME_ANICOM"; }
		}
	}
}
