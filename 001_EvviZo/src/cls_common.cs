using System;
using System.Drawing;
using System.IO;

namespace EvviZo
{
	/// <summary>
	/// Helpers of the accounting print and the journal tool launch (FormAccount.8.cs). The logo and the file delete do
	/// their work; the debug log and the DEVMODE are only reached behind the hidden printer section (cls_Const.pl),
	/// and the deposit entry (a) is hidden: those throw NotSupportedException.
	/// </summary>
	internal static class cls_common
	{
		// FormAccount.8.cs:374 (the clinic logo of the spec sheet)
		internal static Bitmap bmp_select(string path)
		{
			using (Image image = Image.FromFile(path))
			{
				return new Bitmap(image);
			}
		}

		// FormAccount.8.cs:414
		internal static void os_Logging_append_debug_log(string text)
		{
			throw new NotSupportedException("cls_common.os_Logging_append_debug_log");
		}

		// FormAccount.8.cs:417 (the printer's DEVMODE)
		internal static IntPtr os_create_DEVMODE(string printerName, string logging)
		{
			throw new NotSupportedException("cls_common.os_create_DEVMODE");
		}

		// FormAccount.8.cs:663,732
		internal static void os_DeleteFile_force(string path)
		{
			File.SetAttributes(path, FileAttributes.Normal);
			File.Delete(path);
		}

		// FormAccount.8.cs:604 (wno: a deposit entry)
		internal static void a(int kind, string mf, int edano, string p3, string p4, string p5, string p6, string p7, decimal amount)
		{
			throw new NotSupportedException("cls_common.a");
		}
	}
}
