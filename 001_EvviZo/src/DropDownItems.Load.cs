using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DropDownItems
	{
		// Opens at the start position as wide as the button with one 20-pixel row per named entry;
		// the date labels serve the list-less pop-up only.
		private void DropDownItems_Load(object sender, EventArgs e)
		{
			Location = m_startpos;
			if (subcategories_no.Count > 0)
			{
				lbl_today.Visible = false;
				lbl_setday.Visible = false;
				drawSubCategoryLabels();
				int rows = 0;
				foreach (string name in subcategories_name)
				{
					if (name != "")
					{
						rows++;
					}
				}
				list_height = rows * m_ItemHeight;
				Size = new Size(subcategories_width, list_height);
			}
			else
			{
				list_height = Height;
			}
			global::w.EtcFunction.SetAnimation(this, 40);
		}

		private void Timer1_Tick(object sender, EventArgs e)
		{
			Timer1.Stop();
		}
	}
}
