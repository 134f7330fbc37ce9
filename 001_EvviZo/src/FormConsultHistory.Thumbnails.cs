using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		/// <summary>
		/// One image thumbnail of the image list: frame, picture, caption, the perforation strips
		/// on both sides, the selection mark, its key and tag, and its click events.
		/// </summary>
		private partial class ThumbnailFrame
		{
			internal PanelEx panel;
			internal PictureBox pictureBox;
			internal Label dateLabel;
			internal Panel perforationLeftPanel;
			internal Panel perforationRightPanel;
			internal Label markLabel;
			internal string key = "";
			internal string tag = "";
			// The pointer is over the frame: the frame is drawn highlighted.
			internal bool highlighted;
			internal ItemClickEventHandler itemClickHandler;
			internal ItemMouseEventHandler itemMouseHandler;
			internal ItemRightClickEventHandler itemRightClickHandler;

			internal string Name = "";
			internal string DispType = "";

			internal Label LBL_DATE
			{
				get { return dateLabel; }
			}

			// The error state: fd has no error label of its own, so it shows or hides the whole frame.
			internal bool ErrMsg
			{
				get { return panel.Visible; }
				set { panel.Visible = value; }
			}

			internal PanelEx PNL
			{
				get { return panel; }
			}

			internal PictureBox PBX
			{
				get { return pictureBox; }
			}

			internal bool Perforation
			{
				get { return perforationLeftPanel != null && Accessors.GetPerforation(this); }
				set { Accessors.SetPerforation(this, value); }
			}

			internal void Frame_Click(object sender, EventArgs e)
			{
				itemClickHandler?.Invoke(this, e);
			}
		}

		private partial class Thumbnail
		{
			// The selected thumbnail (perforation set by a click) is drawn highlighted.
			private void Panel_Paint(object sender, PaintEventArgs e)
			{
				if (perforation)
				{
					panel.BackColor = w.ac.colorB1;
					panel.BorderColor = w.ac.colorB2;
				}
				else
				{
					panel.BackColor = Color.Transparent;
					panel.BorderColor = Color.Transparent;
				}
			}

			private void Panel_Leave(object sender, EventArgs e)
			{
				perforation = false;
				panel.Invalidate();
			}

			private void DateLabel_MouseDown(object sender, MouseEventArgs e)
			{
				if (e.Button == MouseButtons.Right)
				{
					Thumb_Click(this, e);
					mouseRightClickThumbHandler?.Invoke(this, e);
				}
			}
		}
	}
}
