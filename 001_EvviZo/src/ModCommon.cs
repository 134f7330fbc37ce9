using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	/// <summary>
	/// 共通処理 (入力欄の色・数字入力・画面の中央寄せ) と、隠し文字列の断片表 Ahd
	/// </summary>
	internal static class ModCommon
	{
		/// <summary>
		/// Fragments of the hidden-string table, read by index. Like g.kk, the text is not in the
		/// repository: every entry is an empty string.
		/// </summary>
		internal static readonly object[] Ahd = CreateAhd(3697);

		private static object[] CreateAhd(int count)
		{
			object[] table = new object[count];
			for (int i = 0; i < count; i++)
			{
				table[i] = string.Empty;
			}
			return table;
		}

		// フォーカスが来たら、背景色を変える
		internal static void ChangeControlBackColor_Enter(object sender, EventArgs e)
		{
			Control ctl = sender as Control;
			if (ctl is TextBox || ctl is ComboBox)
			{
				ctl.BackColor = Color.LemonChiffon;
			}
		}

		// フォーカスが外れたら、背景色を戻す
		internal static void ChangeControlBackColor_Leave(object sender, EventArgs e)
		{
			Control ctl = sender as Control;
			if (ctl is TextBox || ctl is ComboBox)
			{
				ctl.BackColor = SystemColors.Window;
			}
		}

		// 数字オンリーの入力制限 (エンターは次の項目へ)
		internal static void InputControlNumeric(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				SendKeys.Send("{TAB}");
				return;
			}
			if ((e.KeyChar < '0' || '9' < e.KeyChar) && e.KeyChar != '\b')
			{
				e.Handled = true;
			}
		}

		// 画面を親 (無ければ作業領域) の中央に置く
		internal static void SetFormCentering(Form form, int width, int height)
		{
			Rectangle area = form.Owner != null ? form.Owner.Bounds : Screen.FromControl(form).WorkingArea;
			form.StartPosition = FormStartPosition.Manual;
			form.Location = new Point(area.Left + (area.Width - width) / 2, area.Top + (area.Height - height) / 2);
		}
	}
}
