/*
 * Lets the user choose the printer, paper, orientation, paper source and colour mode for a sheet
 * type, all held on m_printdoc. LoadPrinterSetting copies any saved registry values onto
 * m_printdoc, and the Show methods fill the controls from it. The handlers write each user change
 * back to both PrinterSettings.DefaultPageSettings and the document's DefaultPageSettings and mark
 * m_setting_changed, which saving clears. Printing sends either each C1Report or m_printdoc to the
 * printer, and the preview uses the same choice.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;
using C1.C1Report;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.Win32;

namespace EvviZo
{
    // The rest of FormPrint: the display of the printer settings, the registry read matching
    // SavePrinterSetting, and the handlers its designer part wires.
    public partial class FormPrint
    {
        private void FormPrint_Shown(object sender, EventArgs e)
        {
            this.btn_print.Focus();
        }

        // 画面を親画面（なければ画面）の中央に置く
        private void SetFormCentering(int width, int height)
        {
            // Centres on the parent dialog's bounds when there is one, and otherwise on the
            // primary screen's working area.
            Rectangle area = this.m_dlg_parent != null ? this.m_dlg_parent.Bounds : Screen.PrimaryScreen.WorkingArea;
            // Manual placement is needed, or the form's start position would override the Location
            // set next.
            this.StartPosition = FormStartPosition.Manual;
            // For example, an area of 1920 by 1040 at the origin and a form of 800 by 600 give a
            // location of (560, 220). A form larger than the area gets a negative offset.
            this.Location = new Point(area.Left + (area.Width - width) / 2, area.Top + (area.Height - height) / 2);
        }

        // 保存されたプリンターの設定（SavePrinterSetting と同じキー）を使う
        private void LoadPrinterSetting(string sheettype)
        {
            string registryKeyName = this.GetPrinterRegistryKey(sheettype);
            string printerName = Conversions.ToString(Registry.GetValue(registryKeyName, modPaintNetKarte.REG_NAME_PRINTERNAME, ""));
            // If no printer was saved or that printer is no longer installed, m_printdoc keeps its
            // current settings unchanged.
            if (string.IsNullOrEmpty(printerName) || !this.IsPrinterInstalled(printerName))
            {
                return;
            }
            PrinterSettings c1prtset = this.m_printdoc.PrinterSettings;
            // The printer is set first, so the paper sizes and sources looked up below belong to
            // the saved printer.
            c1prtset.PrinterName = printerName;
            this.m_printdoc.PrinterSettings = c1prtset;
            string paperName = Conversions.ToString(Registry.GetValue(registryKeyName, modPaintNetKarte.REG_NAME_PAPERNAME, ""));
            if (!string.IsNullOrEmpty(paperName))
            {
                this.SelectPaperByName(paperName);
            }
            string landscape = Conversions.ToString(Registry.GetValue(registryKeyName, modPaintNetKarte.REG_NAME_LANDSCAPE, ""));
            // An empty value means nothing was saved, and the current orientation is kept.
            if (!string.IsNullOrEmpty(landscape))
            {
                this.m_printdoc.PrinterSettings.DefaultPageSettings.Landscape = Conversions.ToBoolean(landscape);
            }
            string sourceName = Conversions.ToString(Registry.GetValue(registryKeyName, modPaintNetKarte.REG_NAME_SOURCENAME, ""));
            // The source is matched by exact name. If nothing matches, including when no source
            // was saved, the current source stays.
            foreach (PaperSource source in this.m_printdoc.PrinterSettings.PaperSources)
            {
                if (source.SourceName == sourceName)
                {
                    this.m_printdoc.PrinterSettings.DefaultPageSettings.PaperSource = source;
                    break;
                }
            }
            string color = Conversions.ToString(Registry.GetValue(registryKeyName, modPaintNetKarte.REG_NAME_COLOR, ""));
            if (!string.IsNullOrEmpty(color))
            {
                this.m_printdoc.PrinterSettings.DefaultPageSettings.Color = Conversions.ToBoolean(color);
            }
            // Copies the assembled page settings onto the document's own defaults, which printing
            // and preview use.
            this.m_printdoc.DefaultPageSettings = this.m_printdoc.PrinterSettings.DefaultPageSettings;
        }

        // 通常使うプリンターにする
        private void PrepareDefaultPrinter()
        {
            // A new PrinterSettings refers to the system's default printer, so this records that
            // printer's name.
            this.m_printername = new PrinterSettings().PrinterName;
        }

        // 設定の表示：プリンター・用紙・向き・給紙・カラーの一覧と選択
        private void ShowSettings()
        {
            // The handler is detached while the list is refilled and selected, so that doing this
            // doesn't count as a user change. It is attached again afterwards.
            this.cbbx_printers.SelectedIndexChanged -= this.cbbx_printers_SelectedIndexChanged;
            this.cbbx_printers.Items.Clear();
            foreach (string printer in PrinterSettings.InstalledPrinters)
            {
                this.cbbx_printers.Items.Add(printer);
            }
            this.cbbx_printers.SelectedItem = this.m_printdoc.PrinterSettings.PrinterName;
            this.cbbx_printers.SelectedIndexChanged += this.cbbx_printers_SelectedIndexChanged;
            this.ShowPrinterState();
            this.ShowPaperSizeMm();
        }

        private void ShowPaperName()
        {
            this.cbbx_papername.SelectedIndexChanged -= this.cbbx_papername_SelectedIndexChanged;
            this.cbbx_papername.Items.Clear();
            foreach (PaperSize size in this.m_printdoc.PrinterSettings.PaperSizes)
            {
                this.cbbx_papername.Items.Add(size.PaperName);
            }
            // Selects the paper the printer settings currently use.
            this.cbbx_papername.SelectedItem = this.m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize.PaperName;
            this.cbbx_papername.SelectedIndexChanged += this.cbbx_papername_SelectedIndexChanged;
        }

        private void ShowOrientation()
        {
            bool landscape = this.m_printdoc.PrinterSettings.DefaultPageSettings.Landscape;
            this.rbtn_landscape.Checked = landscape;
            this.rbtn_portrait.Checked = !landscape;
            this.lbl_orientation.Text = landscape ? "横" : "縦";
        }

        private void ShowPaperSource()
        {
            this.cbbx_sourcename.SelectedIndexChanged -= this.cbbx_sourcename_SelectedIndexChanged;
            this.cbbx_sourcename.Items.Clear();
            foreach (PaperSource source in this.m_printdoc.PrinterSettings.PaperSources)
            {
                this.cbbx_sourcename.Items.Add(source.SourceName);
            }
            // The label is set to the same current source name as the selection.
            this.cbbx_sourcename.SelectedItem = this.m_printdoc.PrinterSettings.DefaultPageSettings.PaperSource.SourceName;
            this.lbl_papersource.Text = this.m_printdoc.PrinterSettings.DefaultPageSettings.PaperSource.SourceName;
            this.cbbx_sourcename.SelectedIndexChanged += this.cbbx_sourcename_SelectedIndexChanged;
        }

        private void ShowColorMode()
        {
            bool color = this.m_printdoc.PrinterSettings.DefaultPageSettings.Color;
            this.rbtn_color.Checked = color;
            this.rbtn_mono.Checked = !color;
            // The monochrome warning shows only when colour printing is off.
            this.lbl_warning_mono.Visible = !color;
        }

        // 用紙の種類の絵
        private void ShowSheetImage()
        {
            // Any sheet type not listed falls back to the A4 portrait picture.
            switch (this.m_sheettype)
            {
                case modPaintNetKarte.A4LAND:
                    this.pbx_sheet.Image = My.Resources.Resources.A4Land;
                    break;
                case modPaintNetKarte.B5PORT:
                    this.pbx_sheet.Image = My.Resources.Resources.B5Port;
                    break;
                case modPaintNetKarte.B6LAND:
                    this.pbx_sheet.Image = My.Resources.Resources.B6Land;
                    break;
                case modPaintNetKarte.POSTCARD:
                    this.pbx_sheet.Image = My.Resources.Resources.PostCard;
                    break;
                default:
                    this.pbx_sheet.Image = My.Resources.Resources.A4Port;
                    break;
            }
        }

        private void cbbx_printers_SelectedIndexChanged(object sender, EventArgs e)
        {
            string printer = Conversions.ToString(this.cbbx_printers.SelectedItem);
            // An empty selection changes nothing.
            if (string.IsNullOrEmpty(printer))
            {
                return;
            }
            PrinterSettings c1prtset = this.m_printdoc.PrinterSettings;
            c1prtset.PrinterName = printer;
            this.m_printdoc.PrinterSettings = c1prtset;
            this.m_printername = printer;
            // Flags an unsaved change, which the save button clears.
            this.m_setting_changed = true;
            this.ShowPrinterState();
        }

        private void cbbx_papername_SelectedIndexChanged(object sender, EventArgs e)
        {
            this.SelectPaperByName(Conversions.ToString(this.cbbx_papername.SelectedItem));
            this.m_setting_changed = true;
            this.ShowPaperSizeMm();
        }

        private void cbbx_sourcename_SelectedIndexChanged(object sender, EventArgs e)
        {
            string name = Conversions.ToString(this.cbbx_sourcename.SelectedItem);
            foreach (PaperSource source in this.m_printdoc.PrinterSettings.PaperSources)
            {
                if (source.SourceName == name)
                {
                    // Both settings objects are updated so that printing, preview and saving use
                    // the same source.
                    this.m_printdoc.PrinterSettings.DefaultPageSettings.PaperSource = source;
                    this.m_printdoc.DefaultPageSettings.PaperSource = source;
                    this.m_setting_changed = true;
                    break;
                }
            }
            // The label takes the chosen name even when no source matched it.
            this.lbl_papersource.Text = name;
        }

        private void rbtn_orientation_CheckedChanged(object sender, EventArgs e)
        {
            // CheckedChanged fires for the button being cleared as well as the one being checked,
            // so only the checked one acts and each toggle applies once. The null check skips
            // events raised before m_printdoc exists.
            if (!((RadioButton)sender).Checked || this.m_printdoc == null)
            {
                return;
            }
            bool landscape = this.rbtn_landscape.Checked;
            this.m_printdoc.PrinterSettings.DefaultPageSettings.Landscape = landscape;
            this.m_printdoc.DefaultPageSettings.Landscape = landscape;
            this.lbl_orientation.Text = landscape ? "横" : "縦";
            this.m_setting_changed = true;
        }

        private void rbtn_color_CheckedChanged(object sender, EventArgs e)
        {
            if (!((RadioButton)sender).Checked || this.m_printdoc == null)
            {
                return;
            }
            bool color = this.rbtn_color.Checked;
            this.m_printdoc.PrinterSettings.DefaultPageSettings.Color = color;
            this.m_printdoc.DefaultPageSettings.Color = color;
            this.lbl_warning_mono.Visible = !color;
            this.m_setting_changed = true;
        }

        // 設定の保存
        private void btn_save_Click(object sender, EventArgs e)
        {
            this.SavePrinterSetting();
            this.m_setting_changed = false;
            this.ShowPrinterState();
        }

        // 印刷
        private void btn_print_Click(object sender, EventArgs e)
        {
            // Margins are adjusted before any output. The tick count and timer are started here
            // and stopped in the finally block, so the message is hidden whether printing succeeds
            // or throws.
            this.AdjustMargins();
            this.m_tick_count = 0;
            this.Timer1.Enabled = true;
            try
            {
                if (this.m_c1rpts != null)
                {
                    foreach (C1.C1Report.C1Report report in this.m_c1rpts)
                    {
                        // Each report gets the chosen printer and page settings before it prints.
                        report.Document.PrinterSettings = this.m_printdoc.PrinterSettings;
                        report.Document.DefaultPageSettings = this.m_printdoc.DefaultPageSettings;
                        report.Document.Print();
                    }
                }
                else
                {
                    this.m_printdoc.Print();
                }
                // Reached only when no print call threw. An exception passes through the finally
                // block and skips Close.
                this.is_printed = true;
            }
            finally
            {
                this.Timer1.Enabled = false;
                this.lbl_msg.Visible = false;
            }
            this.Close();
        }

        // 印刷プレビュー
        private void btn_preview_Click(object sender, EventArgs e)
        {
            this.AdjustMargins();
            // Uses the same report-or-document choice as printing. The field is cleared once the
            // modal preview returns.
            this.m_frmpreview = this.m_c1rpts != null ? new FormPrintPreview(this.m_c1rpts) : new FormPrintPreview(this.m_printdoc);
            this.m_frmpreview.ShowDialog(this);
            this.m_frmpreview = null;
        }

        /// <summary>
        /// The timer and message end as soon as the preview appears.
        /// </summary>
        private void m_frmpreview_Shown(object sender, EventArgs e)
        {
            this.Timer1.Enabled = false;
            this.lbl_msg.Visible = false;
        }
    }

    // Report layout lengths (twips) in the unit of printer margins, hundredths of an inch.
    internal static class TwipsConversion
    {
        /// <summary>
        /// There are 1440 twips per inch, so the result is scaled to hundredths of an inch. For
        /// example, 720 twips give 50.
        /// </summary>
        internal static double TwipsToIn(this double twips)
        {
            return twips * 100d / 1440d;
        }
    }
}
