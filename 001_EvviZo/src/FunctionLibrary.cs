/*
 * Shared handlers for input fields. Focus colour changes are passed on to ModCommon. A text box's
 * text is selected when it gets focus, Enter moves focus to the next control, and date fields
 * accept only digits, slashes and backspace.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	/// <summary>
	/// 入力欄の共通処理 (DialogSysCoordVFile が読む名前)。色の出し入れは ModCommon のもの。
	/// </summary>
	internal static class FunctionLibrary
	{
		internal const string FORMAT_DATE = "yyyy/MM/dd";

		internal static void ChangeControlBackColor_Enter(object sender, EventArgs e)
		{
			ModCommon.ChangeControlBackColor_Enter(sender, e);
		}

		internal static void ChangeControlBackColor_Leave(object sender, EventArgs e)
		{
			ModCommon.ChangeControlBackColor_Leave(sender, e);
		}

		// フォーカスが来たら、入力済みの文字を全選択する
		internal static void SelectText(object sender, EventArgs e)
		{
			TextBox tbox = sender as TextBox;
			if (tbox != null)
			{
				// BeginInvoke runs SelectAll after the current focus event has finished, so the
				// selection is not cleared by the processing that follows, such as a mouse click
				// placing the caret.
				tbox.BeginInvoke(new MethodInvoker(tbox.SelectAll));
			}
		}

		// エンターキーで次の項目へ
		internal static void EnterKeyChangeTabKey(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Enter)
			{
				e.SuppressKeyPress = true;
				Control ctl = sender as Control;
				Form form = ctl == null ? null : ctl.FindForm();
				if (form != null)
				{
					// Shift+Enter moves backward. The trailing arguments keep to tab stops,
					// include nested controls and wrap around at the ends.
					form.SelectNextControl(ctl, !e.Shift, true, true, true);
				}
			}
		}

		// 数字とスラッシュだけの入力制限 (日付欄)
		internal static void InputControlNumericAndSlash(object sender, KeyPressEventArgs e)
		{
			// Backspace is let through so that typed characters can still be deleted.
			if ((e.KeyChar < '0' || '9' < e.KeyChar) && e.KeyChar != '/' && e.KeyChar != '\b')
			{
				e.Handled = true;
			}
		}
	}
}
