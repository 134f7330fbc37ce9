namespace w
{
	// The state of the customer display and reminder helpers of e.2.cs: the display's serial port (rov), the time of
	// the last send (rox), the display driver's process (roy), and the edit-control messages get_line_count and
	// scroll_lines send to a text box (EM_GETLINECOUNT; EM_SCROLL, whose parameter 1 scrolls one line down).
	static partial class e
	{
		private static System.IO.Ports.SerialPort rov;
		private static System.DateTime rox;
		private static System.Diagnostics.Process roy;
		private const int roz = 0x00BA;
		private const int rpa = 0x00B5;

		// The window message send both use (user32 SendMessage).
		[System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint = "SendMessage")]
		private static extern int a(System.IntPtr hWnd, int msg, int wParam, int lParam);
	}
}
