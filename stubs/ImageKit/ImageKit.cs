// Stand-in for Newtone.ImageKit (commercial imaging control): Newtone.ImageKit.Win.ImageKit.
// Written from EvviZo's callers (DialogEkarteSchemaAddEdit, FormConsultHistory.GetImage and its siblings): a picture
// box that shows Image, raises the usual mouse, drag and key events, and through Edit loads an
// annotation file and draws its objects into the image.
using System.Windows.Forms;

namespace Newtone.ImageKit.Win
{
    public class ImageKit : PictureBox
    {
        private readonly ImageKitEdit edit;

        public ImageKit()
        {
            edit = new ImageKitEdit(this);
            SetStyle(ControlStyles.Selectable, true);
            TabStop = true;
        }

        /// <summary>The annotation layer of the shown image.</summary>
        public ImageKitEdit Edit
        {
            get { return edit; }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            Focus();
            base.OnMouseDown(e);
        }

        protected override void OnPaint(PaintEventArgs pe)
        {
            base.OnPaint(pe);
            if (edit.EditEnable && Image != null && edit.NumberOfObjects != 0)
            {
                edit.DrawObjects(pe.Graphics, ImageRectangle());
            }
        }

        // Where the image lies in the client area for the current SizeMode.
        private System.Drawing.Rectangle ImageRectangle()
        {
            System.Drawing.Size img = Image.Size;
            System.Drawing.Rectangle client = ClientRectangle;
            switch (SizeMode)
            {
                case PictureBoxSizeMode.StretchImage:
                    return client;
                case PictureBoxSizeMode.CenterImage:
                    return new System.Drawing.Rectangle((client.Width - img.Width) / 2, (client.Height - img.Height) / 2, img.Width, img.Height);
                case PictureBoxSizeMode.Zoom:
                    float scale = System.Math.Min((float)client.Width / img.Width, (float)client.Height / img.Height);
                    int w = (int)(img.Width * scale);
                    int h = (int)(img.Height * scale);
                    return new System.Drawing.Rectangle((client.Width - w) / 2, (client.Height - h) / 2, w, h);
                default:
                    return new System.Drawing.Rectangle(0, 0, img.Width, img.Height);
            }
        }
    }
}
