using System;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
	// The state w.EtcFunction's pieces keep, and the native calls they make.
	static partial class EtcFunction
	{
		// The measurement-log import and the test log of ImportLogFiles: fields per imported row, the last
		// worker and model written, the warning file (without ".txt") and the error log.
		private static int log_field_count = 25;

		internal static string test_worker = "";

		internal static string test_model = "";

		private static string rqm = Conversions.ToString(global::g.kk.gocg());

		private static string rqn = Conversions.ToString(global::g.kk.goch());

		// The stored credentials (EnumServices).
		[System.Runtime.InteropServices.DllImport("advapi32.dll", EntryPoint = "CredEnumerateW", CharSet = System.Runtime.InteropServices.CharSet.Unicode, SetLastError = true)]
		private static extern bool CredEnumerate(string filter, int flag, ref int count, ref IntPtr credentials);

		// The customer display and reminder helpers of e: the display's serial port (vfd_port), the time of the last
		// send (vfd_last_send), the display driver's process (vfd_process), and the edit-control messages get_line_count and
		// scroll_lines send to a text box (EM_GETLINECOUNT; EM_SCROLL, whose parameter 1 scrolls one line down).
		private static System.IO.Ports.SerialPort vfd_port;
		private static System.DateTime vfd_last_send;
		private static System.Diagnostics.Process vfd_process;
		private const int EM_GETLINECOUNT = 0x00BA;
		private const int EM_SCROLL = 0x00B5;

		// The window message send both use (user32 SendMessage).
		[System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint = "SendMessage")]
		private static extern int SendMessage(System.IntPtr hWnd, int msg, int wParam, int lParam);

		// The settings of the insurance record export (CreateRecordInfoFile(petId, hokenMode) parses them into these fields and
		// record_quote_values/record_sex_text_style, which BuildRecordHeader and BuildRecordLine read).
		private static string record_file_extension;
		private static bool record_with_header;
		private static string[] record_owner_items;
		private static string[] record_pet_items;
		private static int record_kana_style;
		private static bool record_with_claim_kind;
		private static bool record_owner_code_as_number;
		private static int record_address_option;
		private static bool record_birth_date_as_numbers;
		private static bool record_birth_date_no_separator;
		private static bool record_weight_converted;
	}
}
