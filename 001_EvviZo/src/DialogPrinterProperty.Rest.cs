/*
 * Lists the installed printers and picks a starting one. For the selected printer it builds a
 * fresh PrintDocument, applies any DEVMODE handle that GetDEVMODE returns for that printer and the
 * registered name, and shows its paper, orientation and tray. The page setup button edits that
 * document and sets stateFlag to mark the edit. On OK, DEVMODE bytes are written to the layout
 * file for the printer and registered name, and callers then read PrintDoc.
 */
using System;
using System.Drawing.Printing;
using System.IO;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace EvviZo
{
    // The printer dialog's handlers (printer, paper, orientation and tray, saved per printer), the kernel32 memory
    // calls they use, and its controls (InitializeComponent).
    public partial class DialogPrinterProperty
    {
        /// <summary>
        /// The printer, paper, orientation and tray chosen in this dialog; read by the caller after OK.
        /// </summary>
        internal PrintDocument PrintDoc
        {
            get
            {
                return this.printDocument;
            }
        }

        private void DialogPrinterProperty_Load(object sender, EventArgs e)
        {
            this.gbx_warn.Visible = this.isDispWarn;
            this.lbl_msg_prtset_load.Visible = false;
            this.cbbx_printer.Items.Clear();
            foreach (string name in PrinterSettings.InstalledPrinters)
            {
                this.cbbx_printer.Items.Add(name);
            }
            // The index is -1 when no name was passed, or else the name's position in the list.
            // With printers [A, B] and printerName "C", it falls to the system default printer's
            // index, and if that printer is not listed, to 0.
            int index = string.IsNullOrEmpty(this.printerName) ? -1 : this.cbbx_printer.Items.IndexOf(this.printerName);
            if (index < 0 && this.cbbx_printer.Items.Count > 0)
            {
                index = this.cbbx_printer.Items.IndexOf(new PrinterSettings().PrinterName);
                if (index < 0)
                {
                    index = 0;
                }
            }
            // When no printer is installed the index stays -1, so no selection builds a document.
            // A default one is made here so that ShowSettings and OK still have one.
            this.cbbx_printer.SelectedIndex = index;
            if (index < 0)
            {
                this.printDocument = new PrintDocument();
                this.ShowSettings();
            }
        }

        private void DialogPrinterProperty_Shown(object sender, EventArgs e)
        {
            this.cbbx_printer.Focus();
        }

        /// <summary>
        /// A new printer is taken with the settings saved for it under this dialog's registered name, if any.
        /// </summary>
        private void cbbx_printer_SelectedIndexChanged(object sender, EventArgs e)
        {
            this.lbl_msg_prtset_load.Visible = true;
            // Forces a repaint so the loading label is visible while the settings load.
            this.Update();
            this.printerName = Convert.ToString(this.cbbx_printer.SelectedItem);
            this.printDocument = new PrintDocument();
            this.printDocument.PrinterSettings.PrinterName = this.printerName;
            // A nonzero handle belongs to this method and is freed in the finally block even when
            // SetHdevmode throws.
            IntPtr devMode = this.GetDEVMODE(this.printerName, this.registeredName);
            if (devMode != IntPtr.Zero)
            {
                try
                {
                    // The DEVMODE is applied to both the printer settings and the default page
                    // settings, so the paper, orientation and tray shown follow it.
                    this.printDocument.PrinterSettings.SetHdevmode(devMode);
                    this.printDocument.DefaultPageSettings.SetHdevmode(devMode);
                }
                catch (Exception)
                {
                }
                finally
                {
                    Marshal.FreeHGlobal(devMode);
                }
            }
            // A newly chosen printer starts unedited. OK then reuses devModeBuffer when it holds
            // bytes.
            this.stateFlag = false;
            this.stateText = "";
            this.ShowSettings();
            this.lbl_msg_prtset_load.Visible = false;
        }

        private void btn_prt_property_Click(object sender, EventArgs e)
        {
            if (this.printDocument == null)
            {
                return;
            }
            using (PageSetupDialog dlg = new PageSetupDialog())
            {
                dlg.Document = this.printDocument;
                // The printer can be changed only through the combo box, because every printer
                // change must rebuild printDocument.
                dlg.AllowPrinter = false;
                if (dlg.ShowDialog(this) == DialogResult.OK)
                {
                    this.stateFlag = true;
                    this.ShowSettings();
                }
            }
        }

        /// <summary>
        /// The chosen settings are saved for the printer under the registered name, then the dialog closes with OK.
        /// </summary>
        private void btn_ok_Click(object sender, EventArgs e)
        {
            if (this.printDocument == null)
            {
                this.DialogResult = DialogResult.Cancel;
                return;
            }
            try
            {
                byte[] buffer = this.devModeBuffer;
                // Current settings are read back when there is no buffer or the user edited the
                // page setup. Otherwise devModeBuffer is written as it is.
                if (buffer == null || this.stateFlag)
                {
                    // GetHdevmode returns a new global handle that the caller must release, which
                    // is why GlobalFree runs in the finally block.
                    IntPtr hDevMode = this.printDocument.PrinterSettings.GetHdevmode(this.printDocument.DefaultPageSettings);
                    try
                    {
                        IntPtr p = GlobalLock(hDevMode);
                        // GlobalSize gives the block size in bytes. The checked cast throws on
                        // sizes above int.MaxValue, and the catch below then skips writing.
                        buffer = new byte[checked((int)(ulong)GlobalSize(hDevMode))];
                        Marshal.Copy(p, buffer, 0, buffer.Length);
                        GlobalUnlock(hDevMode);
                    }
                    finally
                    {
                        GlobalFree(hDevMode);
                    }
                }
                File.WriteAllBytes(global::w.EtcFunction.GetLayoutFilePath(this.printerName, this.registeredName), buffer);
            }
            catch (Exception)
            {
            }
            // The result is OK even when reading or writing the file failed.
            this.DialogResult = DialogResult.OK;
            this.Close();
        }

        /// <summary>
        /// kernel32 global-memory calls used to copy the DEVMODE block that GetHdevmode returns.
        /// </summary>
        [DllImport("kernel32.dll")]
        private static extern IntPtr GlobalLock(IntPtr hMem);

        [DllImport("kernel32.dll")]
        private static extern bool GlobalUnlock(IntPtr hMem);

        [DllImport("kernel32.dll")]
        private static extern UIntPtr GlobalSize(IntPtr hMem);

        [DllImport("kernel32.dll")]
        private static extern IntPtr GlobalFree(IntPtr hMem);

        private void ShowSettings()
        {
            // If reading PaperSize or PaperSource throws, all three labels are blanked together so
            // no partial set is shown.
            PageSettings page = this.printDocument.DefaultPageSettings;
            try
            {
                this.lbl_paper_size_name.Text = page.PaperSize.PaperName;
                this.lbl_orientation.Text = page.Landscape ? "横" : "縦";
                this.lbl_paper_source.Text = page.PaperSource.SourceName;
            }
            catch (Exception)
            {
                this.lbl_paper_size_name.Text = "";
                this.lbl_orientation.Text = "";
                this.lbl_paper_source.Text = "";
            }
        }

        /// <summary>
        /// Builds and places the controls only; no event handlers are attached here. gbx_warn holds
        /// lbl_warn and Label6, and its visibility is set from isDispWarn on load.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.cbbx_printer = new System.Windows.Forms.ComboBox();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.lbl_paper_source = new System.Windows.Forms.Label();
            this.lbl_paper_size = new System.Windows.Forms.Label();
            this.lbl_orientation = new System.Windows.Forms.Label();
            this.lbl_paper_size_name = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.Label4 = new System.Windows.Forms.Label();
            this.btn_prt_property = new System.Windows.Forms.Button();
            this.btn_ok = new System.Windows.Forms.Button();
            this.lbl_warn = new System.Windows.Forms.Label();
            this.Label3 = new System.Windows.Forms.Label();
            this.lbl_msg_prtset_load = new System.Windows.Forms.Label();
            this.btn_open_printers = new System.Windows.Forms.Button();
            this.Label5 = new System.Windows.Forms.Label();
            this.gbx_warn = new System.Windows.Forms.GroupBox();
            this.Label6 = new System.Windows.Forms.Label();
            this.gbx_warn.SuspendLayout();
            this.SuspendLayout();
            //
            // cbbx_printer
            //
            this.cbbx_printer.Location = new System.Drawing.Point(12, 12);
            this.cbbx_printer.Name = "cbbx_printer";
            this.cbbx_printer.Size = new System.Drawing.Size(300, 23);
            //
            // Panel1
            //
            this.Panel1.Location = new System.Drawing.Point(12, 43);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(300, 200);
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(320, 43);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.Text = "キャンセル";
            //
            // lbl_paper_source
            //
            this.lbl_paper_source.Location = new System.Drawing.Point(12, 251);
            this.lbl_paper_source.Name = "lbl_paper_source";
            this.lbl_paper_source.Size = new System.Drawing.Size(100, 20);
            this.lbl_paper_source.Text = "";
            //
            // lbl_paper_size
            //
            this.lbl_paper_size.Location = new System.Drawing.Point(120, 251);
            this.lbl_paper_size.Name = "lbl_paper_size";
            this.lbl_paper_size.Size = new System.Drawing.Size(100, 20);
            this.lbl_paper_size.Text = "";
            //
            // lbl_orientation
            //
            this.lbl_orientation.Location = new System.Drawing.Point(228, 251);
            this.lbl_orientation.Name = "lbl_orientation";
            this.lbl_orientation.Size = new System.Drawing.Size(100, 20);
            this.lbl_orientation.Text = "";
            //
            // lbl_paper_size_name
            //
            this.lbl_paper_size_name.Location = new System.Drawing.Point(12, 279);
            this.lbl_paper_size_name.Name = "lbl_paper_size_name";
            this.lbl_paper_size_name.Size = new System.Drawing.Size(250, 20);
            this.lbl_paper_size_name.Text = "";
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(270, 279);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(100, 20);
            this.Label1.Text = "";
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(12, 307);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(100, 20);
            this.Label2.Text = "";
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(120, 307);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(100, 20);
            this.Label4.Text = "";
            //
            // btn_prt_property
            //
            this.btn_prt_property.Location = new System.Drawing.Point(228, 307);
            this.btn_prt_property.Name = "btn_prt_property";
            this.btn_prt_property.Size = new System.Drawing.Size(130, 30);
            this.btn_prt_property.Text = "プロパティ";
            //
            // btn_ok
            //
            this.btn_ok.Location = new System.Drawing.Point(12, 345);
            this.btn_ok.Name = "btn_ok";
            this.btn_ok.Size = new System.Drawing.Size(100, 30);
            this.btn_ok.Text = "OK";
            //
            // Label3
            //
            this.Label3.Location = new System.Drawing.Point(120, 345);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(100, 20);
            this.Label3.Text = "";
            //
            // lbl_msg_prtset_load
            //
            this.lbl_msg_prtset_load.Location = new System.Drawing.Point(12, 383);
            this.lbl_msg_prtset_load.Name = "lbl_msg_prtset_load";
            this.lbl_msg_prtset_load.Size = new System.Drawing.Size(250, 20);
            this.lbl_msg_prtset_load.Text = "印刷設定を読み込んでいます";
            //
            // btn_open_printers
            //
            this.btn_open_printers.Location = new System.Drawing.Point(270, 383);
            this.btn_open_printers.Name = "btn_open_printers";
            this.btn_open_printers.Size = new System.Drawing.Size(130, 30);
            this.btn_open_printers.Text = "プリンタ";
            //
            // Label5
            //
            this.Label5.Location = new System.Drawing.Point(12, 421);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(100, 20);
            this.Label5.Text = "";
            //
            // gbx_warn
            //
            this.gbx_warn.Controls.Add(this.lbl_warn);
            this.gbx_warn.Controls.Add(this.Label6);
            this.gbx_warn.Location = new System.Drawing.Point(12, 449);
            this.gbx_warn.Name = "gbx_warn";
            this.gbx_warn.Size = new System.Drawing.Size(420, 60);
            this.gbx_warn.Text = "注意";
            //
            // lbl_warn
            //
            this.lbl_warn.Location = new System.Drawing.Point(12, 12);
            this.lbl_warn.Name = "lbl_warn";
            this.lbl_warn.Size = new System.Drawing.Size(100, 20);
            this.lbl_warn.Text = "";
            //
            // Label6
            //
            this.Label6.Location = new System.Drawing.Point(120, 12);
            this.Label6.Name = "Label6";
            this.Label6.Size = new System.Drawing.Size(100, 20);
            this.Label6.Text = "";
            //
            // DialogPrinterProperty
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(460, 330);
            this.Controls.Add(this.cbbx_printer);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.btn_cancel);
            this.Controls.Add(this.lbl_paper_source);
            this.Controls.Add(this.lbl_paper_size);
            this.Controls.Add(this.lbl_orientation);
            this.Controls.Add(this.lbl_paper_size_name);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.Label4);
            this.Controls.Add(this.btn_prt_property);
            this.Controls.Add(this.btn_ok);
            this.Controls.Add(this.Label3);
            this.Controls.Add(this.lbl_msg_prtset_load);
            this.Controls.Add(this.btn_open_printers);
            this.Controls.Add(this.Label5);
            this.Controls.Add(this.gbx_warn);
            this.Name = "DialogPrinterProperty";
            this.Text = "プリンタの設定";
            this.gbx_warn.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
