/*
 * Shows a print preview either of a PrintDocument or of C1 reports rendered into metafile page
 * images, chosen by whether the report list is null. Load assigns the preview control's Document
 * once, and the preview pane's print action is intercepted so printing runs through this form
 * instead. The PrintDocument prints directly, or a C1PrintManager prints the previewed pages with
 * the first report's printer settings. On success is_print is set and the form closes, so the
 * caller can read is_print afterwards.
 */
using System;
using System.Collections.Generic;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.Windows.Forms;
using C1.C1Report;
using C1.Win.C1Preview;
using Logger = global::w.EtcFunction;

namespace EvviZo
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FormPrintPreview : Form
    {
        private C1PrintPreviewControl _C1PrintPreviewControl1;
        private PrintDocument _printdoc;
        /// <summary>
        /// Null means the PrintDocument constructor was used; Load and the print handler branch on
        /// this.
        /// </summary>
        private List<C1Report> reports = null;
        private int page_no = 1;
        /// <summary>
        /// Becomes true only after a print call returns without throwing, and stays false on
        /// failure or when the form is closed without printing.
        /// </summary>
        public bool is_print = false;

        public FormPrintPreview(PrintDocument pd)
        {
            Load += FormPrintPreview_Load;
            Shown += FormPrintPreview_Shown;
            InitializeComponent();
            printdoc = pd;
        }

        public FormPrintPreview(List<C1Report> c1rprts)
        {
            Load += FormPrintPreview_Load;
            Shown += FormPrintPreview_Shown;
            InitializeComponent();
            reports = c1rprts;
        }

        private void FormPrintPreview_Load(object sender, EventArgs e)
        {
            Logger.WriteLog("");
            Icon = My.Resources.Resources.icon_main;
            if (reports == null)
            {
                try
                {
                    C1PrintPreviewControl1.Document = printdoc;
                }
                catch (Exception ex)
                {
                    MessageBox.Show(ex.Message);
                }
            }
            else
            {
                List<Metafile> pages = new List<Metafile>();
                // Pages of all reports are joined in list order, e.g. reports of 2 and 3 pages
                // give a 5-page preview.
                for (int i = 0; i <= reports.Count - 1; i++)
                {
                    reports[i].Render();
                    pages.AddRange(reports[i].GetPageImages());
                }
                C1PrintPreviewControl1.Document = pages;
            }
            WindowState = FormWindowState.Maximized;
        }

        private void FormPrintPreview_Shown(object sender, EventArgs e)
        {
            C1PrintPreviewControl1.PreviewPane.Focus();
            Logger.WriteLog("");
        }

        private void C1PrintPreviewControl1_PreviewPrint(object sender, PreviewPrintEventArgs e)
        {
            // Cancelling stops the pane's built-in printing so that only the code below prints.
            e.Cancel = true;
            Logger.WriteLog("");
            try
            {
                if (reports == null)
                {
                    printdoc.Print();
                }
                else
                {
                    C1.C1Preview.C1PrintManager printManager = new C1.C1Preview.C1PrintManager();
                    printManager.Document = C1PrintPreviewControl1.Document;
                    // Every page uses the first report's printer settings; an empty report list
                    // throws here and ends in the message box.
                    printManager.Print(reports[0].Document.PrinterSettings);
                }
                is_print = true;
                Logger.WriteLog("");
                // Reached only on success; after an exception the preview stays open.
                Close();
            }
            catch (Exception)
            {
                MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        private void pd_PrintPage(object sender, PrintPageEventArgs e)
        {
        }
    }
}
