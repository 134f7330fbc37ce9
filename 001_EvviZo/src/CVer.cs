using System;

namespace EvviZo
{
	/// <summary>
	/// Helpers the DM screen's date boxes and its surname box call (FormDM.TB名字_MouseClick, FormDM.TB日付1_to_Leave). The surname box's
	/// helper throws NotSupportedException.
	/// </summary>
	internal static class CVer
	{
		// FormDM.TB日付1_from_Leave, FormDM.TB日付1_to_Leave: is the text a valid date; on failure message holds the text shown to the user.
		internal static bool DatePicker(string text, ref string message)
		{
			return global::w.EtcFunction.CheckDate(text, ref message);
		}

		// FormDM.TB名字_MouseClick (the surname box's MouseClick)
		internal static void コード挿入1_clsFormDMref(object sender, EventArgs e)
		{
			throw new NotSupportedException("CVer.コード挿入1_clsFormDMref");
		}
	}
}
