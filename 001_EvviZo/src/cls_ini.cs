using System;

namespace EvviZo
{
	/// <summary>
	/// The saved print settings the accounting print reads (FormAccount.F). The value names are
	/// those of w.ac; the reader throws NotSupportedException.
	/// </summary>
	internal static class cls_ini
	{
		internal static string REG_NAME_PRINTERNAME { get { return global::w.ac.REG_NAME_PRINTERNAME; } }
		internal static string REG_NAME_PAPERNAME { get { return global::w.ac.REG_NAME_PAPERNAME; } }
		internal static string REG_NAME_SOURCENAME { get { return global::w.ac.REG_NAME_SOURCENAME; } }
		internal static string REG_NAME_LANDSCAPE { get { return global::w.ac.REG_NAME_LANDSCAPE; } }
		internal static string REG_NAME_COLOR { get { return global::w.ac.REG_NAME_COLOR; } }

		internal static string get(string section, string name, string defaultValue)
		{
			throw new NotSupportedException("cls_ini.get");
		}
	}
}
