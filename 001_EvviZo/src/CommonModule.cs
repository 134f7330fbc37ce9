using System.IO;
using System.Windows.Forms;

namespace EvviZo
{
	// Helpers for starting outside tools (partial: each user adds its members in its own file).
	internal static partial class CommonModule
	{
		// The staff picker (VALDANIX109_Base) is offered when it is installed beside the program.
		internal static bool IsStaffSelectAvailable()
		{
			return File.Exists(Path.Combine(Application.StartupPath, "VALDANIX109_Base" + global::w.ac.ExeExtension));
		}
	}
}
