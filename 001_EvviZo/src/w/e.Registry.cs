using Microsoft.VisualBasic;
using Microsoft.Win32;

namespace w
{
	// The helpers of w/_.cs (file associations and the FCR/Regius name texts) that it calls and
	// does not hold.
	static partial class e
	{
		// Half-width katakana for the export files: the long vowel mark and spaces in their
		// half-width forms.
		internal static string q(string text)
		{
			return (text ?? "").Replace('ー', 'ｰ').Replace('－', '-').Replace('　', ' ');
		}

		// A person's name as the export files write it: family and first name with the separator.
		internal static string x(string last_name, string first_name)
		{
			return last_name + (string)global::g.kk.xtr() + first_name;
		}

		// Whether HKEY_CLASSES_ROOT has the key.
		internal static bool xfk(string key)
		{
			using (RegistryKey found = Registry.ClassesRoot.OpenSubKey(key))
			{
				return found != null;
			}
		}

		// The ProgID an extension is registered under ("" when none).
		internal static string b(string extension)
		{
			using (RegistryKey found = Registry.ClassesRoot.OpenSubKey(extension))
			{
				object value = found == null ? null : found.GetValue("");
				return value == null ? "" : value.ToString();
			}
		}

		// The command of a shell verb of a key of HKEY_CLASSES_ROOT ("" when none).
		internal static string GetClassesRootCommand(string key, string verb)
		{
			using (RegistryKey found = Registry.ClassesRoot.OpenSubKey(key + "\\shell\\" + verb + "\\command"))
			{
				object value = found == null ? null : found.GetValue("");
				return value == null ? "" : value.ToString();
			}
		}
	}
}
