using System;
using System.IO;

namespace EvviZo
{
	// File housekeeping of DialogVisitorAdd.
	internal static class LogProc
	{
		// Deletes a file; a file that cannot be deleted is left as it is.
		internal static void FileDel(string path)
		{
			try
			{
				File.Delete(path);
			}
			catch (IOException)
			{
			}
			catch (UnauthorizedAccessException)
			{
			}
		}
	}
}
