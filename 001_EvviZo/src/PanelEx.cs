/*
 * Extends the standard panel so that, when BorderStyle is None, a rectangle in a configurable
 * colour and width is drawn over the normal panel painting. The properties and OnPaint go through
 * static methods of the nested Accessor, which cast the object argument back to PanelEx. The
 * setters here only store the value and do not call Refresh, so a change shows at the next
 * repaint.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
    public class PanelEx : Panel
    {
        // Fields
        // PanelExコントロールの枠線の色
        private Color borderColor;

        // PanelExコントロールの枠線の幅
        private float borderWidth;

        // Constructors
        public PanelEx()
        {
            this.borderColor = Color.Black;
            // The default border is black and one pixel wide.
            this.borderWidth = 1f;
        }

        // Properties

        // PanelExコントロールの枠線色を取得・設定します
        public Color BorderColor
        {
            get
            {
                return PanelEx.Accessor.GetBorderColor(this);
            }
            set
            {
                PanelEx.Accessor.SetBorderColor(this, value);
            }
        }

        // PanelExコントロールの枠線幅を取得・設定します
        public float BorderWidth
        {
            get
            {
                return PanelEx.Accessor.GetBorderWidth(this);
            }
            set
            {
                PanelEx.Accessor.SetBorderWidth(this, value);
            }
        }

        // Methods

        // このコントロールの表示を行うメソッドの再設定
        protected override void OnPaint(PaintEventArgs e)
        {
            PanelEx.Accessor.Paint(this, e);
        }

        // 基底クラスの表示処理
        private void PaintBase(PaintEventArgs e)
        {
            base.OnPaint(e);
        }

        /// <summary>
        /// This method has the event handler shape of sender and arguments, but it ignores both and
        /// moves focus to this panel.
        /// </summary>
        protected void FocusSelf(object b, System.EventArgs d)
        {
            this.Focus();
        }

        internal class Accessor
        {
            public Accessor()
            {
            }

            internal static Color GetBorderColor(object b)
            {
                Color result = ((PanelEx)b).borderColor;
                return result;
            }

            internal static void SetBorderColor(object b, Color d)
            {
                ((PanelEx)b).borderColor = d;
            }

            internal static float GetBorderWidth(object b)
            {
                float result = ((PanelEx)b).borderWidth;
                return result;
            }

            internal static void SetBorderWidth(object b, float d)
            {
                ((PanelEx)b).borderWidth = d;
            }

            internal static void Paint(object b, PaintEventArgs d)
            {
                ((PanelEx)b).PaintBase(d);
                // Base painting always runs first. The custom border is added only when
                // BorderStyle is None, so it never stacks with a built-in border.
                if (((Panel)b).BorderStyle == System.Windows.Forms.BorderStyle.None)
                {
                    Pen pen = new Pen(((PanelEx)b).borderColor, ((PanelEx)b).borderWidth);
                    try
                    {
                        // The geometry matches LabelEx: borderWidth 1 gives (0, 0, Width - 1,
                        // Height - 1) and width 2 gives (1, 1, Width - 2, Height - 2). Values are
                        // rounded with Math.Round and checked for overflow.
                        d.Graphics.DrawRectangle(pen, checked((int)System.Math.Round((double)(((PanelEx)b).borderWidth - 1f))), checked((int)System.Math.Round((double)(((PanelEx)b).borderWidth - 1f))), checked((int)System.Math.Round((double)((float)((Control)b).Width - ((PanelEx)b).borderWidth))), checked((int)System.Math.Round((double)((float)((Control)b).Height - ((PanelEx)b).borderWidth))));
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
