/*
 * Draws each list item with its own image from the ImageList to the left of the item text, using
 * owner drawing. Item n uses image n. The closed box is painted with image 0 beside Text. When
 * there are no images, or any drawing step throws, only the text is drawn at the left edge. Both
 * overrides call the base method after drawing.
 */
using System;
using System.Data.SqlClient;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    class ImageComboBox : ComboBox
    {
        /// <summary>
        /// Starts empty, so items draw as text only until images are added or the property replaces
        /// the list.
        /// </summary>
        ImageList imageList = new ImageList();
        public ImageComboBox()
        {
            this.DrawMode = DrawMode.OwnerDrawFixed;
        }

        public ImageList ImageList
        {
            get
            {
                return this.imageList;
            }
            set
            {
                this.imageList = value;
            }
        }

        /// <summary> 
        /// オーナードロー 
        /// </summary> 
        /// <param name="e"></param> 
        protected override void OnDrawItem(DrawItemEventArgs e)
        {
            e.DrawBackground();
            e.DrawFocusRectangle();

            Rectangle rct;
            rct = e.Bounds;

            // A negative index means there is no item to draw, so only the background and focus
            // rectangle appear.
            if (e.Index < 0)
            {
                base.OnDrawItem(e);
                return;
            }

            string TXT;
            TXT = Conversions.ToString(base.Items[e.Index]);
            try
            {
                // With 3 images, item index 5 has no image: the lookup throws and the catch draws
                // plain text instead.
                if (this.imageList.Images.Count != 0)
                {
                    imageList.Draw(e.Graphics, rct.Left, rct.Top, e.Index);
                    // The text is shifted right by the image width, so a 16-pixel image puts it at
                    // rct.Left + 16.
                    e.Graphics.DrawString(TXT, e.Font, new SolidBrush(e.ForeColor), rct.Left + imageList.Images[e.Index].Width, rct.Top);


                }
                else
                {
                    e.Graphics.DrawString(TXT, e.Font, new SolidBrush(e.ForeColor), rct.Left, rct.Top);
                }
            }
            catch (Exception ex)
            {
                // The exception is recorded in the Visual Basic Err state and then cleared, so it
                // is swallowed and the item still shows its text.
                ProjectData.SetProjectError(ex);
                e.Graphics.DrawString(TXT, e.Font, new SolidBrush(e.ForeColor), rct.Left, rct.Top);
                ProjectData.ClearProjectError();

            }

            base.OnDrawItem(e);

        }

        /// <summary> 
        /// コンボボックスイベントルーチン 
        /// </summary> 
        /// <param name="e"></param> 
        protected override void OnPaint(PaintEventArgs e)
        {
            string TXT = this.Text;
            try
            {
                if (this.imageList.Images.Count != 0)
                {
                    // Always uses image 0, whichever item is selected, placed at this.Bounds,
                    // which is measured from the parent.
                    imageList.Draw(e.Graphics, this.Bounds.Left, this.Bounds.Top, 0);
                    e.Graphics.DrawString(TXT, this.Font, new SolidBrush(this.ForeColor), this.Bounds.Left + imageList.Images[0].Width, this.Bounds.Top);
                }
                else
                {
                    e.Graphics.DrawString(TXT, this.Font, new SolidBrush(this.ForeColor), this.Bounds.Left, this.Bounds.Top);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                e.Graphics.DrawString(TXT, this.Font, new SolidBrush(this.ForeColor), this.Bounds.Left, this.Bounds.Top);
                ProjectData.ClearProjectError();
            }
            base.OnPaint(e);
        }

    }
}
