/*
 * Blinks a set of warning labels with a WinForms timer that disposes of itself once done, and
 * leaves the labels visible at the end.
 */
using System.Collections.Generic;
using System.Windows.Forms;

namespace EvviZo
{
	/// <summary>
	/// 入力欄の警告表示を点滅させて、見落としを防ぐ (DialogUnRegistKarteAdd)
	/// </summary>
	internal static class DlgAlertDialog
	{
		// 警告ラベルを数回点滅させ、最後は表示したままにする
		internal static void BlinkLabel(List<Label> labels)
		{
			int count = 0;
			Timer timer = new Timer();
			timer.Interval = 150;
			timer.Tick += (sender, e) =>
			{
				count++;
				foreach (Label label in labels)
				{
					label.Visible = count % 2 == 0;
				}
				// Odd ticks hide the labels and even ticks show them, so six ticks at 150 ms give
				// three blinks over about 0.9 s.
				if (count >= 6)
				{
					timer.Stop();
					timer.Dispose();
					foreach (Label label in labels)
					{
						label.Visible = true;
					}
				}
			};
			timer.Start();
		}
	}
}
