/*
 * Draws a calendar day cell as a label that can carry a closed-day mark and a border. OnPaint
 * first fills the mark chosen by CloseType in CloseColor. It then lets the base label draw its
 * text over the mark, and last draws the border in BorderColor and BorderWidth, with IsSelect
 * setting how far it is inset. The properties only store values, and only BorderColor repaints
 * when it is set.
 */
#pragma warning disable 0114
using System;
using System.Windows.Forms;
using System.Drawing;

namespace EvviZo
{
    /// <summary>
    /// カレンダー表示用ラベル
    /// </summary>
	public class LabelCalendar : Label 
	{
        #region - 定義 -

        /// <summary>
        /// Which part of the cell is marked closed; None skips the mark, and each other value picks
        /// the shape that OnPaint fills.
        /// </summary>
        public enum TypeOfClose
        {
            None = -1,
            AllDayClose = 0,
            AmClose = 1,
            PmClose = 2
        }

#endregion
        #region - メンバ変数 -

		private Color	m_BorderColor = Color.Black;
		/// <summary>
		/// Pen width in pixels; zero or less turns the border off entirely.
		/// </summary>
		private float	m_BorderWidth = 1;
		private bool	m_IsSelect = false;
        private TypeOfClose m_CloseType = TypeOfClose.None;
        private Color m_CloseColor = Color.Red;

        #endregion
        #region - コンストラクタ- 

        public LabelCalendar()
		{

		}
		#endregion
		#region - プロパティ -

		public Color BorderColor
		{
			get
			{
				return m_BorderColor;
			}
			set
			{
				m_BorderColor = value;
				Invalidate();
			}
		}
		public float BorderWidth
		{
			get
			{
				return m_BorderWidth;
			}
			// Unlike BorderColor, this setter does not invalidate, so a new width shows at the
			// next repaint; the same holds for CloseType, CloseColor and IsSelect.
			set
			{
				m_BorderWidth = value;
			}
		}

        /// <summary>
        /// 休診タイプ
        /// </summary>
        public TypeOfClose CloseType
		{
			get
			{
				return m_CloseType;
			}
			set
			{
				m_CloseType = value;
			}
		}

        /// <summary>
        /// 休診印色
        /// </summary>
        public Color CloseColor
		{
			get
			{
				return m_CloseColor;
			}
			set
			{
				m_CloseColor = value;
			}
		}

        /// <summary>
        /// 選択状態
        /// </summary>
        public bool IsSelect
		{
			get
			{
				return m_IsSelect;
            }
			set
			{
				m_IsSelect = value;
			}
		}
		#endregion
		#region - イベント -

		/// <summary>
		/// 描画
		/// </summary>
		/// <param name="e">ラベルが描写するグラフィック</param>
		protected override void OnPaint(PaintEventArgs e)
		{
            if (m_CloseType != TypeOfClose.None)
            {
                // Corners run clockwise from top-left. AmClose fills one-two-four, the upper-left
                // half split on the diagonal from top-right to bottom-left, and PmClose fills
                // two-three-four, the lower-right half.
                Point one = new Point(0, 0);
                Point two = new Point(this.Width, 0);
                Point three = new Point(this.Width, this.Height);
                Point four = new Point(0, this.Height);
                SolidBrush ov = new SolidBrush(m_CloseColor);
                try
                {
                    switch (m_CloseType)
                    {
                        case TypeOfClose.AllDayClose:
                            {
                                e.Graphics.FillRectangle(ov, new Rectangle(new Point(0, 0), new Size(this.Width, this.Height)));
                                break;
                            }

                        case TypeOfClose.AmClose:
                            {
                                e.Graphics.FillPolygon(ov, new Point[] { one, two, four });
                                break;
                            }

                        case TypeOfClose.PmClose:
                            {
                                e.Graphics.FillPolygon(ov, new Point[] { two, three, four });
                                break;
                            }
                    }
                }
                catch (Exception ex)
                {
                    
                }
                finally
                {
                    if (ov != null)
                    {
                        ((IDisposable)ov).Dispose();
                    }
                }
            }
			// Called after the mark so the label's text is drawn over it, and before the border so
			// the border stays on top.
			base.OnPaint(e);

            if (m_BorderWidth > 0)
            {
                // A selected cell draws its rectangle further in: with width 2 on a 40x30 label it
                // sits at (2,2) with size 36x26, against (1,1) with size 38x28 when unselected.
                if (m_IsSelect)
                {
                    using (Pen pn = new Pen(m_BorderColor, m_BorderWidth))
                    {
                        try
                        {
                            e.Graphics.DrawRectangle(pn, new Rectangle(new Point(((int)Math.Round(m_BorderWidth)), ((int)Math.Round(m_BorderWidth))), new Size(((int)Math.Round(this.Width - m_BorderWidth - 2)), ((int)Math.Round(this.Height - m_BorderWidth - 2)))));
                        }
                        catch (Exception ex)
                        {
                            
                        }
                    }
                }
                else
                {
                    using (Pen pn = new Pen(m_BorderColor, m_BorderWidth))
                    {
                        try
                        {
                            // With width 1 on a 40x30 label this gives (0,0) with size 39x29, so
                            // the right and bottom edges fall on the last pixel column and row.
                            e.Graphics.DrawRectangle(pn, new Rectangle(new Point(((int)Math.Round(m_BorderWidth - 1)), ((int)Math.Round(m_BorderWidth - 1))), new Size(((int)Math.Round(this.Width - m_BorderWidth)), ((int)Math.Round(this.Height - m_BorderWidth)))));
                        }
                        catch (Exception ex)
                        {
                            
                        }
                    }
                }
            }
        }
		#endregion
	}
}
