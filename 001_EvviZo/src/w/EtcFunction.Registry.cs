using Microsoft.Win32;

namespace w
{
	// The registry: a print setting stored under its key, and the file associations of HKEY_CLASSES_ROOT (a PDF
	// program, keys, ProgIDs and shell commands).
	static partial class EtcFunction
	{
		// The name the urine/stool certificate dialog uses for storing a print setting under its key.
		internal static void SetRegistry(string key, string name, string value)
		{
			SetRegValue(key, name, value);
		}

		/// <summary>
		/// PDF を開くソフトが登録されているか (拡張子 .pdf の関連付け)
		/// </summary>
		internal static bool IsExistPdf()
		{
			using (Microsoft.Win32.RegistryKey key = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(".pdf"))
			{
				return key != null && !string.IsNullOrEmpty(key.GetValue("") as string);
			}
		}

		// Whether HKEY_CLASSES_ROOT has the key.
		internal static bool ClassesRootKeyExists(string key)
		{
			using (RegistryKey found = Registry.ClassesRoot.OpenSubKey(key))
			{
				return found != null;
			}
		}

		// The ProgID an extension is registered under ("" when none).
		internal static string GetProgId(string extension)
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
