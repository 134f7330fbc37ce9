// Stand-in for Newtone.ImageKit (commercial imaging control): the ImageKit.Edit annotation layer.
// Annotation file of this stand-in: UTF-8 text, one object a line, fields split by tabs,
// coordinates in image pixels, colours as HTML names or #RRGGBB:
//   Line      x1 y1 x2 y2 colour width
//   Rectangle x  y  w  h  colour width
//   Ellipse   x  y  w  h  colour width
//   Text      x  y  colour size text
// Lines it cannot read are left out, so a file in another layout loads no objects.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.Globalization;
using System.IO;
using System.Text;

namespace Newtone.ImageKit.Win
{
    public class ImageKitEdit
    {
        private readonly ImageKit owner;
        private readonly List<string[]> objects = new List<string[]>();
        private bool editEnable;

        internal ImageKitEdit(ImageKit owner)
        {
            this.owner = owner;
            AnnotationFileName = "";
        }

        /// <summary>True shows the annotation objects over the image.</summary>
        public bool EditEnable
        {
            get { return editEnable; }
            set { editEnable = value; owner.Invalidate(); }
        }

        public string AnnotationFileName { get; set; }

        public int NumberOfObjects
        {
            get { return objects.Count; }
        }

        /// <summary>Replaces the objects with those of AnnotationFileName.</summary>
        public void LoadAnnotationFile()
        {
            objects.Clear();
            foreach (string line in File.ReadAllLines(AnnotationFileName, Encoding.UTF8))
            {
                string[] f = line.Split('\t');
                if (Readable(f))
                {
                    objects.Add(f);
                }
            }
            owner.Invalidate();
        }

        /// <summary>Draws the objects into Image for good; they are then part of the image.</summary>
        public void DrawEditedObjectsToImage()
        {
            if (owner.Image == null)
            {
                return;
            }
            Image image = owner.Image;
            if ((image.PixelFormat & PixelFormat.Indexed) != 0)
            {
                // An indexed image cannot be drawn on: continue on a full-colour copy.
                Bitmap copy = new Bitmap(image.Width, image.Height, PixelFormat.Format32bppArgb);
                using (Graphics g = Graphics.FromImage(copy))
                {
                    g.DrawImage(image, 0, 0, image.Width, image.Height);
                }
                image = copy;
            }
            using (Graphics g = Graphics.FromImage(image))
            {
                DrawObjects(g, new Rectangle(0, 0, image.Width, image.Height));
            }
            objects.Clear();
            owner.Image = image;
        }

        // Draws every object, scaled from image pixels to the given area.
        internal void DrawObjects(Graphics g, Rectangle area)
        {
            Image image = owner.Image;
            float sx = (float)area.Width / image.Width;
            float sy = (float)area.Height / image.Height;
            g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
            foreach (string[] f in objects)
            {
                Func<int, float> x = i => area.X + Num(f[i]) * sx;
                Func<int, float> y = i => area.Y + Num(f[i]) * sy;
                switch (f[0])
                {
                    case "Line":
                        using (Pen p = new Pen(ColorTranslator.FromHtml(f[5]), Num(f[6]) * sx))
                        {
                            g.DrawLine(p, x(1), y(2), x(3), y(4));
                        }
                        break;
                    case "Rectangle":
                    case "Ellipse":
                        using (Pen p = new Pen(ColorTranslator.FromHtml(f[5]), Num(f[6]) * sx))
                        {
                            RectangleF r = new RectangleF(x(1), y(2), Num(f[3]) * sx, Num(f[4]) * sy);
                            if (f[0] == "Rectangle")
                            {
                                g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height);
                            }
                            else
                            {
                                g.DrawEllipse(p, r);
                            }
                        }
                        break;
                    case "Text":
                        using (Brush b = new SolidBrush(ColorTranslator.FromHtml(f[3])))
                        using (Font font = new Font(FontFamily.GenericSansSerif, Math.Max(1f, Num(f[4]) * sy), GraphicsUnit.Pixel))
                        {
                            g.DrawString(f[5], font, b, x(1), y(2));
                        }
                        break;
                }
            }
        }

        private static bool Readable(string[] f)
        {
            int count;
            switch (f[0])
            {
                case "Line":
                case "Rectangle":
                case "Ellipse":
                    count = 7;
                    break;
                case "Text":
                    count = 6;
                    break;
                default:
                    return false;
            }
            if (f.Length != count)
            {
                return false;
            }
            try
            {
                for (int i = 1; i < count; i++)
                {
                    bool isColour = (f[0] == "Text") ? i == 3 : i == 5;
                    if (f[0] == "Text" && i == 5)
                    {
                        continue;
                    }
                    if (isColour)
                    {
                        ColorTranslator.FromHtml(f[i]);
                    }
                    else
                    {
                        Num(f[i]);
                    }
                }
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }

        private static float Num(string s)
        {
            return float.Parse(s, NumberStyles.Float, CultureInfo.InvariantCulture);
        }
    }
}
