using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	/// <summary>
	/// Helpers of the karte item list's input boxes (UserCtrlEkarteItemList): the box's font size, and the pop-up
	/// handling of a box over the grid. The font size is read and set on the box's own font; the box's caret is
	/// hidden and put back as the medical memo does it (modCaret).
	/// </summary>
	internal static class ekarte_cale_class
	{
		internal static int get_font_size(TextBox tbx)
		{
			return (int)Math.Round(tbx.Font.Size);
		}

		internal static void set_font_size(TextBox tbx, int size)
		{
			tbx.Font = new Font(tbx.Font.FontFamily, size, tbx.Font.Style);
		}

		// UserCtrlEkarteItemList.OnDblClicked (the box shown where the grid was clicked)
		internal static void Handle(TextBox tbx, Point location)
		{
			modCaret.ShowCaret(tbx, location);
		}

		// UserCtrlEkarteItemList.OnItemGridLeaved, UserCtrlEkarteItemList.OnLeaved
		internal static void UNHandle(TextBox tbx)
		{
			modCaret.DestroyCaret(tbx);
		}

		// UserCtrlEkarteItemList.C1DockingTab1_Leave (where the grid was clicked)
		internal static Point GetLocation()
		{
			return modCaret.GetCaretPos();
		}
	}
}
