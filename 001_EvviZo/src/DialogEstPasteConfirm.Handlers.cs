/*
 * Sets the picture box to the system question icon when the handler runs.
 */
using System;
using System.Drawing;

namespace EvviZo
{
    public partial class DialogEstPasteConfirm
    {
        private void Q8(object sender, EventArgs e)
        {
            pbx_icon.Image = SystemIcons.Question.ToBitmap();
        }
    }
}
