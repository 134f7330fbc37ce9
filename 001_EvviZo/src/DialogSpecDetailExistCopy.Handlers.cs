/*
 * Shows the system question icon in the picture box when the form loads.
 */
using System;
using System.Drawing;

namespace EvviZo
{
	public partial class DialogSpecDetailExistCopy
	{
		private void DialogSpecDetailExistCopy_Load(object sender, EventArgs e)
		{
			pbx_icon.Image = SystemIcons.Question.ToBitmap();
		}
	}
}
