/*
 * Extends the standard button. After base painting, it draws centred text and a vertical separator
 * line in a strip at the right edge of the client area. The LinePosX property and OnPaint go
 * through static methods of the nested Accessor, which casts the object argument back to
 * DropDownButton to read or write the private linePosX field. Setting LinePosX does not repaint by
 * itself, so the new value shows at the next paint.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
    public class DropDownButton : Button
    {
        // Fields
        // 右端から線を引く位置パラメータ
        private int linePosX;

        // Constructors
        public DropDownButton()
        {
            // -1 means no position has been set. Paint then makes the strip a square as wide as
            // the client height.
            linePosX = -1;
        }

        // Properties
        // 右端から線を引く位置パラメータ
        public int LinePosX
        {
            get
            {
                return DropDownButton.Accessor.GetLinePosX(this);
            }
            set
            {
                DropDownButton.Accessor.SetLinePosX(this, value);
            }
        }

        // Methods
        // このコントロールの表示を行うメソッドの再設定
        protected override void OnPaint(PaintEventArgs e)
        {
            DropDownButton.Accessor.Paint(this, e);
        }

        // 基底クラスの表示処理
        private void PaintBase(PaintEventArgs e)
        {
            base.OnPaint(e);
        }

        internal class Accessor
        {
            public Accessor()
            {
            }

            internal static int GetLinePosX(object b)
            {
                int result = ((DropDownButton)b).linePosX;
                return result;
            }

            internal static void SetLinePosX(object b, int d)
            {
                ((DropDownButton)b).linePosX = d;
            }

            internal static void Paint(object b, PaintEventArgs d)
            {
                ((DropDownButton)b).PaintBase(d);
                Rectangle rectangle = ((Control)b).ClientRectangle;
                if (((DropDownButton)b).linePosX != -1)
                {
                    // The position is measured from the right: client width 100 and linePosX 20
                    // put the line at x = 80. The checked block throws OverflowException instead
                    // of wrapping.
                    rectangle.X = checked(((Control)b).ClientRectangle.Width - ((DropDownButton)b).linePosX);
                }
                else
                {
                    // In the default case, a 100 x 24 client area gives X = 76 and a 24-pixel
                    // strip.
                    rectangle.X = checked(((Control)b).ClientRectangle.Right - ((Control)b).ClientRectangle.Height);
                }
                rectangle.Width = checked(((Control)b).ClientRectangle.Right - rectangle.Left);
                SolidBrush solidBrush;
                if (((Control)b).Enabled)
                {
                    solidBrush = new SolidBrush(SystemColors.ControlText);
                }
                else
                {
                    solidBrush = new SolidBrush(Color.Silver);
                }
                // The text is centred in the strip using the control's own font for measuring,
                // then shifted 3 px left and 2 px down. The drawing font keeps the control's size
                // but takes its family name from the g.kk.zzm() string.
                d.Graphics.DrawString((string)g.kk.zpu(), new Font((string)g.kk.zzm(), ((Control)b).Font.Size), solidBrush, (float)rectangle.Left + ((float)rectangle.Width - d.Graphics.MeasureString((string)g.kk.zpu(), ((Control)b).Font).Width) / 2f - 3f, (float)checked(2 + rectangle.Top) + ((float)rectangle.Height - d.Graphics.MeasureString((string)g.kk.zpu(), ((Control)b).Font).Height) / 2f);
                solidBrush.Dispose();
                Pen pen = new Pen(SystemColors.ControlDark);
                // The line runs along the strip's left edge, inset 4 px from the top and bottom.
                d.Graphics.DrawLine(pen, rectangle.X, checked(rectangle.Top + 4), rectangle.X, checked(rectangle.Bottom - 4));
                pen.Dispose();
            }
        }
    }
}
