using System;
using System.Globalization;
using System.IO;
using System.Text;
using Microsoft.VisualBasic;

namespace EvviZo
{
	// The names the other pieces of MDIParentStart give their query parts, connections,
	// licence state and the INI reader.
	public partial class MDIParentStart
	{
		private static class QueryTable
		{
			internal const string SELECT = "SELECT * FROM ";
		}

		// The data database.
		private static class MdiParentMyDB
		{
			internal static string ConnectionString => global::w.ac.ConnectionString;
		}

		// The master database (postal codes and addresses).
		private static class MdiParentMyDB2
		{
			internal static string ConnectionString => global::w.ac.MasterConnectionString;
		}

		// Registration state kept by tmrDongleCheck_Tick, and the pet list's date helpers.
		private static class util
		{
			internal static bool IsRegist;

			internal static bool IsConnectUSB;

			internal static bool IsConnectDongle()
			{
				return DongleLicense.IsConnectDongle();
			}

			internal static bool CheckLicenseDongle(bool showMessage)
			{
				return DongleLicense.CheckLicenseDongle(showMessage);
			}

			internal static void AddErrorLog(string message)
			{
				global::w.EtcFunction.LogError(message);
			}

			// The birthday written out as a long date ("" when it is no date).
			internal static string autoFormatBirthday(string birth)
			{
				if (!Information.IsDate(birth))
				{
					return "";
				}
				return DateTime.Parse(birth).ToString("yyyy年M月d日", CultureInfo.InvariantCulture);
			}

			// The age in years and months on today's date ("" when the birthday is no date).
			internal static string calcAge(string birth)
			{
				if (!Information.IsDate(birth))
				{
					return "";
				}
				DateTime born = DateTime.Parse(birth);
				DateTime today = DateTime.Today;
				int months = (today.Year - born.Year) * 12 + today.Month - born.Month;
				if (today.Day < born.Day)
				{
					months--;
				}
				if (months < 0)
				{
					months = 0;
				}
				return (months / 12).ToString() + "歳" + (months % 12).ToString() + "ヶ月";
			}
		}

		// Reads one value of an INI file ("" when the file, section or key is absent).
		private static class Api
		{
			internal static string GetPrivateProfileString(string section, string key, string fileName)
			{
				if (!File.Exists(fileName))
				{
					return "";
				}
				bool inSection = false;
				foreach (string raw in File.ReadAllLines(fileName, Encoding.GetEncoding(932)))
				{
					string line = raw.Trim();
					if (line.StartsWith("[") && line.EndsWith("]"))
					{
						inSection = string.Compare(line.Substring(1, line.Length - 2).Trim(), section, true) == 0;
						continue;
					}
					int eq = line.IndexOf('=');
					if (inSection && eq > 0 && string.Compare(line.Substring(0, eq).Trim(), key, true) == 0)
					{
						return line.Substring(eq + 1).Trim();
					}
				}
				return "";
			}
		}
	}
}
