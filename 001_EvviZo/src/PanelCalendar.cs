/*
 * Draws a panel with its own rectangular border in BorderColor and BorderWidth, used only when the
 * standard BorderStyle is None, and offers a handler that gives the panel focus on a mouse press.
 */
#pragma warning disable 0114
using System;
using System.Windows.Forms;
using System.Drawing;

namespace EvviZo
{
    /// <summary>
    /// カレンダー表示用パネル
    /// </summary>
	public class PanelCalendar : Panel
    {
        #region - メンバ変数 -
		private Color m_BorderColor = Color.Black;
		private float m_BorderWidth = 1;

        #endregion
        #region - コンストラクタ- 

        public PanelCalendar()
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
			// Setting this does not invalidate, so the new colour shows on the next repaint.
			set
			{
				m_BorderColor = value;
			}
		}
		public float BorderWidth
		{
			get
			{
				return m_BorderWidth;
			}
			set
			{
				m_BorderWidth = value;
			}
		}
		#endregion
		#region - イベント -

		/// <summary>
		/// 描画
		/// </summary>
		/// <param name="e"></param>
		protected override void OnPaint(PaintEventArgs e)
		{
            // 枠表示
            if (this.BorderStyle != System.Windows.Forms.BorderStyle.None || this.BorderWidth < 1)
            {
                // 通常描画
            }
            else
            {
                // Reached only with BorderStyle None and a width of at least 1; the inset matches
                // an unselected LabelCalendar, so width 1 on a 100x50 panel gives (0,0) with size
                // 99x49.
                using (Pen pn = new Pen(m_BorderColor, m_BorderWidth))
                {
                    try
                    {
                        e.Graphics.DrawRectangle(pn, new Rectangle(new Point(((int)Math.Round(m_BorderWidth - 1)), ((int)Math.Round(m_BorderWidth - 1))), new Size(((int)Math.Round(this.Width - m_BorderWidth)), ((int)Math.Round(this.Height - m_BorderWidth)))));
                    }
                    catch (Exception ex)
                    {
                        
                    }
                }
            }
            // Runs after the border is drawn, so Paint event handlers draw over it.
            base.OnPaint(e);
        }

        /// <summary>
        /// クリック時にフォーカスを受ける
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        protected void MouseDownHandler(object sender, EventArgs e)
        {
            // Moves keyboard focus to the panel when wired to a mouse-down event.
            this.Focus();
        }


		#endregion

	}
}
