using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	/// <summary>
	/// The caret of the medical memo's active text box (DialogEkarteMedicalMemo): its place is read from the focused
	/// box, hidden while a grid has focus and put back at the saved place.
	/// </summary>
	internal static class modCaret
	{
		internal static void SetSelectionLength(TextBox tbx, int length)
		{
			tbx.SelectionLength = length;
		}

		// DialogEkarteMedicalMemo.Grid_Enter, DialogEkarteMedicalMemo.Tab_Enter
		internal static void DestroyCaret(TextBox tbx)
		{
			tbx.HideSelection = true;
		}

		// DialogEkarteMedicalMemo.Grid_Leave
		internal static void ShowCaret(TextBox tbx, Point position)
		{
			tbx.HideSelection = false;
			tbx.SelectionStart = System.Math.Max(0, tbx.GetCharIndexFromPosition(position));
		}

		// DialogEkarteMedicalMemo.TextBox_Validating
		// The caret of the text box that has the focus, in the box's own coordinates.
		internal static Point GetCaretPos()
		{
			Control control = Form.ActiveForm;
			while (control is ContainerControl && ((ContainerControl)control).ActiveControl != null)
			{
				control = ((ContainerControl)control).ActiveControl;
			}
			TextBox tbx = control as TextBox;
			return tbx == null ? Point.Empty : tbx.GetPositionFromCharIndex(tbx.SelectionStart);
		}
	}
}
