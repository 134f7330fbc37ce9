/*
 * Shows insurance claims in a read-only grid and either returns to the home screen or prints the
 * grid. The home button sets the start form's mode to home and then raises FormHiding so a
 * subscriber can react. The print button opens FormPrintSettingInsRezept modally, and
 * ShowPrintForm lays the grid rows out page by page and shows them in FormPrintPreview.
 */
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace EvviZo
{
	/// <summary>
	/// 保険請求画面 (MDIParentStart.MODE_INSREZEPT)。ホームの保険請求ボタンから開き、印刷設定
	/// (FormPrintSettingInsRezept) を経て請求書を印刷プレビューに出す。
	/// </summary>
	public partial class FormInsRezept : Form
	{
		public delegate void FormHidingEventHandler(object sender, EventArgs e);

		/// <summary>
		/// Backing delegate for FormHiding. It stays null until a handler is added, which is why
		/// the home click invokes it with ?.Invoke.
		/// </summary>
		private FormHidingEventHandler FormHidingEvent;

		public event FormHidingEventHandler FormHiding
		{
			add
			{
				FormHidingEvent = (FormHidingEventHandler)Delegate.Combine(FormHidingEvent, value);
			}
			remove
			{
				FormHidingEvent = (FormHidingEventHandler)Delegate.Remove(FormHidingEvent, value);
			}
		}

		public FormInsRezept()
		{
			InitializeComponent();
		}

		private void btn_home_Click(object sender, EventArgs e)
		{
			// The mode is set before the event fires, so any handler that reads mode already sees
			// MODE_HOME.
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
			FormHidingEvent?.Invoke(sender, e);
		}

		private void btn_print_Click(object sender, EventArgs e)
		{
			using (FormPrintSettingInsRezept dialog = new FormPrintSettingInsRezept())
			{
				dialog.ShowDialog(this);
			}
			Cursor = Cursors.Default;
		}

		/// <summary>
		/// 印刷設定の「次へ」から呼ばれ、一覧の請求を印刷プレビューに出す。
		/// </summary>
		internal void ShowPrintForm()
		{
			PrintDocument document = new PrintDocument();
			// The lambda captures this counter, so it is shared across PrintPage calls and each
			// page resumes at the first row not yet drawn. It starts after the fixed header rows.
			int row = c1fg_rezept.Rows.Fixed;
			document.PrintPage += (sender, e) =>
			{
				float y = e.MarginBounds.Top;
				e.Graphics.DrawString(lbl_title.Text, Font, Brushes.Black, e.MarginBounds.Left, y);
				y += Font.Height * 2;
				// A row is drawn only if its whole line height fits above the bottom margin. For
				// example, with a bottom of 1000, a font height of 12 and y at 990, 1002 is not
				// below 1000, so the page ends.
				while (row < c1fg_rezept.Rows.Count && y + Font.Height < e.MarginBounds.Bottom)
				{
					float x = e.MarginBounds.Left;
					for (int col = c1fg_rezept.Cols.Fixed; col < c1fg_rezept.Cols.Count; col++)
					{
						e.Graphics.DrawString(Convert.ToString(c1fg_rezept[row, col]), Font, Brushes.Black, x, y);
						// Each cell is offset by the grid column's on-screen width, so the printed
						// columns keep the grid's proportions.
						x += c1fg_rezept.Cols[col].Width;
					}
					y += Font.Height;
					row++;
				}
				// While rows remain, the document asks for another page and the handler runs again
				// from the saved row.
				e.HasMorePages = row < c1fg_rezept.Rows.Count;
			};
			// Prints two copies when the print setting asks for copies, and one otherwise.
			document.PrinterSettings.Copies = (short)(FormPrintSettingInsRezept.IsPrintCopies() ? 2 : 1);
			using (FormPrintPreview preview = new FormPrintPreview(document))
			{
				preview.ShowDialog(this);
			}
		}
	}
}
