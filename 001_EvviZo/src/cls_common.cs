using System;
using System.Drawing;
using System.IO;

namespace EvviZo
{
	/// <summary>
	/// Helpers of the accounting print and the journal tool launch. The logo and the file delete do
	/// their work; the debug log and the DEVMODE are only reached behind the hidden printer section (cls_Const.pl),
	/// and the deposit entry (a) is hidden: those throw NotSupportedException.
	/// </summary>
	internal static class cls_common
	{
		// FormAccount.get_report (the clinic logo of the spec sheet)
		internal static Bitmap bmp_select(string path)
		{
			using (Image image = Image.FromFile(path))
			{
				return new Bitmap(image);
			}
		}

		// FormAccount.F
		internal static void os_Logging_append_debug_log(string text)
		{
			throw new NotSupportedException("cls_common.os_Logging_append_debug_log");
		}

		// FormAccount.F (the printer's DEVMODE)
		internal static IntPtr os_create_DEVMODE(string printerName, string logging)
		{
			throw new NotSupportedException("cls_common.os_create_DEVMODE");
		}

		// FormAccount.T, FormAccount.LaunchWithData
		internal static void os_DeleteFile_force(string path)
		{
			File.SetAttributes(path, FileAttributes.Normal);
			File.Delete(path);
		}

		// FormAccount.wno: a deposit entry
		internal static void a(int kind, string mf, int edano, string p3, string p4, string p5, string p6, string p7, decimal amount)
		{
			throw new NotSupportedException("cls_common.a");
		}
	}
}
