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
			internal PanelEx tpa;
			internal PictureBox tpb;
			internal Label tpc;
			internal Panel tpd;
			internal Panel tpe;
			internal Label tpf;
			internal string tpg = "";
			internal string tph = "";
			// The pointer is over the frame: the frame is drawn highlighted.
			internal bool tpi;
			internal a tpj;
			internal w tpk;
			internal kh tpl;

			internal string Name = "";
			internal string DispType = "";

			internal Label LBL_DATE
			{
				get { return tpc; }
			}

			// The error state: fd has no error label of its own, so it shows or hides the whole frame.
			internal bool ErrMsg
			{
				get { return tpa.Visible; }
				set { tpa.Visible = value; }
			}

			internal PanelEx PNL
			{
				get { return tpa; }
			}

			internal PictureBox PBX
			{
				get { return tpb; }
			}

			internal bool Perforation
			{
				get { return tpd != null && Accessors.GetPerforation(this); }
				set { Accessors.SetPerforation(this, value); }
			}

			internal void Jg(object sender, EventArgs e)
			{
				tpj?.Invoke(this, e);
			}
		}

		private partial class Thumbnail
		{
			// The selected thumbnail (perforation set by a click) is drawn highlighted.
			private void tpm(object sender, PaintEventArgs e)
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

			private void Jz(object sender, EventArgs e)
			{
				perforation = false;
				panel.Invalidate();
			}

			private void w6(object sender, MouseEventArgs e)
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
