/*
 * Extends the standard label with a configurable border rectangle and an optional coloured marker
 * strip down its left side, both drawn only when BorderStyle is None. Each property goes through
 * the nested Accessor, whose setters store the value and call Refresh, so a change repaints at
 * once. On paint, Accessor.Paint either uses base painting, or, with the marker on, fills the
 * strip and draws the text itself at the point GetTextPosition returns. GetTextPosition follows
 * TextAlign while keeping the text clear of the marker. In the borderless case the border is then
 * drawn on top.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
    public class LabelEx : Label
    {
        // Fields

        // LabelExコントロールの枠線の色
        private Color borderColor;

        // LabelExコントロールの枠線の幅
        private float borderWidth;

        // LabelExコントロールのマーカー表示有無
        private bool marker;

        // LabelExコントロールのマーカ色
        private Color markerColor;

        // LabelExコントロールのマーカー横幅
        private int markerWidth;

        // Constructors
        public LabelEx()
        {
            // The defaults are a black 1-pixel border with the marker off. The 10-pixel marker
            // width only takes effect once Marker is set.
            borderColor = Color.Black;
            borderWidth = 1.0f;
            marker = false;
            markerColor = Color.Black;
            markerWidth = 10;
        }

        // Properties
        // LabelExコントロールの枠線色を取得・設定します
        public Color BorderColor
        {
            get
            {
                return LabelEx.Accessor.GetBorderColor(this);
            }
            set
            {
                LabelEx.Accessor.SetBorderColor(this, value);
            }
        }

        // LabelExコントロールの枠線幅を取得・設定します
        public float BorderWidth
        {
            get
            {
                return LabelEx.Accessor.GetBorderWidth(this);
            }
            set
            {
                LabelEx.Accessor.SetBorderWidth(this, value);
            }
        }

        // マーカーを表示するか
        public bool Marker
        {
            get
            {
                return LabelEx.Accessor.GetMarker(this);
            }
            set
            {
                LabelEx.Accessor.SetMarker(this, value);
            }
        }

        // マーカーの色
        public Color MarkerColor
        {
            get
            {
                return LabelEx.Accessor.GetMarkerColor(this);
            }
            set
            {
                LabelEx.Accessor.SetMarkerColor(this, value);
            }
        }

        // マーカーの横幅
        public int MarkerWidth
        {
            get
            {
                return LabelEx.Accessor.GetMarkerWidth(this);
            }
            set
            {
                LabelEx.Accessor.SetMarkerWidth(this, value);
            }
        }

        // Methods
        // このコントロールの表示を行うメソッドの再設定
        protected override void OnPaint(PaintEventArgs e)
        {
            LabelEx.Accessor.Paint(this, e);
        }

        // 基底クラスの表示処理
        private void PaintBase(PaintEventArgs e)
        {
            base.OnPaint(e);
        }

        // テキスト表示位置計算
        private Point GetTextPosition()
        {
            SizeF size;
            // The text is measured with the control's Font on a Graphics made from a bitmap the
            // size of the control, with a 1000-pixel layout width that caps the measured width.
            using (Graphics g = Graphics.FromImage(new Bitmap(Width, Height)))
            {
                size = g.MeasureString(Text, Font, 1000, new StringFormat());
            }

            ContentAlignment align = TextAlign;
            Point point = new Point();
            int x;

            // Left alignments start the text at x = markerWidth. Centre alignments centre it in
            // the area to the right of the marker. Right alignments right-align it but never place
            // it left of the marker. A TextAlign value outside these nine leaves the point at (0,
            // 0).
            if (align == ContentAlignment.TopLeft)
            {
                // 左上で表示する場合
                point = new Point(markerWidth, 0);
            }
            else if (align == ContentAlignment.TopCenter)
            {
                // 上中央で表示する場合
                point = new Point(checked((int)System.Math.Round((double)(Width / 2f - size.Width / 2f + markerWidth / 2f))), 0);
            }
            else if (align == ContentAlignment.TopRight)
            {
                // 右上
                x = checked((int)System.Math.Round((double)(Width - size.Width)));
                // Long text is clamped: Width 100 and text 95 wide give x = 5, which is raised to
                // 10. The text then starts after the marker and runs past the right edge instead.
                if (x < markerWidth)
                {
                    x = markerWidth;
                }

                point = new Point(x, 0);
            }
            else if (align == ContentAlignment.MiddleLeft)
            {
                // 中央左
                point = new Point(markerWidth, checked((int)System.Math.Round((double)(Height / 2f - size.Height / 2f))));
            }
            else if (align == ContentAlignment.MiddleCenter)
            {
                // 中央中
                point = checked(new Point((int)System.Math.Round((double)(Width / 2f - size.Width / 2f + markerWidth / 2f)), (int)System.Math.Round((double)(Height / 2f - size.Height / 2f))));
            }
            else if (align == ContentAlignment.MiddleRight)
            {
                // 中央右
                x = checked((int)System.Math.Round((double)(Width - size.Width)));
                if (x < markerWidth)
                {
                    x = markerWidth;
                }

                point = new Point(x, checked((int)System.Math.Round((double)(Height / 2f - size.Height / 2f))));
            }
            else if (align == ContentAlignment.BottomLeft)
            {
                // 左下
                point = new Point(markerWidth, checked((int)System.Math.Round((double)(Height - size.Height))));
            }
            else if (align == ContentAlignment.BottomCenter)
            {
                // 下中央
                point = checked(new Point((int)System.Math.Round((double)(Width / 2f - size.Width / 2f + markerWidth / 2f)), (int)System.Math.Round((double)(Height - size.Height))));
            }
            else if (align == ContentAlignment.BottomRight)
            {
                // 右下
                x = checked((int)System.Math.Round((double)(Width - size.Width)));
                if (x < markerWidth)
                {
                    x = markerWidth;
                }

                point = new Point(x, checked((int)System.Math.Round((double)(Height - size.Height))));
            }

            return point;
        }

        internal class Accessor
        {
            public Accessor()
            {
            }

            internal static Color GetBorderColor(object b)
            {
                Color result = ((LabelEx)b).borderColor;
                return result;
            }

            /// <summary>
            /// Every setter in this class stores the value and then calls Refresh, so any property
            /// change repaints the control immediately.
            /// </summary>
            internal static void SetBorderColor(object b, Color d)
            {
                ((LabelEx)b).borderColor = d;
                ((Control)b).Refresh();
            }

            internal static float GetBorderWidth(object b)
            {
                float result = ((LabelEx)b).borderWidth;
                return result;
            }

            internal static void SetBorderWidth(object b, float d)
            {
                ((LabelEx)b).borderWidth = d;
                ((Control)b).Refresh();
            }

            internal static bool GetMarker(object b)
            {
                bool result = ((LabelEx)b).marker;
                return result;
            }

            internal static void SetMarker(object b, bool d)
            {
                ((LabelEx)b).marker = d;
                ((Control)b).Refresh();
            }

            internal static Color GetMarkerColor(object b)
            {
                Color result = ((LabelEx)b).markerColor;
                return result;
            }

            internal static void SetMarkerColor(object b, Color d)
            {
                ((LabelEx)b).markerColor = d;
                ((Control)b).Refresh();
            }

            internal static int GetMarkerWidth(object b)
            {
                int result = ((LabelEx)b).markerWidth;
                return result;
            }

            internal static void SetMarkerWidth(object b, int d)
            {
                ((LabelEx)b).markerWidth = d;
                ((Control)b).Refresh();
            }

            internal static void Paint(object b, PaintEventArgs d)
            {
                // With any border style other than None, only the base label is drawn, and
                // borderColor, borderWidth and the marker settings have no visible effect.
                if (((Label)b).BorderStyle != System.Windows.Forms.BorderStyle.None)
                {
                    ((LabelEx)b).PaintBase(d);
                }
                else
                {
                    if (((LabelEx)b).marker)
                    {
                        // The marker strip fills from x = 0 for the control's full height. The
                        // text is then drawn at the point GetTextPosition gives, not by base
                        // painting, so it sits to the right of the strip.
                        d.Graphics.FillRectangle(new SolidBrush(((LabelEx)b).markerColor), 0, 0, ((LabelEx)b).markerWidth, ((Control)b).Height);
                        Point textPosition = ((LabelEx)b).GetTextPosition();
                        // The text is drawn one pixel lower than the computed point, in ForeColor
                        // and the control's Font.
                        d.Graphics.DrawString(((Label)b).Text, ((Control)b).Font, new SolidBrush(((Control)b).ForeColor), (float)textPosition.X, (float)checked(textPosition.Y + 1));
                    }
                    else
                    {
                        ((LabelEx)b).PaintBase(d);
                    }
                    Pen pen = new Pen(((LabelEx)b).borderColor, ((LabelEx)b).borderWidth);
                    try
                    {
                        // The pen is centred on the rectangle's outline. With borderWidth 1 the
                        // rectangle is (0, 0, Width - 1, Height - 1), which keeps the right and
                        // bottom lines on the last pixel column and row. With width 3 it becomes
                        // (2, 2, Width - 3, Height - 3).
                        d.Graphics.DrawRectangle(pen, checked((int)System.Math.Round((double)(((LabelEx)b).borderWidth - 1f))), checked((int)System.Math.Round((double)(((LabelEx)b).borderWidth - 1f))), checked((int)System.Math.Round((double)((float)((Control)b).Width - ((LabelEx)b).borderWidth))), checked((int)System.Math.Round((double)((float)((Control)b).Height - ((LabelEx)b).borderWidth))));
                    }
                    finally
                    {
                        if (pen != null)
                        {
                            pen.Dispose();
                        }
                    }
                }
            }
        }
    }
}
