/*
 * Handles the multi-sheet preview dialog. Load adds one numbered grid row per entry in printers
 * and puts a button in the last column of each row, wrapping each button in a RowPanel. A row
 * button stores its index in currentIndex and then runs the same preview path as the total button.
 * The preview timer's tick stops and disposes the timer, then resets currentIndex to -1.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogPrintPreview_MultiSpec
    {
        /// <summary>
        /// 呼び出し元の明細書印刷設定画面を覚え、会計ごとに一行とプレビューボタンを並べる
        /// </summary>
        private void DialogPrintPreview_MultiSpec_Load(object sender, EventArgs e)
        {
            // The cast gives null when the owner is not a FormPrintSettingSpecSheet; the preview
            // handlers use this field.
            this.specSheetForm = this.Owner as FormPrintSettingSpecSheet;
            // A null list gives zero data rows and no buttons.
            int count = this.printers == null ? 0 : this.printers.Count;
            // For example, with 1 fixed row and 3 entries, the grid ends up with 4 rows.
            this.c1fg.Rows.Count = this.c1fg.Rows.Fixed + count;
            int col = this.c1fg.Cols.Count - 1;
            for (int i = 0; i < count; i++)
            {
                int row = this.c1fg.Rows.Fixed + i;
                // The first non-fixed column shows a 1-based number, while the button Tag keeps
                // the 0-based index.
                this.c1fg[row, this.c1fg.Cols.Fixed] = i + 1;
                Button button = new Button();
                button.Tag = i;
                button.Paint += new PaintEventHandler(PrintMessageButton_PaintInherit);
                button.Click += new EventHandler(this.RowButton_Click);
                this.rowPanels.Add(new DialogPrintPreview_MultiSpec.RowPanel(this.c1fg, button, row, col));
            }
        }

        private void DialogPrintPreview_MultiSpec_Shown(object sender, EventArgs e)
        {
            foreach (DialogPrintPreview_MultiSpec.RowPanel rowPanel in this.rowPanels)
            {
                // Buttons are first positioned once the form is showing, from the grid's cell
                // rectangles.
                rowPanel.RePosition();
            }
        }

        // 行のボタン: その会計を選んで合計と同じ手順でプレビューする
        private void RowButton_Click(object sender, EventArgs e)
        {
            this.currentIndex = (int)((Button)sender).Tag;
            this.btn_preview_total_Click(sender, e);
        }

        private void Timer_Tick(object sender, EventArgs e)
        {
            this.IntervalComponentMove_Tick();
        }

        private void DeleteInterval()
        {
            if (this.previewTimer != null)
            {
                this.previewTimer.Stop();
                this.previewTimer.Dispose();
                // Clearing the field makes a second call do nothing.
                this.previewTimer = null;
            }
        }

        private void DeletePrintPreview()
        {
            // -1 is the same "no row current" value the constructor sets.
            this.currentIndex = -1;
        }

        // 一覧を描き直す
        private void BlankPaint()
        {
            this.c1fg.Invalidate();
            this.Refresh();
        }
    }
}
