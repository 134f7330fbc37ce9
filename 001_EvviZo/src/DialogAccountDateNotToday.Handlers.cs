/*
 * On load, puts the system exclamation icon in the dialog's picture box.
 */
using System;
using System.Drawing;

namespace EvviZo
{
    public partial class DialogAccountDateNotToday
    {
        private void DialogAccountDateNotToday_Load(object sender, EventArgs e)
        {
            pbx_icon.Image = SystemIcons.Exclamation.ToBitmap();
        }
    }
}
