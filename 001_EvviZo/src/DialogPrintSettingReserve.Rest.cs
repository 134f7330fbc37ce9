/*
 * Prints a reservation list with the saved printer choices, drawing each row as one line of text.
 * On load it shows the saved printer, paper and orientation, plus the first and last day of this
 * month, and it preselects the shown list when one was passed in. CreateDocument fixes the rows
 * through SelectedRows and resets printRow. PrintPage then resumes from printRow on every page, so
 * each preview or print needs a fresh document. Settings are saved after a print that does not
 * throw, or as soon as a printer is chosen. The date boxes accept only digits, '/' and backspace,
 * and are normalised on leave.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;
using w;

namespace EvviZo
{
    public partial class DialogPrintSettingReserve
    {
        // Rows still to print and the page being laid out.
        private DataTable printTable;
        /// <summary>
        /// Index of the next row to draw; it carries over between PrintPage calls so each page
        /// continues where the last stopped.
        /// </summary>
        private int printRow;

        /// <summary>
        /// The saved printer choices and this month's range are shown.
        /// </summary>
        private void DialogPrintSettingReserve_Load(object sender, EventArgs e)
        {
            // With nothing saved, the system default printer's name is used.
            strPrinterName = GetRegistory(ac.ox, ac.REG_NAME_PRINTERNAME, new PrinterSettings().PrinterName);
            strPaperName = GetRegistory(ac.ox, ac.REG_NAME_PAPERNAME, "");
            landscape = GetRegistory(ac.ox, ac.REG_NAME_LANDSCAPE, landscape);
            strPrtColor = GetRegistory(ac.ox, ac.REG_NAME_COLOR, strPrtColor);
            sourceName = GetRegistory(ac.ox, ac.REG_NAME_SOURCENAME, "");
            lbl_prt_name.Text = strPrinterName;
            lbl_paper_name.Text = strPaperName;
            lbl_land.Text = landscape;
            DateTime first = new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, 1);
            lbl_thismonth_begindate.Text = first.ToString("yyyy/MM/dd");
            // Adding one month to the first day and subtracting one day gives the month's last
            // day: for a 30-day month, the 1st plus a month is the next 1st, and one day back is
            // the 30th.
            lbl_thismonth_enddate.Text = first.AddMonths(1).AddDays(-1).ToString("yyyy/MM/dd");
            tbx_begindate.Text = lbl_thismonth_begindate.Text;
            tbx_enddate.Text = lbl_thismonth_enddate.Text;
            // The shown-list option is preselected only when dtReserve exists; otherwise this
            // month is.
            rbtn_dispdata.Checked = dtReserve != null;
            rbtn_thismonth.Checked = dtReserve == null;
            pnl_range.Enabled = rbtn_range.Checked;
        }

        private void DialogPrintSettingReserve_Shown(object sender, EventArgs e)
        {
            btn_dummy.Focus();
        }

        // The rows of the chosen range: the shown list, this month or the typed dates.
        private DataTable SelectedRows()
        {
            // If the shown-list option is checked but dtReserve is null, control falls through to
            // the typed-date branch.
            if (rbtn_dispdata.Checked && dtReserve != null)
            {
                return dtReserve;
            }
            if (rbtn_thismonth.Checked)
            {
                strRsrvBeginDate = lbl_thismonth_begindate.Text;
                strRsrvEndDate = lbl_thismonth_enddate.Text;
            }
            else
            {
                strRsrvBeginDate = tbx_begindate.Text;
                strRsrvEndDate = tbx_enddate.Text;
            }
            // The chosen begin and end dates are stored in strRsrvBeginDate and strRsrvEndDate
            // before GetReserveData is called.
            return GetReserveData();
        }

        private PrintDocument CreateDocument()
        {
            PrintDocument doc = new PrintDocument();
            // An empty name leaves the document on its default printer.
            if (strPrinterName != "")
            {
                doc.PrinterSettings.PrinterName = strPrinterName;
            }
            // Only "1" means landscape, which matches the "1"/"0" that btnPrintSetting_Click
            // writes.
            doc.DefaultPageSettings.Landscape = landscape == "1";
            printTable = SelectedRows();
            // Resetting here lets preview and print each start again from the first row.
            printRow = 0;
            doc.PrintPage += PrintPage;
            return doc;
        }

        // One line for each reservation, its fields separated by blanks, page after page.
        private void PrintPage(object sender, PrintPageEventArgs e)
        {
            using (Font font = new Font(Control.DefaultFont.FontFamily, 9f))
            {
                float y = e.MarginBounds.Top;
                // The line step is the font height plus a 2-unit gap between lines.
                float lineHeight = font.GetHeight(e.Graphics) + 2f;
                while (printRow < printTable.Rows.Count && y + lineHeight <= e.MarginBounds.Bottom)
                {
                    // Each cell goes through Conversions.ToString, and the cells are joined with
                    // two spaces.
                    string line = string.Join("  ", Array.ConvertAll(printTable.Rows[printRow].ItemArray, Conversions.ToString));
                    e.Graphics.DrawString(line, font, Brushes.Black, new RectangleF(e.MarginBounds.Left, y, e.MarginBounds.Width, lineHeight));
                    y += lineHeight;
                    printRow++;
                }
            }
            // While rows remain, the print system calls PrintPage again for another page, starting
            // at printRow.
            e.HasMorePages = printRow < printTable.Rows.Count;
        }

        private void btnPreview_Click(object sender, EventArgs e)
        {
            using (PrintPreviewDialog dlg = new PrintPreviewDialog())
            {
                dlg.Document = CreateDocument();
                dlg.ShowDialog(this);
            }
        }

        private void btnPrintExe_Click(object sender, EventArgs e)
        {
            try
            {
                // Print runs through every page before returning. Only then are settings saved and
                // the dialog closed; on an exception the message is shown and the dialog stays
                // open.
                CreateDocument().Print();
                SavePrintSetting();
                DialogResult = DialogResult.OK;
                Close();
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        private void btnPrintSetting_Click(object sender, EventArgs e)
        {
            using (PrintDialog dlg = new PrintDialog())
            {
                dlg.PrinterSettings.PrinterName = strPrinterName;
                if (dlg.ShowDialog(this) != DialogResult.OK)
                {
                    return;
                }
                strPrinterName = dlg.PrinterSettings.PrinterName;
                strPaperName = dlg.PrinterSettings.DefaultPageSettings.PaperSize.PaperName;
                // Orientation is stored as "1" or "0", which is also the text that lbl_land shows.
                landscape = dlg.PrinterSettings.DefaultPageSettings.Landscape ? "1" : "0";
                lbl_prt_name.Text = strPrinterName;
                lbl_paper_name.Text = strPaperName;
                lbl_land.Text = landscape;
                // The choice is saved right away, even if nothing is printed afterwards.
                SavePrintSetting();
            }
        }

        private void DateKeyPress(KeyPressEventArgs e)
        {
            // Setting Handled drops the key: a letter is rejected, while digits, '/' and backspace
            // pass through.
            e.Handled = !char.IsDigit(e.KeyChar) && e.KeyChar != '/' && e.KeyChar != '\b';
        }

        private void DateLeave(TextBox tbx)
        {
            if (Information.IsDate(tbx.Text))
            {
                // A valid date is rewritten in fixed form, so a one-digit month or day gains a
                // leading zero.
                tbx.Text = Conversions.ToDate(tbx.Text).ToString("yyyy/MM/dd");
            }
            else if (tbx.Text != "")
            {
                // Invalid non-empty text is replaced with strEnterText; empty text stays empty.
                tbx.Text = strEnterText;
            }
        }

        private void tbxBeginDate_KeyPress(object sender, KeyPressEventArgs e) { DateKeyPress(e); }
        private void tbxEndDate_KeyPress(object sender, KeyPressEventArgs e) { DateKeyPress(e); }
        private void tbxBeginDate_Leave(object sender, EventArgs e) { DateLeave(tbx_begindate); }
        private void tbxEndDate_Leave(object sender, EventArgs e) { DateLeave(tbx_enddate); }

        private void tbxBeginDate_TextChanged(object sender, EventArgs e)
        {
            // Any edit to a date hides the reservation date message.
            lbl_msg_rsrv_date.Visible = false;
        }

        private void tbxEndDate_TextChanged(object sender, EventArgs e)
        {
            lbl_msg_rsrv_date.Visible = false;
        }

        private void btnRangeBeginDate_Click(object sender, EventArgs e)
        {
            TextBox tbx = tbx_begindate;
            // The calendar opens just below the button's bottom-left corner in screen coordinates,
            // and the text box is passed by ref.
            new FormCalendar(btn_range_begindate.PointToScreen(new Point(0, btn_range_begindate.Height)), ref tbx).ShowDialog(this);
        }

        private void btnRangeEndDate_Click(object sender, EventArgs e)
        {
            TextBox tbx = tbx_enddate;
            new FormCalendar(btn_range_enddate.PointToScreen(new Point(0, btn_range_enddate.Height)), ref tbx).ShowDialog(this);
        }

        /// <summary>
        /// All three radio handlers apply the same rule, so the range panel follows whichever
        /// button changes.
        /// </summary>
        private void radioButtonRange_CheckedChanged(object sender, EventArgs e)
        {
            pnl_range.Enabled = rbtn_range.Checked;
        }

        private void radioButtonDispData_CheckedChanged(object sender, EventArgs e)
        {
            pnl_range.Enabled = rbtn_range.Checked;
        }

        private void radioButtonThisMonth_CheckedChanged(object sender, EventArgs e)
        {
            pnl_range.Enabled = rbtn_range.Checked;
        }
    }
}
