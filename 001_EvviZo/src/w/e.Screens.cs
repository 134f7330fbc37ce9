using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
	// The main window's and Home's names on e (FormHome calls e as PublicFunction).
	static partial class e
	{
		// The measurement-log import and the test log of e.7.cs: fields per imported row, the last
		// worker and model written, the warning file (without ".txt") and the error log.
		private static int rqj = 25;

		internal static string rqk = "";

		internal static string rql = "";

		private static string rqm = Conversions.ToString(global::g.kk.gocg());

		private static string rqn = Conversions.ToString(global::g.kk.goch());

		// The stored credentials (EnumServices).
		[System.Runtime.InteropServices.DllImport("advapi32.dll", EntryPoint = "CredEnumerateW", CharSet = System.Runtime.InteropServices.CharSet.Unicode, SetLastError = true)]
		private static extern bool a(string filter, int flag, ref int count, ref IntPtr credentials);

		// F10 on Home: this PC's name and addresses and the program version.
		internal static void ShowPCInfo()
		{
			MessageBox.Show(Environment.MachineName + Environment.NewLine + q() + Environment.NewLine + z() + Environment.NewLine + Application.ProductVersion, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information);
		}

		// The debug confirmation is asked for only when the program's debug setting is on.
		internal static bool IsDebugcode_confirm()
		{
			return Operators.CompareString(GetRegValue((string)global::g.kk.zac(), Conversions.ToString(global::g.kk.goce()), ""), ac.ON, false) == 0;
		}

		// Asks for the debug code and writes it to the log.
		internal static void DEBUG_confirm_inpute()
		{
			string code = Interaction.InputBox("DEBUG", Application.ProductName, "");
			if (code != "")
			{
				xii(DateAndTime.Now.ToString() + " DEBUG " + code);
			}
		}

		// Leaving Home for the customer screen: the notice shown on Home goes away.
		internal static void BeforeCustInfo()
		{
			BeforeModeChange();
		}

		// Home's balloon timer: Home erases its balloon itself (EraseBaloon), no other timer runs.
		internal static void DSKillTimer()
		{
		}

		// Before another program runs from the utilities: pending window messages are handled first.
		internal static void PrepareExternalRun()
		{
			Application.DoEvents();
		}

		// Starts another program; false when it is missing or does not start.
		internal static bool RunExternal(string path)
		{
			try
			{
				string fullPath = System.IO.Path.GetFullPath(path);
				if (!System.IO.File.Exists(fullPath))
				{
					return false;
				}
				System.Diagnostics.Process.Start(fullPath);
				return true;
			}
			catch (Exception)
			{
				return false;
			}
		}

		// Steps whose work is not in this tree: they change nothing.
		internal static void sendAquaReceiptConfigration()
		{
		}

		internal static void xhl()
		{
		}

		internal static void j()
		{
		}

		internal static void c(string karte_no)
		{
		}

		internal static bool xhh()
		{
			return false;
		}
	}
}
