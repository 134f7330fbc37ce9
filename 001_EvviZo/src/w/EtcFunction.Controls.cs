using System;
using System.Windows.Forms;

namespace w
{
	// Helpers of input fields and other controls: the handlers the e-karte's dialogs (DialogKensaAddEdit) wire
	// through w.EtcFunction (the same as EvviZo.FunctionLibrary), the caret and the mouse pointer, and a text measured on a
	// control.
	static partial class EtcFunction
	{
		internal static void ChangeControlBackColor_Enter(object sender, EventArgs e)
		{
			EvviZo.FunctionLibrary.ChangeControlBackColor_Enter(sender, e);
		}

		internal static void ChangeControlBackColor_Leave(object sender, EventArgs e)
		{
			EvviZo.FunctionLibrary.ChangeControlBackColor_Leave(sender, e);
		}

		internal static void EnterKeyChangeTabKey(object sender, KeyEventArgs e)
		{
			EvviZo.FunctionLibrary.EnterKeyChangeTabKey(sender, e);
		}

		// Selects the field's text when it takes the focus.
		internal static void SelectText(object sender, EventArgs e)
		{
			EvviZo.FunctionLibrary.SelectText(sender, e);
		}

		// Puts the caret of the text box back at the given character index.
		internal static void cursol_move_index_of_textbox(TextBox tbx, int index)
		{
			tbx.SelectionStart = Math.Max(0, Math.Min(index, tbx.TextLength));
			tbx.SelectionLength = 0;
			tbx.ScrollToCaret();
		}

		// Where the mouse pointer is on the screen.
		internal static System.Drawing.Point get_cursor_position()
		{
			return Cursor.Position;
		}

		// Where the caret of the focused text box is (in the box), before the focus moves on.
		internal static System.Drawing.Point GetCaretPosition()
		{
			Form form = Form.ActiveForm;
			TextBoxBase box = form == null ? null : form.ActiveControl as TextBoxBase;
			return box == null ? System.Drawing.Point.Empty : box.GetPositionFromCharIndex(box.SelectionStart);
		}

		// Puts the caret of the box back at the place GetCaretPosition gave.
		internal static void SetCaretPosition(TextBoxBase box, System.Drawing.Point caret)
		{
			box.SelectionStart = box.GetCharIndexFromPosition(caret);
			box.SelectionLength = 0;
		}

		// The label-width shortening of Impl.GetAjustLengthString.
		internal static string GetAjustLengthString(string text, System.Windows.Forms.Label label)
		{
			return Impl.GetAjustLengthString(text, label);
		}

		// One 100 ms step of Sleep: the window handles its messages meanwhile.
		internal static void Sleep()
		{
			Sleep(100L);
		}

		// Width of a text in pixels when drawn with the font.
		internal static double GetTextPixel(string text, System.Drawing.Font font)
		{
			return System.Windows.Forms.TextRenderer.MeasureText(text ?? "", font).Width;
		}
	}
}
