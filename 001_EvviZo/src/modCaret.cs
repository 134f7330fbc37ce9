using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	/// <summary>
	/// The caret of the medical memo's active text box (DialogEkarteMedicalMemo). The selection length is set on the
	/// box; the caret calls throw NotSupportedException.
	/// </summary>
	internal static class modCaret
	{
		internal static void SetSelectionLength(TextBox tbx, int length)
		{
			tbx.SelectionLength = length;
		}

		// DialogEkarteMedicalMemo.cs:418,436
		internal static void DestroyCaret(TextBox tbx)
		{
			throw new NotSupportedException("modCaret.DestroyCaret");
		}

		// DialogEkarteMedicalMemo.cs:427
		internal static void ShowCaret(TextBox tbx, Point position)
		{
			throw new NotSupportedException("modCaret.ShowCaret");
		}

		// DialogEkarteMedicalMemo.cs:454
		internal static Point GetCaretPos()
		{
			throw new NotSupportedException("modCaret.GetCaretPos");
		}
	}
}
