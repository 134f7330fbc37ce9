using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		/// <summary>
		/// Draws a grid cell as a push button carrying the cell's text (the edit/exam columns of the
		/// kyoken and exam grids).
		/// </summary>
		private void DrawButtonCell(OwnerDrawCellEventArgs e)
		{
			ControlPaint.DrawButton(e.Graphics, e.Bounds, ButtonState.Normal);
			Font font = (e.Style != null && e.Style.Font != null) ? e.Style.Font : Control.DefaultFont;
			TextRenderer.DrawText(e.Graphics, e.Text ?? "", font, e.Bounds, SystemColors.ControlText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
			e.Handled = true;
		}
	}
}
