using System;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
	// The state w.EtcFunction's pieces keep, and the native calls they make.
	static partial class EtcFunction
	{
		// The measurement-log import and the test log of ImportLogFiles: fields per imported row, the last
		// worker and model written, the warning file (without ".txt") and the error log.
		private static int rqj = 25;

		internal static string rqk = "";

		internal static string rql = "";

		private static string rqm = Conversions.ToString(global::g.kk.gocg());

		private static string rqn = Conversions.ToString(global::g.kk.goch());

		// The stored credentials (EnumServices).
		[System.Runtime.InteropServices.DllImport("advapi32.dll", EntryPoint = "CredEnumerateW", CharSet = System.Runtime.InteropServices.CharSet.Unicode, SetLastError = true)]
		private static extern bool a(string filter, int flag, ref int count, ref IntPtr credentials);

		// The customer display and reminder helpers of e: the display's serial port (rov), the time of the last
		// send (rox), the display driver's process (roy), and the edit-control messages get_line_count and
		// scroll_lines send to a text box (EM_GETLINECOUNT; EM_SCROLL, whose parameter 1 scrolls one line down).
		private static System.IO.Ports.SerialPort rov;
		private static System.DateTime rox;
		private static System.Diagnostics.Process roy;
		private const int roz = 0x00BA;
		private const int rpa = 0x00B5;

		// The window message send both use (user32 SendMessage).
		[System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint = "SendMessage")]
		private static extern int a(System.IntPtr hWnd, int msg, int wParam, int lParam);

		// The settings of the insurance record export (a(petId, hokenMode) parses them into these fields and
		// rpo/rpy, which xik and a(DataRow, int) read).
		private static string rpn;
		private static bool rpp;
		private static string[] rpq;
		private static string[] rpr;
		private static int rps;
		private static bool rpt;
		private static bool rpu;
		private static int rpv;
		private static bool rpw;
		private static bool rpx;
		private static bool rpz;
	}
}
