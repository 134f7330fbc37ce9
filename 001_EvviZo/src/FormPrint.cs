/*
 * Runs a printer-options dialog around one PrintDocument, m_printdoc, which comes from a C1Report,
 * from the first of a list of reports or from the caller, and keeps that document's
 * PrinterSettings in step with what the dialog shows. Every constructor first resets the same
 * state and builds the controls, then stores the document plus, depending on the overload, a
 * screen position, the report width, margin limits or a margin rule. On Load the form is placed,
 * per-sheet printer settings are loaded through LoadPrinterSetting, and paper, orientation, source
 * and colour are captured before ShowSettings draws them. Settings live in the registry under a
 * key picked from m_reg_sheetname or, failing that, m_sheettype; the save and lookup methods use
 * the same mapping. The margin helpers work in hundredths of an inch, the unit of Margins and
 * PaperSize, and each one reads PrinterSettings, changes it and assigns it back to the document.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.C1Report;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.Win32;
using modCommon = w.EtcFunction;

namespace EvviZo
{
    public partial class FormPrint
    {
        /// <summary>
        /// Reports handed in as a list. SelectPaperByName gives each report's Document the chosen
        /// PrinterSettings so they all print on the same paper. It stays null for the single-report
        /// and PrintDocument constructors.
        /// </summary>
        private List<C1.C1Report.C1Report> m_c1rpts;

        /// <summary>
        /// Sheet-type code compared with modPaintNetKarte constants such as A4PORT, A4LAND and
        /// B6LAND. It picks the fallback registry key, and it picks the AdjustMargins branch when
        /// m_print_type is None.
        /// </summary>
        private string m_sheettype;
        /// <summary>
        /// Printer name read in Form1_Load before LoadPrinterSetting runs. ResetToDefaultPrinter
        /// overwrites it with the system default printer's name.
        /// </summary>
        private string m_printername;
        /// <summary>
        /// Paper name, orientation, source and colour are captured in Form1_Load after
        /// LoadPrinterSetting, so they hold the loaded values, not the ones the constructor
        /// received.
        /// </summary>
        private string m_papername;
        private bool m_landscape;
        private string m_sourcename;
        private bool m_color;
        private bool m_setting_changed;
        /// <summary>
        /// A value of -1 turns off the partial-name match in SelectPaperByName. Any other value
        /// lets a paper be chosen whose name only contains the requested text.
        /// </summary>
        private int m_paper_index;
        /// <summary>
        /// Margin offset. SetSheetMargins and the card-margin methods add X to the left and Y to
        /// the top margin and subtract them from right and bottom, in hundredths of an inch. The
        /// B6LAND branch of AdjustMargins adds it to millimetre values instead. A zero point means
        /// no adjustment.
        /// </summary>
        private PointF m_margins_ajst;
        /// <summary>
        /// Screen position for the dialog. Form1_Load treats (0,0), which is also the default when
        /// a constructor sets nothing, as a request to centre the form. A parent really sitting at
        /// (0,0) therefore also gets a centred dialog.
        /// </summary>
        private Point m_disp_pos;
        /// <summary>
        /// Parent form. The overloads that take one copy its Location into m_disp_pos.
        /// </summary>
        private Form m_dlg_parent;
        /// <summary>
        /// Public print flag, set to false by every constructor.
        /// </summary>
        public bool is_printed;

        /// <summary>
        /// Report size in millimetres, used by the B6LAND branch of AdjustMargins to centre the
        /// report. It is set by the constructor that takes a SizeF and is otherwise 0 x 0.
        /// </summary>
        private SizeF m_c1rpt_size;
        /// <summary>
        /// Report width in millimetres. It is the C1 layout width divided by 56.7, about 1440 /
        /// 25.4 twips per millimetre, so a layout 10773 wide gives 190 mm. AdjustMargins centres
        /// the report with it; 0 means no width was supplied.
        /// </summary>
        private double m_rpt_width_mm;
        /// <summary>
        /// Minimum top and bottom margins in millimetres for the sheet-type branches of
        /// AdjustMargins. Each margin used is the larger of this value and the printer's
        /// unprintable edge.
        /// </summary>
        private double m_mgn_top_mm;
        private double m_mgn_bottom_mm;
        /// <summary>
        /// When true, AdjustMargins changes nothing, so margins set by the caller survive.
        /// </summary>
        public bool m_mgn_lock;
        private bool m_is_first;
        /// <summary>
        /// Optional finer sheet name. When it maps to a known subkey, registry reads and writes use
        /// that subkey instead of the one derived from m_sheettype. It is cleared when the form
        /// closes.
        /// </summary>
        internal string m_reg_sheetname;
        /// <summary>
        /// Forces a zero left margin in the A4LAND branch of AdjustMargins, in both the normal path
        /// and the fallback.
        /// </summary>
        internal bool m_no_left_margin;
        /// <summary>
        /// Selects the margin rule in AdjustMargins. None hands the decision to the m_sheettype
        /// branches.
        /// </summary>
        private PrintType m_print_type;
        /// <summary>
        /// Caller-supplied margins in millimetres for the PrintType branches of AdjustMargins.
        /// TackSeal uses all four values; the spec-sheet types use left, top and bottom as
        /// minimums.
        /// </summary>
        private MarginSetting m_mgn_setting;

        /// <summary>
        /// Sheet sizes in millimetres. AdjustMargins subtracts the printable area's top and height
        /// from a sheet height to get the unprintable bottom strip. Its fallbacks halve the sheet
        /// width minus the report width to centre the report.
        /// </summary>
        private const int A4_HEIGHT_MM = 297;
        private const int A4_WIDTH_MM = 210;
        private const int B5_HEIGHT_MM = 257;
        private const int B5_WIDTH_MM = 182;
        /// <summary>
        /// B6 landscape: 182 mm wide and 128 mm high.
        /// </summary>
        private const int B6_LAND_WIDTH_MM = 182;
        private const int B6_LAND_HEIGHT_MM = 128;

        /// <summary>
        /// Counts Timer1 ticks to cycle the dots in the waiting message; it starts at 0.
        /// </summary>
        private int m_tick_count;

        private PrintDocument _m_printdoc;

        /// <summary>
        /// Assigning this property moves the PrintPage handler from the old document to the new
        /// one, so every constructor's assignment wires up m_printdoc_PrintPage. Synchronized on
        /// the setter locks the instance while the handler moves.
        /// </summary>
        private PrintDocument m_printdoc
        {
            get
            {
                return _m_printdoc;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A new delegate to the same method on the same instance compares equal, so -=
                // removes the handler that the previous assignment added.
                PrintPageEventHandler value_PrintPage = new PrintPageEventHandler(m_printdoc_PrintPage);
                if (_m_printdoc is object)
                {
                    _m_printdoc.PrintPage -= value_PrintPage;
                }

                _m_printdoc = value;
                if (_m_printdoc is object)
                {
                    _m_printdoc.PrintPage += value_PrintPage;
                }
            }
        }

        private FormPrintPreview _m_frmpreview;

        /// <summary>
        /// Preview form. Assigning it moves the Shown handler, m_frmpreview_Shown, in the same way
        /// m_printdoc moves PrintPage.
        /// </summary>
        private FormPrintPreview m_frmpreview
        {
            get
            {
                return _m_frmpreview;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Shown = new EventHandler(m_frmpreview_Shown);
                if (_m_frmpreview is object)
                {
                    _m_frmpreview.Shown -= value_Shown;
                }

                _m_frmpreview = value;
                if (_m_frmpreview is object)
                {
                    _m_frmpreview.Shown += value_Shown;
                }
            }
        }

        /// <summary>
        /// Four margins in millimetres, all zero by default. AdjustMargins divides them by 0.254 to
        /// get hundredths of an inch, so 10 mm becomes 39.
        /// </summary>
        internal class MarginSetting
        {
            public double Left_mm;
            public double Right_mm;
            public double Top_mm;
            public double Bottom_mm;

            public MarginSetting()
            {
                Left_mm = 0;
                Right_mm = 0;
                Top_mm = 0;
                Bottom_mm = 0;
            }
        }

        /// <summary>
        /// Layouts with explicit margin rules. AdjustMargins has cases for the three spec sheets
        /// and TackSeal; None sends it to the m_sheettype branches. HospCard has no case, so
        /// AdjustMargins leaves its margins as they are.
        /// </summary>
        internal enum PrintType
        {
            None = 0,
            SpecSheetA4Port = 1,
            SpecSheetB5Port,
            SpecSheetB6Land,
            TackSeal,
            HospCard,
        }

        /// <summary>
        /// Plain form with a new PrintDocument. There is no report, position or width, so
        /// Form1_Load centres the form and m_rpt_width_mm stays 0.
        /// </summary>
        public FormPrint(string sheettype)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            // Every constructor resets this same block of fields before InitializeComponent, then
            // overrides only the values its arguments supply.
            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            // Assigning through the property hooks PrintPage on the new document.
            m_printdoc = new PrintDocument();
        }

        /// <summary>
        /// Takes the report's Document as m_printdoc. The default page margins come from the
        /// layout's four margins, each passed through TwipsToIn and rounded, because Margins holds
        /// whole numbers. Math.Round rounds halves to even.
        /// </summary>
        public FormPrint(string sheettype, C1Report c1report)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            PrintDocument c1prtdoc = c1report.Document;
            Layout c1reportdoc = c1report.Layout;
            c1prtdoc.PrinterSettings.DefaultPageSettings.Margins = new Margins(
                (int)Math.Round(c1reportdoc.MarginLeft.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginRight.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginTop.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginBottom.TwipsToIn()));
            // Copies PrinterSettings.DefaultPageSettings into the document's DefaultPageSettings,
            // so both start from the same margins.
            c1prtdoc.DefaultPageSettings = c1prtdoc.PrinterSettings.DefaultPageSettings;
            c1reportdoc = null;
            // A zero offset makes SetSheetMargins and the card-margin methods skip their
            // adjustment step.
            m_margins_ajst = new PointF();

            m_printdoc = c1prtdoc;
            m_rpt_width_mm = (double)c1report.Layout.Width / 56.7d;
        }

        /// <summary>
        /// Like the previous overload, but it also copies the layout orientation into Landscape and
        /// stores minimum top and bottom margins in millimetres for AdjustMargins.
        /// </summary>
        public FormPrint(string sheettype, C1Report c1report,
            double mgn_top_mm, double mgn_bottom_mm)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            PrintDocument c1prtdoc = c1report.Document;
            Layout c1reportdoc = c1report.Layout;
            c1prtdoc.PrinterSettings.DefaultPageSettings.Margins = new Margins(
                (int)Math.Round(c1reportdoc.MarginLeft.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginRight.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginTop.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginBottom.TwipsToIn()));
            // Landscape is set before DefaultPageSettings is copied, so the copy carries the
            // orientation as well.
            c1prtdoc.PrinterSettings.DefaultPageSettings.Landscape = (c1report.Layout.Orientation == OrientationEnum.Landscape);
            c1prtdoc.DefaultPageSettings = c1prtdoc.PrinterSettings.DefaultPageSettings;
            c1reportdoc = null;
            m_margins_ajst = new PointF();

            m_printdoc = c1prtdoc;
            m_mgn_top_mm = mgn_top_mm;
            m_mgn_bottom_mm = mgn_bottom_mm;
            m_rpt_width_mm = (double)c1report.Layout.Width / 56.7d;
        }

        /// <summary>
        /// Report overload with a margin offset and a parent form; the dialog opens at the parent's
        /// location. Orientation and report width are not taken from the layout here, so
        /// m_rpt_width_mm stays 0.
        /// </summary>
        public FormPrint(string sheettype, C1Report c1report, PointF margins_ajst, ref Form dlg_parent)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            PrintDocument c1prtdoc = c1report.Document;
            Layout c1reportdoc = c1report.Layout;
            c1prtdoc.PrinterSettings.DefaultPageSettings.Margins = new Margins(
                (int)Math.Round(c1reportdoc.MarginLeft.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginRight.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginTop.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginBottom.TwipsToIn()));
            c1prtdoc.DefaultPageSettings = c1prtdoc.PrinterSettings.DefaultPageSettings;
            c1reportdoc = null;

            m_printdoc = c1prtdoc;
            m_margins_ajst = margins_ajst;
            // Reads Location from the parent, so dlg_parent must not be null.
            m_disp_pos = dlg_parent.Location;
            m_dlg_parent = dlg_parent;
        }

        /// <summary>
        /// Also stores the report size in millimetres, which the B6LAND branch of AdjustMargins
        /// centres on the page.
        /// </summary>
        public FormPrint(string sheettype, C1Report c1report, PointF mgn_ajst, ref Form dlg_parent, SizeF c1rpt_size)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            PrintDocument c1prtdoc = c1report.Document;
            Layout c1reportdoc = c1report.Layout;
            c1prtdoc.PrinterSettings.DefaultPageSettings.Margins = new Margins(
                (int)Math.Round(c1reportdoc.MarginLeft.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginRight.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginTop.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginBottom.TwipsToIn()));
            c1prtdoc.DefaultPageSettings = c1prtdoc.PrinterSettings.DefaultPageSettings;
            c1reportdoc = null;

            m_printdoc = c1prtdoc;
            m_margins_ajst = mgn_ajst;
            m_disp_pos = dlg_parent.Location;
            m_dlg_parent = dlg_parent;
            m_c1rpt_size = c1rpt_size;
        }

        /// <summary>
        /// Parent-positioned report overload that takes orientation and width from the layout.
        /// m_margins_ajst stays zero.
        /// </summary>
        public FormPrint(string sheettype, C1Report c1report, Form dlg_parent)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            PrintDocument c1prtdoc = c1report.Document;
            Layout c1reportdoc = c1report.Layout;
            c1prtdoc.PrinterSettings.DefaultPageSettings.Margins = new Margins(
                (int)Math.Round(c1reportdoc.MarginLeft.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginRight.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginTop.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginBottom.TwipsToIn()));
            c1prtdoc.PrinterSettings.DefaultPageSettings.Landscape = (c1report.Layout.Orientation == OrientationEnum.Landscape);
            c1prtdoc.DefaultPageSettings = c1prtdoc.PrinterSettings.DefaultPageSettings;
            c1reportdoc = null;

            m_printdoc = c1prtdoc;
            m_disp_pos = dlg_parent.Location;
            m_dlg_parent = dlg_parent;
            m_rpt_width_mm = (double)c1report.Layout.Width / 56.7d;
        }

        /// <summary>
        /// Same as the previous overload, plus minimum top and bottom margins in millimetres.
        /// </summary>
        public FormPrint(string sheettype, C1Report c1report, Form dlg_parent,
            double mgn_top_mm, double mgn_bottom_mm)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            PrintDocument c1prtdoc = c1report.Document;
            Layout c1reportdoc = c1report.Layout;
            c1prtdoc.PrinterSettings.DefaultPageSettings.Margins = new Margins(
                (int)Math.Round(c1reportdoc.MarginLeft.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginRight.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginTop.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginBottom.TwipsToIn()));
            c1prtdoc.PrinterSettings.DefaultPageSettings.Landscape = (c1report.Layout.Orientation == OrientationEnum.Landscape);
            c1prtdoc.DefaultPageSettings = c1prtdoc.PrinterSettings.DefaultPageSettings;
            c1reportdoc = null;

            m_printdoc = c1prtdoc;
            m_disp_pos = dlg_parent.Location;
            m_dlg_parent = dlg_parent;
            m_mgn_top_mm = mgn_top_mm;
            m_mgn_bottom_mm = mgn_bottom_mm;
            m_rpt_width_mm = (double)c1report.Layout.Width / 56.7d;
        }

        /// <summary>
        /// Wraps a caller's PrintDocument with a margin offset. No report width is known, so
        /// m_rpt_width_mm stays 0 and the centring in AdjustMargins treats the report as 0 mm wide.
        /// </summary>
        public FormPrint(string sheettype, PrintDocument printdoc, PointF margins_ajst)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            m_printdoc = printdoc;
            m_margins_ajst = margins_ajst;
        }

        /// <summary>
        /// Same, with an explicit screen position. Passing (0,0) still centres the form.
        /// </summary>
        public FormPrint(string sheettype, PrintDocument printdoc, PointF margins_ajst, Point disp_pos)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            m_printdoc = printdoc;
            m_margins_ajst = margins_ajst;
            m_disp_pos = disp_pos;
        }

        /// <summary>
        /// Caller's document, opened at the parent's location.
        /// </summary>
        public FormPrint(string sheettype, PrintDocument cprintdoc, PointF margins_ajst, ref Form dlg_parent)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            m_printdoc = cprintdoc;
            m_margins_ajst = margins_ajst;
            m_disp_pos = dlg_parent.Location;
            m_dlg_parent = dlg_parent;
        }

        /// <summary>
        /// Several reports printed together. The first report's Document becomes m_printdoc and its
        /// layout width sets m_rpt_width_mm, so the list must hold at least one report. Page
        /// margins are not copied from the layout in this overload.
        /// </summary>
        public FormPrint(string sheettype, List<C1Report> c1rpts, Form dlg_parent)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            m_printdoc = c1rpts[0].Document;
            m_c1rpts = c1rpts;
            m_disp_pos = dlg_parent.Location;
            m_dlg_parent = dlg_parent;
            m_rpt_width_mm = (double)c1rpts[0].Layout.Width / 56.7d;
        }

        /// <summary>
        /// List overload plus minimum top and bottom margins in millimetres.
        /// </summary>
        public FormPrint(string sheettype, List<C1Report> c1rpts, Form dlg_parent, double mgn_top_mm, double mgn_bottom_mm)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            m_printdoc = c1rpts[0].Document;
            m_c1rpts = c1rpts;
            m_disp_pos = dlg_parent.Location;
            m_dlg_parent = dlg_parent;
            m_mgn_top_mm = mgn_top_mm;
            m_mgn_bottom_mm = mgn_bottom_mm;
            m_rpt_width_mm = (double)c1rpts[0].Layout.Width / 56.7d;
        }

        /// <summary>
        /// Overload for PrintType layouts. Millimetre margins come from mgn_setting, AdjustMargins
        /// switches on print_type, and the dialog opens at the parent's location.
        /// </summary>
        internal FormPrint(string sheettype, C1Report c1report, Form dlg_parent, MarginSetting mgn_setting, PrintType print_type)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            PrintDocument c1prtdoc = c1report.Document;
            Layout c1reportdoc = c1report.Layout;
            c1prtdoc.PrinterSettings.DefaultPageSettings.Margins = new Margins(
                (int)Math.Round(c1reportdoc.MarginLeft.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginRight.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginTop.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginBottom.TwipsToIn()));
            c1prtdoc.DefaultPageSettings = c1prtdoc.PrinterSettings.DefaultPageSettings;
            c1reportdoc = null;

            m_printdoc = c1prtdoc;
            m_disp_pos = dlg_parent.Location;
            m_dlg_parent = dlg_parent;
            // Replaces the empty MarginSetting created above with the caller's object.
            m_mgn_setting = mgn_setting;
            m_rpt_width_mm = (double)c1report.Layout.Width / 56.7d;
            m_print_type = print_type;
        }

        /// <summary>
        /// PrintType overload without a parent. StartPosition becomes CenterParent here, but
        /// m_disp_pos stays (0,0), so Form1_Load still goes through SetFormCentering.
        /// </summary>
        internal FormPrint(string sheettype, C1Report c1report, MarginSetting mgn_setting, PrintType print_type)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            StartPosition = FormStartPosition.CenterParent;
            PrintDocument c1prtdoc = c1report.Document;
            Layout c1reportdoc = c1report.Layout;
            c1prtdoc.PrinterSettings.DefaultPageSettings.Margins = new Margins(
                (int)Math.Round(c1reportdoc.MarginLeft.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginRight.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginTop.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginBottom.TwipsToIn()));
            c1prtdoc.DefaultPageSettings = c1prtdoc.PrinterSettings.DefaultPageSettings;
            c1reportdoc = null;

            m_printdoc = c1prtdoc;
            m_mgn_setting = mgn_setting;
            m_print_type = print_type;
        }

        /// <summary>
        /// Sets m_print_type to HospCard below. If AdjustMargins runs, its switch has no case for
        /// that type, so the margins copied from the layout here remain.
        /// </summary>
        internal FormPrint(string sheettype, C1Report c1report, PrintType print_type)
        {
            Load += Form1_Load;
            Shown += FormPrint_Shown;
            FormClosing += FormPrint_FormClosing;

            m_c1rpts = null;

            m_printername = "";
            m_papername = "";
            m_sourcename = "";

            m_setting_changed = false;
            m_paper_index = -1;

            m_dlg_parent = null;
            is_printed = false;

            m_rpt_width_mm = 0.0;
            m_mgn_top_mm = 0.0;
            m_mgn_bottom_mm = 0.0;

            m_mgn_lock = false;
            m_is_first = true;

            m_reg_sheetname = "";
            m_no_left_margin = false;

            m_print_type = PrintType.None;

            m_mgn_setting = new MarginSetting();

            InitializeComponent();

            m_sheettype = sheettype;
            PrintDocument c1prtdoc = c1report.Document;
            Layout c1reportdoc = c1report.Layout;
            c1prtdoc.PrinterSettings.DefaultPageSettings.Margins = new Margins(
                (int)Math.Round(c1reportdoc.MarginLeft.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginRight.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginTop.TwipsToIn()),
                (int)Math.Round(c1reportdoc.MarginBottom.TwipsToIn()));
            c1prtdoc.DefaultPageSettings = c1prtdoc.PrinterSettings.DefaultPageSettings;
            c1reportdoc = null;

            m_printdoc = c1prtdoc;
            m_print_type = PrintType.HospCard;
        }

        // 画面の表示位置と印刷機器の設定
        private void SetFixedPrinterSetting()
        {
            // Same placement rule as Form1_Load: (0,0) centres the form, any other point pins it
            // there.
            if (m_disp_pos.X == 0 & m_disp_pos.Y == 0)
            {
                this.SetFormCentering(Width, Height);
            }
            else
            {
                this.StartPosition = FormStartPosition.Manual;
                this.Location = m_disp_pos;
            }

            PrinterSettings c1prtset = m_printdoc.PrinterSettings;
            // Printer name, paper name and source name come from ws_konae values.
            c1prtset.PrinterName = ws_konae.PRTNAME_FOUND;
            // 504 x 717 hundredths of an inch is 128 x 182 mm, the B6_LAND_* dimensions. With
            // Landscape set below, the page is 182 mm wide and 128 mm high.
            c1prtset.DefaultPageSettings.PaperSize
                = new PaperSize(ws_konae.PRTSIZE_RESERV_SHOSAI, 504, 717);
            // Only the name is set, on the PaperSource object the page settings already hold; that
            // object is not replaced.
            c1prtset.DefaultPageSettings.PaperSource.SourceName
                = ws_konae.PRTSOURCE_FOUND;
            c1prtset.DefaultPageSettings.Landscape = true;
            // Assigns the changed settings back to the document, the same read-change-assign order
            // every helper here follows.
            m_printdoc.PrinterSettings = c1prtset;
        }

        // FormPrintの初期化
        private void Form1_Load(object sender, EventArgs e)
        {
            // 画面の表示位置を設定
            if (m_disp_pos.X == 0 & m_disp_pos.Y == 0)
            {
                this.SetFormCentering(Width, Height);
            }
            else
            {
                // StartPosition must be Manual for Location to take effect when the form is shown.
                // This also undoes the CenterParent set by one constructor.
                this.StartPosition = FormStartPosition.Manual;
                this.Location = m_disp_pos;
            }

            // プリンターごとの設定
            this.m_printername = this.m_printdoc.PrinterSettings.PrinterName.ToString();

            // The two WriteLog calls bracket LoadPrinterSetting, which receives m_sheettype. The
            // printer name above is read before it runs.
            modCommon.WriteLog(modPaintNetKarte.msMsg1);
            this.LoadPrinterSetting(this.m_sheettype);
            modCommon.WriteLog(modPaintNetKarte.msMsg2);

            // These four values are read after LoadPrinterSetting, so they reflect the loaded
            // settings, while m_printername keeps the earlier name.
            this.m_papername = this.m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize.PaperName;
            this.m_landscape = this.m_printdoc.PrinterSettings.DefaultPageSettings.Landscape;
            this.m_sourcename = this.m_printdoc.PrinterSettings.DefaultPageSettings.PaperSource.SourceName;
            this.m_color = this.m_printdoc.PrinterSettings.DefaultPageSettings.Color;

            //描画物の描画
            this.ShowSettings();
        }

        // 設定画面を閉じる際の処理
        private void FormPrint_FormClosing(object sender, FormClosingEventArgs e)
        {
            // Clearing the sheet name makes later registry lookups on this instance use the
            // m_sheettype key.
            m_reg_sheetname = "";
        }

        // プリンターの状態を中央の表示ラベルに反映する
        // プレビュー／設定のOKボタンを押したとき使用する
        private void ShowPrinterState()
        {
            // Logs the printer name, then refreshes the display in order: printer name, paper,
            // orientation, source, colour and sheet image. It logs the name again afterwards.
            modCommon.WriteLog(modPaintNetKarte.msMsg3 + m_printdoc.PrinterSettings.PrinterName + modPaintNetKarte.msMsgB);
            this.ShowPrinterName();
            this.ShowPaperName();
            this.ShowOrientation();
            this.ShowPaperSource();
            this.ShowColorMode();
            this.ShowSheetImage();
            modCommon.WriteLog(modPaintNetKarte.msMsg3 + m_printdoc.PrinterSettings.PrinterName + modPaintNetKarte.msMsgC);
        }

        /// <summary>
        /// Makes the first installed paper whose PaperKind, cast to int, equals paperkind the
        /// default. If nothing matches, the current paper stays, but the settings are still
        /// assigned back.
        /// </summary>
        private void SelectPaperByKind(int paperkind)
        {
            PrinterSettings c1prtset = m_printdoc.PrinterSettings;
            foreach (PaperSize c1size in c1prtset.PaperSizes)
            {
                // Sizes a driver reports as Custom share one Kind value, so asking for that value
                // picks the first of them.
                if ((int)c1size.Kind == paperkind)
                {
                    c1prtset.DefaultPageSettings.PaperSize = c1size;
                    break;
                }
            }
            this.m_printdoc.PrinterSettings = c1prtset;
        }

        /// <summary>
        /// Chooses a paper by name, then pushes the resulting settings to the document and to every
        /// report in the list.
        /// </summary>
        private void SelectPaperByName(string papername)
        {
            PrinterSettings c1prtset = m_printdoc.PrinterSettings;
            // A null or empty name skips the search and keeps the current paper, but the settings
            // are still assigned below.
            if (string.IsNullOrEmpty(papername) == false)
            {
                foreach (PaperSize c1size in c1prtset.PaperSizes)
                {
                    // An exact match uses string.Equals, which is ordinal and case-sensitive.
                    if (c1size.PaperName.Equals(papername) == true)
                    {
                        c1prtset.DefaultPageSettings.PaperSize = c1size;
                        break;
                    }
                    // Both tests run on each entry, so a partial match on an earlier entry wins
                    // over an exact match later. With m_paper_index 0, asking for "A4" from ["A4
                    // Extra", "A4"] picks "A4 Extra".
                    if (m_paper_index != -1 && c1size.PaperName.IndexOf(papername) > -1)
                    {
                        c1prtset.DefaultPageSettings.PaperSize = c1size;
                        break;
                    }
                }
            }

            // m_printdoc, m_c1rptsの設定を同じにする
            m_printdoc.PrinterSettings = c1prtset;                  // printdocの用紙をセットする

            // Each report's Document gets c1prtset, so every report prints with the paper chosen
            // here.
            if (m_c1rpts != null)
            {
                for (int i = 0; i <= m_c1rpts.Count - 1; i++)
                {
                    C1Report c1rpt = m_c1rpts[i];
                    c1rpt.Document.PrinterSettings = c1prtset;
                    m_c1rpts[i] = c1rpt;
                }
            }
        }

        // プリンター名、印刷先の表示
        private void ShowPrinterName()
        {
            // Shows the document's printer and picks the destination text by comparing it with the
            // system default printer.
            string strPrinterName = this.m_printdoc.PrinterSettings.PrinterName;
            this.lbl_setting_printername.Text = strPrinterName;
            // A new PrintDocument starts on the system default printer, so its PrinterName is the
            // default's name.
            string strDefPrinter = new PrintDocument().PrinterSettings.PrinterName;
            // Case-sensitive comparison: a name that differs only in case counts as a different
            // printer.
            if (strPrinterName.Equals(strDefPrinter))
            {
                this.lbl_printdest.Text = "印刷する印刷データの転写先";
            } // 印刷データの転送先
            else
            {
                this.lbl_printdest.Text = "印刷機器によって印刷";
            } // 接続された印刷機器による印刷

        }

        // 用紙の大きさをmm単位で表示する
        private void ShowPaperSizeMm()
        {
            // PaperSize values are in hundredths of an inch, and 0.254 converts them to
            // millimetres. 827 x 1169 gives 210.06 x 296.93, which round to 210 x 297.
            int c1h = this.m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize.Height;
            int c1w = this.m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize.Width;
            int mm_h = (int)Math.Round((double)c1h * 0.254d);
            int mm_w = (int)Math.Round((double)c1w * 0.254d);
            // Height is shown before width, joined by the msMsg24, msMsg25 and msMsg26 fragments.
            this.lbl_setting_papersize.Text = modPaintNetKarte.msMsg24 + mm_h + modPaintNetKarte.msMsg25 + mm_w + modPaintNetKarte.msMsg26;
        }

        // レジストリに設定を保存する
        private void SavePrinterSetting()
        {
            // Writes the current printer, paper name, orientation, source and colour under the
            // sheet's registry key. Convert.ToString stores the two booleans as "True" or "False".
            PrinterSettings c1prtset = this.m_printdoc.PrinterSettings;
            string registryValueName = c1prtset.PrinterName;
            string registryValueName2 = c1prtset.DefaultPageSettings.PaperSize.PaperName;
            string registryValueName3 = System.Convert.ToString(c1prtset.DefaultPageSettings.Landscape);
            string registryValueName4 = c1prtset.DefaultPageSettings.PaperSource.SourceName;
            string registryValueName5 = System.Convert.ToString(c1prtset.DefaultPageSettings.Color);
            string registryKeyName = "";
            // A recognised m_reg_sheetname picks a subkey under REG_KEYNAME_ROOT. Unlike
            // GetPrinterRegistryKey, no stored printer name is required, so the first save creates
            // the subkey.
            if (string.IsNullOrEmpty(m_reg_sheetname) == false)
            {
                registryKeyName = modPaintNetKarte.REG_KEYNAME_ROOT;
                switch (m_reg_sheetname)
                {
                    case modPaintNetKarte.A4PORT1:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_SPECSHEET + modPaintNetKarte.REG_SUBKEY_A4PORT1;
                        break;
                    case modPaintNetKarte.A4PORT2:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_SPECSHEET + modPaintNetKarte.REG_SUBKEY_A4PORT2;
                        break;
                    case modPaintNetKarte.B5PORT1:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_SPECSHEET + modPaintNetKarte.REG_SUBKEY_B5PORT1;
                        break;
                    case modPaintNetKarte.B5PORT2:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_SPECSHEET + modPaintNetKarte.REG_SUBKEY_B5PORT2;
                        break;
                    case modPaintNetKarte.B5PORTC:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_B5PORTC;
                        break;
                    case modPaintNetKarte.B5PORT3:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_SPECSHEET + modPaintNetKarte.REG_SUBKEY_B5PORT3;
                        break;
                    case modPaintNetKarte.POSTCARD1:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_POSTCARD1;
                        break;
                    case modPaintNetKarte.POSTCARD2:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_POSTCARD2;
                        break;
                    case modPaintNetKarte.POSTCARD3:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_POSTCARD3;
                        break;
                    case modPaintNetKarte.A4PORT3:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_A4PORT3;
                        break;
                    case modPaintNetKarte.HOSPCARD1:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_HOSPCARD1;
                        break;
                    case modPaintNetKarte.HOSPCARD2:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_HOSPCARD2;
                        break;
                    default:
                        // An unknown sheet name empties the key, so the m_sheettype mapping below
                        // is used.
                        registryKeyName = "";
                        break;
                }
            }
            // Fallback keyed on m_sheettype. Any unrecognised type is saved under the A4PORT key,
            // matching GetPrinterRegistryKey so that reads find what was written.
            if (string.IsNullOrEmpty(registryKeyName))
            {
                registryKeyName = modPaintNetKarte.REG_KEYNAME_ROOT;
                string ctlname = this.m_sheettype;
                switch (ctlname)
                {
                    case modPaintNetKarte.A4LAND:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_A4LAND;
                        break;
                    case modPaintNetKarte.A4PORT:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_A4PORT;
                        break;
                    case modPaintNetKarte.B6LAND:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_B6LAND;
                        break;
                    case modPaintNetKarte.B5PORT:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_B5PORT;
                        break;
                    case modPaintNetKarte.POSTCARD:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_POSTCARD;
                        break;
                    case modPaintNetKarte.HOSPCARD_PORT:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_HOSPCARD_PORT;
                        break;
                    case modPaintNetKarte.HOSPCARD_LAND:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_HOSPCARD_LAND;
                        break;
                    default:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_A4PORT;
                        break;
                }
            }

            // Registry.SetValue needs a full path that starts with a hive, which REG_KEYNAME_ROOT
            // must supply. Missing keys are created.
            Registry.SetValue(registryKeyName, modPaintNetKarte.REG_NAME_PRINTERNAME, registryValueName);
            Registry.SetValue(registryKeyName, modPaintNetKarte.REG_NAME_PAPERNAME, registryValueName2);
            Registry.SetValue(registryKeyName, modPaintNetKarte.REG_NAME_LANDSCAPE, registryValueName3);
            Registry.SetValue(registryKeyName, modPaintNetKarte.REG_NAME_SOURCENAME, registryValueName4);
            Registry.SetValue(registryKeyName, modPaintNetKarte.REG_NAME_COLOR, registryValueName5);
        }

        // レジストリから設定を取得する
        private string GetPrinterRegistryKey(string sheettype)
        {
            // Returns a key path, not a value. The path is the m_reg_sheetname subkey when that
            // key already holds a printer name, otherwise the key for sheettype.
            string registryKeyName = "";

            string ctlname;
            string res;

            if (string.IsNullOrEmpty(m_reg_sheetname) == false)
            {
                registryKeyName = modPaintNetKarte.REG_KEYNAME_ROOT;

                ctlname = m_reg_sheetname;
                switch (ctlname)
                {
                    case modPaintNetKarte.A4PORT1:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_SPECSHEET + modPaintNetKarte.REG_SUBKEY_A4PORT1;
                        break;
                    case modPaintNetKarte.A4PORT2:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_SPECSHEET + modPaintNetKarte.REG_SUBKEY_A4PORT2;
                        break;
                    case modPaintNetKarte.B5PORT1:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_SPECSHEET + modPaintNetKarte.REG_SUBKEY_B5PORT1;
                        break;
                    case modPaintNetKarte.B5PORT2:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_SPECSHEET + modPaintNetKarte.REG_SUBKEY_B5PORT2;
                        break;
                    case modPaintNetKarte.B5PORTC:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_B5PORTC;
                        break;
                    case modPaintNetKarte.B5PORT3:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_SPECSHEET + modPaintNetKarte.REG_SUBKEY_B5PORT3;
                        break;
                    case modPaintNetKarte.POSTCARD1:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_POSTCARD1;
                        break;
                    case modPaintNetKarte.POSTCARD2:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_POSTCARD2;
                        break;
                    case modPaintNetKarte.POSTCARD3:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_POSTCARD3;
                        break;
                    case modPaintNetKarte.A4PORT3:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_A4PORT3;
                        break;
                    case modPaintNetKarte.HOSPCARD1:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_HOSPCARD1;
                        break;
                    case modPaintNetKarte.HOSPCARD2:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_HOSPCARD2;
                        break;
                    default:
                        registryKeyName = "";
                        break;
                }

                // GetValue returns null for a missing key and the "" default for a missing value,
                // and Convert.ToString turns null into "". Either way the subkey is dropped and
                // the sheet-type key is used.
                res = System.Convert.ToString(Registry.GetValue(registryKeyName, modPaintNetKarte.REG_NAME_PRINTERNAME, ""));
                if (string.IsNullOrEmpty(res))
                {
                    registryKeyName = "";
                }
            }
            else
                registryKeyName = "";

            // Same sheet-type mapping as SavePrinterSetting, with A4PORT for unknown types.
            if (string.IsNullOrEmpty(registryKeyName))
            {
                registryKeyName = modPaintNetKarte.REG_KEYNAME_ROOT;

                ctlname = sheettype;
                switch (ctlname)
                {
                    case modPaintNetKarte.A4LAND:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_A4LAND;
                        break;
                    case modPaintNetKarte.A4PORT:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_A4PORT;
                        break;
                    case modPaintNetKarte.B6LAND:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_B6LAND;
                        break;
                    case modPaintNetKarte.B5PORT:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_B5PORT;
                        break;
                    case modPaintNetKarte.POSTCARD:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_POSTCARD;
                        break;
                    case modPaintNetKarte.HOSPCARD_PORT:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_HOSPCARD_PORT;
                        break;
                    case modPaintNetKarte.HOSPCARD_LAND:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_HOSPCARD_LAND;
                        break;
                    default:
                        registryKeyName += modPaintNetKarte.REG_KEYNAME_A4PORT;
                        break;
                }

            }
            string c1prtname = registryKeyName; return c1prtname;
        }

        private void ResetToDefaultPrinter()
        {
            // Switches the document to the system default printer while keeping the current paper,
            // orientation, source, colour and margins.
            modCommon.WriteLog(modPaintNetKarte.msMsg31);
            this.PrepareDefaultPrinter();
            // A new PrinterSettings starts on the system default printer. The page values are
            // copied from m_printdoc before the assignment below replaces its settings; the
            // reverse order would copy the new printer's defaults.
            PrinterSettings c1prtset = new PrinterSettings();
            c1prtset.DefaultPageSettings.PaperSize = m_printdoc.DefaultPageSettings.PaperSize;
            c1prtset.DefaultPageSettings.Landscape = m_printdoc.DefaultPageSettings.Landscape;
            c1prtset.DefaultPageSettings.PaperSource = m_printdoc.DefaultPageSettings.PaperSource;
            c1prtset.DefaultPageSettings.Color = m_printdoc.DefaultPageSettings.Color;
            c1prtset.DefaultPageSettings.Margins = m_printdoc.DefaultPageSettings.Margins;
            m_printdoc.PrinterSettings = c1prtset;

            string c1prtname = c1prtset.PrinterName;
            // m_printername follows the switch, unlike the values captured in Form1_Load.
            this.m_printername = c1prtname;
            modCommon.WriteLog(modPaintNetKarte.msMsg32);
        }

        // 用紙の種類ごとの余白を設定する
        private void SetSheetMargins()
        {
            // Chooses margins in hundredths of an inch, first by PaperKind and, for other kinds,
            // by raw size. 35 on every side is the default.
            PrinterSettings c1prtset = m_printdoc.PrinterSettings;
            Margins mgn = new Margins(35, 35, 35, 35);
            PaperKind kind = c1prtset.DefaultPageSettings.PaperSize.Kind;
            if (kind == PaperKind.A4)
            {
                mgn = new Margins(31, 28, 31, 35);
            }
            else if (kind == PaperKind.B5)
            {
                mgn = new Margins(35, 35, 35, 35);
            }
            else if (kind == PaperKind.B6JisRotated)
            {
                mgn = new Margins(35, 35, 31, 31);
            }
            else
            {
                int width = c1prtset.DefaultPageSettings.PaperSize.Width;
                int height = c1prtset.DefaultPageSettings.PaperSize.Height;
                // 827 x 1169 is 210 x 297 mm, the A4_* size, so a Custom-kind sheet of that size
                // gets the A4 margins.
                if (width == 827 & height == 1169)
                {
                    mgn = new Margins(31, 28, 31, 35);
                }
                else if (width == 717 & height == 1012)
                {
                    // Reached for 717 x 1012, which is 182 x 257 mm, the B5_* size.
                    mgn = new Margins(35, 35, 35, 35);
                }
                else if (width >= 504 & width <= 512 & height == 717)
                {
                    // Widths 504 to 512 with height 717 (about 128 to 130 by 182 mm), and the same
                    // sizes turned sideways below, get the B6JisRotated margins.
                    mgn = new Margins(35, 35, 31, 31);
                }
                else if (width == 717 & (height >= 504 & height <= 512))
                {
                    mgn = new Margins(35, 35, 31, 31);
                }
                else if (width == 500 & height == 701)
                {
                    // 500 x 701 is about 127 x 178 mm.
                    mgn = new Margins(28, 28, 35, 35);
                }
            }

            // Skipped when both offsets are zero. Left and top grow by the offset, and right and
            // bottom shrink by it with a floor of 0. A4 margins (31, 28, 31, 35) with offset (5,
            // -3) give 36, 23, 28, 38.
            if (m_margins_ajst != new PointF())
            {
                // Math.Round rounds halves to even, so 31 + 0.5 gives 32 and 31 + 1.5 also gives
                // 32.
                int left = (int)Math.Round((double)(mgn.Left + m_margins_ajst.X));
                float right = (mgn.Right - m_margins_ajst.X < 0f) ? 0f : mgn.Right - m_margins_ajst.X;
                int top = (int)Math.Round((double)(mgn.Top + m_margins_ajst.Y));
                float bottom = (mgn.Bottom - m_margins_ajst.Y < 0f) ? 0f : mgn.Bottom - m_margins_ajst.Y;
                mgn = new Margins(left, (int)Math.Round((double)right), top, (int)Math.Round((double)bottom));
            }
            c1prtset.DefaultPageSettings.Margins = mgn;
            m_printdoc.PrinterSettings = c1prtset;
        }

        // カード用の余白を設定する
        private void SetCardMargins()
        {
            // Card margins in hundredths of an inch: 55/59/55/59 (left/right/top/bottom) for a 500
            // x 701 sheet, 63/67/59/63 for any other size.
            PrinterSettings c1prtset = m_printdoc.PrinterSettings;
            int width = c1prtset.DefaultPageSettings.PaperSize.Width;
            int height = c1prtset.DefaultPageSettings.PaperSize.Height;
            Margins mgn;
            if (width == 500 & height == 701)
            {
                mgn = new Margins(55, 59, 55, 59);
            }
            else
            {
                mgn = new Margins(63, 67, 59, 63);
            }

            // Same offset rule as SetSheetMargins, with the results used as computed. On a 500 x
            // 701 sheet, offset (3, 2) gives left 58, right 56, top 57, bottom 57.
            if (m_margins_ajst != new PointF())
            {
                mgn = new Margins(
                    (int)Math.Round((double)(mgn.Left + m_margins_ajst.X)),
                    (int)Math.Round((double)(mgn.Right - m_margins_ajst.X)),
                    (int)Math.Round((double)(mgn.Top + m_margins_ajst.Y)),
                    (int)Math.Round((double)(mgn.Bottom - m_margins_ajst.Y)));
            }
            c1prtset.DefaultPageSettings.Margins = mgn;
            m_printdoc.PrinterSettings = c1prtset;
        }

        // カード用の余白を設定する（上下の余白を狭くする）
        private void SetCardMarginsLow()
        {
            // Same as SetCardMargins but with 47 at top and bottom for both sizes, leaving more
            // height for content.
            PrinterSettings c1prtset = m_printdoc.PrinterSettings;
            int width = c1prtset.DefaultPageSettings.PaperSize.Width;
            int height = c1prtset.DefaultPageSettings.PaperSize.Height;
            Margins mgn;
            if (width == 500 & height == 701)
            {
                mgn = new Margins(55, 59, 47, 47);
            }
            else
            {
                mgn = new Margins(63, 67, 47, 47);
            }

            // Offset applied as in SetCardMargins: (3, 2) on 500 x 701 gives 58, 56, 49, 45.
            if (m_margins_ajst != new PointF())
            {
                mgn = new Margins(
                    (int)Math.Round((double)(mgn.Left + m_margins_ajst.X)),
                    (int)Math.Round((double)(mgn.Right - m_margins_ajst.X)),
                    (int)Math.Round((double)(mgn.Top + m_margins_ajst.Y)),
                    (int)Math.Round((double)(mgn.Bottom - m_margins_ajst.Y)));
            }
            c1prtset.DefaultPageSettings.Margins = mgn;
            m_printdoc.PrinterSettings = c1prtset;
        }

        #region "Event Handlers"
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            // Closing raises FormClosing, which clears m_reg_sheetname. InitializeComponent makes
            // this button the CancelButton with DialogResult Cancel, so Esc does the same.
            Close();
        }

        private void btn_open_ctrlpanel_Click(object sender, EventArgs e)
        {
            // Starts control.exe with "printers", which opens the Windows printers folder. This
            // handler does not refresh the dialog afterwards.
            System.Diagnostics.Process.Start("control", "printers");
        }

        private void m_printdoc_PrintPage(object sender, PrintPageEventArgs e)
        {
            // Runs for every page and only sets OriginAtMargins to false, so page graphics start
            // from the printable area's corner rather than from the margins.
            m_printdoc.OriginAtMargins = false;
        }

        // 余白と印刷可能領域の枠線を描く
        private void DrawMarginGuide(PrintPageEventArgs e)
        {
            // Draws a guide: the margin box and both its diagonals in light gray, then the
            // printable area with lines across it in pink.
            Point hardM;

            // On a printer the graphics origin sits at the hard margins. Shifting by minus
            // HardMarginX and HardMarginY puts page coordinates back where MarginBounds expects
            // them; a preview gets no shift.
            if (m_printdoc.PrintController.IsPreview == false)
            {
                hardM = new Point((int)Math.Round(m_printdoc.PrinterSettings.DefaultPageSettings.HardMarginX),
                    (int)Math.Round(m_printdoc.PrinterSettings.DefaultPageSettings.HardMarginY));
                checked
                {
                    e.Graphics.TranslateTransform(-hardM.X, -hardM.Y);
                }
            }
            else
            {
                e.Graphics.TranslateTransform(0, 0);
            }

            // MarginBounds is measured in hundredths of an inch from the page corner.
            e.Graphics.DrawRectangle(Pens.LightGray, e.MarginBounds);        // 余白に線

            // 対角線
            e.Graphics.DrawLine(Pens.LightGray, e.MarginBounds.X, e.MarginBounds.Y,
                checked(e.MarginBounds.X + e.MarginBounds.Width), e.MarginBounds.Y
                + e.MarginBounds.Height);

            // 対角線
            e.Graphics.DrawLine(Pens.LightGray, e.MarginBounds.X
                + e.MarginBounds.Width, e.MarginBounds.Y,
                checked(e.MarginBounds.X), e.MarginBounds.Y
                + e.MarginBounds.Height);

            RectangleF printablearea = m_printdoc.PrinterSettings.DefaultPageSettings.PrintableArea;
            // In landscape the printable box is drawn with Height as its horizontal size and Width
            // as its vertical size, treating PrintableArea as portrait.
            if (m_printdoc.PrinterSettings.DefaultPageSettings.Landscape)
            {
                e.Graphics.DrawRectangle(Pens.Pink,
                    printablearea.X,
                    printablearea.Y,
                    printablearea.Height - 2,
                    printablearea.Width - 2);
                e.Graphics.DrawLine(Pens.Pink,
                    printablearea.X,
                    printablearea.Y,
                    printablearea.Y + printablearea.Height,
                    printablearea.X + printablearea.Width);
                e.Graphics.DrawLine(Pens.Pink,
                    printablearea.Height + printablearea.X - 2,
                    printablearea.Y,
                    printablearea.X - 2,
                    printablearea.Width + printablearea.Y);
            }
            else
            {
                // In portrait the -2 pulls the right and bottom edges in by two hundredths of an
                // inch.
                e.Graphics.DrawRectangle(Pens.Pink,
                    printablearea.X,
                    printablearea.Y,
                    printablearea.Width - 2,
                    printablearea.Height - 2);
                e.Graphics.DrawLine(Pens.Pink,
                    printablearea.X,
                    printablearea.Y,
                    printablearea.X + printablearea.Width - 2,
                    printablearea.Y + printablearea.Height);
                e.Graphics.DrawLine(Pens.Pink,
                    printablearea.Width + printablearea.X - 2,
                    printablearea.Y,
                    printablearea.X,
                    printablearea.Height + printablearea.Y);
            }
            // Resets the transform so later drawing on this Graphics is not shifted.
            e.Graphics.ResetTransform();
        }

        /// <summary>
        /// Builds the waiting message with a cycling number of dots. From a start of 0 the ticks
        /// show 0, 1, 2 and 3 dots, then 1, 2, 3 repeatedly. The label becomes visible from the
        /// third tick. InitializeComponent sets Timer1's Interval to 10 ms.
        /// </summary>
        private void Timer1_Tick(object sender, EventArgs e)
        {
            if (m_tick_count > 1)
            {
                this.lbl_msg.Visible = true;
            }

            // At 4 the count drops back to 1, so after the first pass the dot count cycles through
            // 1 to 3 and never returns to 0.
            if (m_tick_count >= 4)
            {
                m_tick_count = 1;
            }

            string msg = modPaintNetKarte.msMsgWait;
            int last = m_tick_count - 1;
            for (int i = 0; i <= last; i = checked(i + 1))
            {
                msg += modPaintNetKarte.msMsgDot;
            }
            m_tick_count = checked(m_tick_count + 1);
            this.lbl_msg.Text = msg;
            // Update repaints the label immediately instead of waiting for the next paint message.
            this.lbl_msg.Update();
        }

        // プリンター名の存在確認
        private bool IsPrinterInstalled(string printername)
        {
            // Linear scan of the installed printer names. CompareString with textCompare false is
            // a binary, case-sensitive comparison, so "printer1" does not match "PRINTER1". With
            // no printers installed the result is false.
            bool found = false;
            foreach (object installed in PrinterSettings.InstalledPrinters)
            {
                string name = Conversions.ToString(installed);
                if (Operators.CompareString(name, printername, false) == 0)
                {
                    found = true;
                    break;
                }
            }
            return found;
        }
        #endregion

        /// <summary>
        /// Sets left, top and bottom margins in hundredths of an inch, chosen by m_print_type or,
        /// when that is None, by m_sheettype. Right is 0 in every branch except TackSeal. The
        /// margins are written to both DefaultPageSettings and PrinterSettings.DefaultPageSettings.
        /// </summary>
        private void AdjustMargins()
        {
            // Locked margins leave the document unchanged.
            if (m_mgn_lock)
            {
            }
            else
            {
                if (m_print_type != PrintType.None)
                {
                    // step records how far the try block got, and the fallback's message reports
                    // it. For example, 2 means PrintableArea was read but the left margin was not
                    // finished.
                    int step = 1;
                    // Keeps the raw printable area, in hundredths of an inch, for the error
                    // message. It stays empty if reading PrintableArea failed.
                    RectangleF defpaper = new RectangleF(0, 0, 0, 0);
                    switch (m_print_type)
                    {
                        // Spec sheets: each margin is the larger of the caller's millimetre value
                        // and the printer's unprintable edge, and right is 0.
                        case PrintType.SpecSheetA4Port: // A4 portrait
                            #region A4 portrait
                            try
                            {
                                // PrintableArea is in hundredths of an inch; multiplying by 0.254
                                // gives millimetres. For example, X 20, Y 20 and height 1129
                                // become 5.08, 5.08 and 286.77 mm.
                                RectangleF paparea = m_printdoc.DefaultPageSettings.PrintableArea;
                                RectangleF paparea_mm = new RectangleF(
                                    (float)(paparea.X * 0.254d),
                                    (float)(paparea.Y * 0.254d),
                                    (float)(paparea.Width * 0.254d),
                                    (float)(paparea.Height * 0.254d));
                                defpaper = new RectangleF(paparea.X, paparea.Y, paparea.Width, paparea.Height);

                                step = checked(step + 1);
                                double left_mm = m_mgn_setting.Left_mm;
                                // The left margin is Left_mm unless that falls inside the
                                // unprintable strip. Left_mm 10 with X at 5.08 mm keeps 10.
                                if (left_mm < paparea_mm.X)
                                    left_mm = paparea_mm.X;

                                step = checked(step + 1);
                                // Top is likewise the larger of the unprintable top and Top_mm.
                                double top_mm = paparea_mm.Y;
                                if (top_mm < m_mgn_setting.Top_mm)
                                    top_mm = m_mgn_setting.Top_mm;

                                step = checked(step + 1);
                                // The unprintable bottom strip is 297 - 5.08 - 286.77 = 5.15 mm. A
                                // printable area reaching past the sheet would make it negative,
                                // so it is floored at 0 before Bottom_mm can raise it.
                                double bottom_mm = A4_HEIGHT_MM - paparea_mm.Y - paparea_mm.Height;
                                if (bottom_mm < 0)
                                    bottom_mm = 0;
                                if (bottom_mm < m_mgn_setting.Bottom_mm)
                                    bottom_mm = m_mgn_setting.Bottom_mm;

                                step = checked(step + 1);
                                // Converted back to hundredths of an inch, 10 mm gives 39 and 5.15
                                // mm gives 20; right is 0.
                                Margins mgn = new Margins(
                                        (int)Math.Round(left_mm / 0.254d),
                                        0,
                                        (int)Math.Round(top_mm / 0.254d),
                                        (int)Math.Round(bottom_mm / 0.254d));
                                // Margins go to both DefaultPageSettings and
                                // PrinterSettings.DefaultPageSettings so that the document and its
                                // settings agree.
                                m_printdoc.DefaultPageSettings.Margins = mgn;

                                PrinterSettings c1spc = m_printdoc.PrinterSettings;
                                c1spc.DefaultPageSettings.Margins = mgn;
                                m_printdoc.PrinterSettings = c1spc;
                            }
                            catch (Exception ex)
                            {
                                // Fallback: centres the report across the full A4 width and uses
                                // 39 at top and bottom (about 9.9 mm). A 190 mm report gives (210
                                // - 190) / 2 / 0.254 = 39.37, rounded to 39; a report wider than
                                // the sheet gets 0.
                                int mgnlf = (int)Math.Round((A4_WIDTH_MM - m_rpt_width_mm) / 2d / 0.254d);
                                if (mgnlf < 0)
                                    mgnlf = 0;
                                int mgntp = 39;
                                int mgnbt = 39;

                                Margins mgn = new Margins(mgnlf, 0, mgntp, mgnbt);
                                PrinterSettings c1spc = m_printdoc.PrinterSettings;
                                c1spc.DefaultPageSettings.Margins = mgn;
                                m_printdoc.PrinterSettings = c1spc;
                                m_printdoc.DefaultPageSettings.Margins = mgn;

                                // The warning shows the step reached, the raw printable area and
                                // the exception message.
                                MessageBox.Show(
                                    modPaintNetKarte.msMsg7 + step + modPaintNetKarte.msMsg8 + defpaper.ToString() + modPaintNetKarte.msMsg9 + ex.Message,
                                    modPaintNetKarte.msMsgA,
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Exclamation);
                            }
                            #endregion
                            break;
                        case PrintType.SpecSheetB5Port: // B5 portrait
                            #region B5 portrait
                            try
                            {
                                // Same rule as A4 portrait, with 257 mm as the sheet height for
                                // the bottom strip.
                                RectangleF paparea = m_printdoc.DefaultPageSettings.PrintableArea;
                                RectangleF paparea_mm = new RectangleF(
                                    (float)(paparea.X * 0.254d),
                                    (float)(paparea.Y * 0.254d),
                                    (float)(paparea.Width * 0.254d),
                                    (float)(paparea.Height * 0.254d));
                                defpaper = new RectangleF(paparea.X, paparea.Y, paparea.Width, paparea.Height);

                                step = checked(step + 1);
                                double left_mm = m_mgn_setting.Left_mm;
                                if (left_mm < paparea_mm.X)
                                    left_mm = paparea_mm.X;

                                step = checked(step + 1);
                                double top_mm = paparea_mm.Y;
                                if (top_mm < m_mgn_setting.Top_mm)
                                    top_mm = m_mgn_setting.Top_mm;

                                step = checked(step + 1);
                                double bottom_mm = B5_HEIGHT_MM - paparea_mm.Y - paparea_mm.Height;
                                if (bottom_mm < 0)
                                    bottom_mm = 0;
                                if (bottom_mm < m_mgn_setting.Bottom_mm)
                                    bottom_mm = m_mgn_setting.Bottom_mm;

                                step = checked(step + 1);
                                Margins mgn = new Margins(
                                        (int)Math.Round(left_mm / 0.254d),
                                        0,
                                        (int)Math.Round(top_mm / 0.254d),
                                        (int)Math.Round(bottom_mm / 0.254d));
                                m_printdoc.DefaultPageSettings.Margins = mgn;

                                PrinterSettings c1spc = m_printdoc.PrinterSettings;
                                c1spc.DefaultPageSettings.Margins = mgn;
                                m_printdoc.PrinterSettings = c1spc;
                            }
                            catch (Exception ex)
                            {
                                // The fallback centres on the 182 mm B5 width.
                                int mgnlf = (int)Math.Round((B5_WIDTH_MM - m_rpt_width_mm) / 2d / 0.254d);
                                if (mgnlf < 0)
                                    mgnlf = 0;
                                int mgntp = 39;
                                int mgnbt = 39;

                                Margins mgn = new Margins(mgnlf, 0, mgntp, mgnbt);
                                PrinterSettings c1spc = m_printdoc.PrinterSettings;
                                c1spc.DefaultPageSettings.Margins = mgn;
                                m_printdoc.PrinterSettings = c1spc;
                                m_printdoc.DefaultPageSettings.Margins = mgn;

                                MessageBox.Show(
                                    modPaintNetKarte.msMsg7 + step + modPaintNetKarte.msMsg8 + defpaper.ToString() + modPaintNetKarte.msMsg9 + ex.Message,
                                    modPaintNetKarte.msMsgA,
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Exclamation);
                            }
                            #endregion
                            break;
                        case PrintType.SpecSheetB6Land:  // B6
                            #region B6
                            try
                            {
                                // For B6 landscape, X and Y and width and height are swapped
                                // before conversion. The left margin is then compared with the
                                // printable Y, and the bottom strip is 128 mm minus the swapped
                                // top and height.
                                RectangleF paparea = m_printdoc.DefaultPageSettings.PrintableArea;
                                RectangleF paparea_mm = new RectangleF(
                                    (float)(paparea.Y * 0.254d),
                                    (float)(paparea.X * 0.254d),
                                    (float)(paparea.Height * 0.254d),
                                    (float)(paparea.Width * 0.254d));
                                defpaper = new RectangleF(paparea.X, paparea.Y, paparea.Width, paparea.Height);

                                step = checked(step + 1);
                                double left_mm = m_mgn_setting.Left_mm;
                                if (left_mm < paparea_mm.X)
                                    left_mm = paparea_mm.X;

                                step = checked(step + 1);
                                double top_mm = paparea_mm.Y;
                                if (top_mm < m_mgn_setting.Top_mm)
                                    top_mm = m_mgn_setting.Top_mm;

                                step = checked(step + 1);
                                double bottom_mm = B6_LAND_HEIGHT_MM - paparea_mm.Y - paparea_mm.Height;
                                if (bottom_mm < 0)
                                    bottom_mm = 0;
                                if (bottom_mm < m_mgn_setting.Bottom_mm)
                                    bottom_mm = m_mgn_setting.Bottom_mm;

                                step = checked(step + 1);
                                Margins mgn = new Margins(
                                        (int)Math.Round(left_mm / 0.254d),
                                        0,
                                        (int)Math.Round(top_mm / 0.254d),
                                        (int)Math.Round(bottom_mm / 0.254d));
                                m_printdoc.DefaultPageSettings.Margins = mgn;

                                PrinterSettings c1spc = m_printdoc.PrinterSettings;
                                c1spc.DefaultPageSettings.Margins = mgn;
                                m_printdoc.PrinterSettings = c1spc;
                            }
                            catch (Exception ex)
                            {
                                // The fallback centres on the 182 mm landscape width.
                                int mgnlf = (int)Math.Round((B6_LAND_WIDTH_MM - m_rpt_width_mm) / 2d / 0.254d);
                                if (mgnlf < 0)
                                    mgnlf = 0;
                                int mgntp = 39;
                                int mgnbt = 39;

                                Margins mgn = new Margins(mgnlf, 0, mgntp, mgnbt);
                                PrinterSettings c1spc = m_printdoc.PrinterSettings;
                                c1spc.DefaultPageSettings.Margins = mgn;
                                m_printdoc.PrinterSettings = c1spc;
                                m_printdoc.DefaultPageSettings.Margins = mgn;

                                MessageBox.Show(
                                    modPaintNetKarte.msMsg7 + step + modPaintNetKarte.msMsg8 + defpaper.ToString() + modPaintNetKarte.msMsg9 + ex.Message,
                                    modPaintNetKarte.msMsgA,
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Exclamation);
                            }
                            #endregion
                            break;
                        case PrintType.TackSeal:    // 知らせのシール
                            {
                                // All four margins come straight from m_mgn_setting with no
                                // printable-area check; 5 mm becomes 20 hundredths of an inch.
                                Margins mgn = new Margins(
                                        (int)Math.Round(m_mgn_setting.Left_mm / 0.254d),
                                        (int)Math.Round(m_mgn_setting.Right_mm / 0.254d),
                                        (int)Math.Round(m_mgn_setting.Top_mm / 0.254d),
                                        (int)Math.Round(m_mgn_setting.Bottom_mm / 0.254d));
                                m_printdoc.DefaultPageSettings.Margins = mgn;

                                PrinterSettings c1spc = m_printdoc.PrinterSettings;
                                c1spc.DefaultPageSettings.Margins = mgn;
                                m_printdoc.PrinterSettings = c1spc;
                            }
                            break;
                    }
                }

                else
                {
                    // PrintType None: A4PORT and A4LAND centre the report inside the printable
                    // width, and B6LAND centres it on the sheet. Any other sheet type leaves the
                    // margins as they are.
                    if (m_sheettype == modPaintNetKarte.A4PORT)
                    {
                        int step = 1;
                        RectangleF defpaper = new RectangleF(0, 0, 0, 0);
                        try
                        {
                            RectangleF paparea = m_printdoc.DefaultPageSettings.PrintableArea;
                            RectangleF paparea_mm = new RectangleF(
                                (float)(paparea.X * 0.254d),
                                (float)(paparea.Y * 0.254d),
                                (float)(paparea.Width * 0.254d),
                                (float)(paparea.Height * 0.254d));
                            defpaper = new RectangleF(paparea.X, paparea.Y, paparea.Width, paparea.Height);

                            step = checked(step + 1);
                            // 印刷可能領域の中で帳票を左右中央に配置する
                            double left_mm = (paparea_mm.Width - m_rpt_width_mm) / 2;
                            if (left_mm < 0)
                            {
                                left_mm = 0;        // 印刷出力エラー防止
                            }

                            step = checked(step + 1);
                            // The centring offset is measured from the printable edge, so the
                            // unprintable strip is added: 5.08 + 9.95 = 15.03 mm, which becomes
                            // 59.
                            double xplus = paparea_mm.X + left_mm;

                            step = checked(step + 1);
                            double top_mm = paparea_mm.Y;
                            // Top is the larger of the unprintable top and m_mgn_top_mm. When the
                            // constructor left that at 0, the printer's edge wins.
                            if (top_mm < m_mgn_top_mm)
                            {
                                top_mm = m_mgn_top_mm;
                            }

                            step = checked(step + 1);
                            // Bottom follows the A4 portrait sheet height and is then raised to
                            // m_mgn_bottom_mm if that is larger.
                            double bottom_mm = A4_HEIGHT_MM - paparea_mm.Y - paparea_mm.Height;
                            if (bottom_mm < 0)
                            {
                                bottom_mm = 0;      // 印刷出力エラー防止
                            }
                            if (bottom_mm < m_mgn_bottom_mm)
                            {
                                bottom_mm = m_mgn_bottom_mm;
                            }

                            step = checked(step + 1);
                            PrinterSettings c1spc = m_printdoc.PrinterSettings;
                            Margins mgn = c1spc.DefaultPageSettings.Margins;
                            mgn = new Margins(
                                    (int)Math.Round(xplus / 0.254d),
                                    0,
                                    (int)Math.Round(top_mm / 0.254d),
                                    (int)Math.Round(bottom_mm / 0.254d));
                            c1spc.DefaultPageSettings.Margins = mgn;
                            m_printdoc.PrinterSettings = c1spc;
                            m_printdoc.DefaultPageSettings.Margins = mgn;
                        }
                        catch (Exception ex)
                        {
                            // Same centred fallback as the A4 spec sheet, with 39 at top and
                            // bottom.
                            int mgnlf = (int)Math.Round((A4_WIDTH_MM - m_rpt_width_mm) / 2d / 0.254d);
                            if (mgnlf < 0)
                            {
                                mgnlf = 0;
                            }
                            int mgntp = 39;
                            int mgnbt = 39;

                            Margins mgn = new Margins(mgnlf, 0, mgntp, mgnbt);
                            PrinterSettings c1spc = m_printdoc.PrinterSettings;
                            c1spc.DefaultPageSettings.Margins = mgn;
                            m_printdoc.PrinterSettings = c1spc;
                            m_printdoc.DefaultPageSettings.Margins = mgn;

                            MessageBox.Show(
                                modPaintNetKarte.msMsg7 + step + modPaintNetKarte.msMsg8 + defpaper.ToString() + modPaintNetKarte.msMsg9 + ex.Message,
                                modPaintNetKarte.msMsgA,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation);
                        }
                    }
                    else if (m_sheettype == modPaintNetKarte.A4LAND)
                    {
                        int step = 1;
                        RectangleF defpaper = new RectangleF(0, 0, 0, 0);
                        try
                        {
                            // A4 landscape: the same centring, on a sheet 297 mm wide and 210 mm
                            // high.
                            RectangleF paparea = m_printdoc.DefaultPageSettings.PrintableArea;
                            RectangleF paparea_mm = new RectangleF(
                                (float)(paparea.X * 0.254d),
                                (float)(paparea.Y * 0.254d),
                                (float)(paparea.Width * 0.254d),
                                (float)(paparea.Height * 0.254d));
                            // When the area is taller than it is wide while Landscape is set, X/Y
                            // and width/height are swapped so the centring uses the long side.
                            if (paparea.Width < paparea.Height &
                                m_printdoc.PrinterSettings.DefaultPageSettings.Landscape)
                            {
                                // 横向きなのに縦長の領域が返る場合は縦横を入れ替える
                                paparea_mm = new RectangleF(
                                    (float)(paparea.Y * 0.254d),
                                    (float)(paparea.X * 0.254d),
                                    (float)(paparea.Height * 0.254d),
                                    (float)(paparea.Width * 0.254d));
                            }

                            defpaper = new RectangleF(paparea.X, paparea.Y, paparea.Width, paparea.Height);

                            step = checked(step + 1);
                            // 印刷可能領域の中で帳票を左右中央に配置する
                            double left_mm = (paparea_mm.Width - m_rpt_width_mm) / 2;
                            if (left_mm < 0)
                            {
                                left_mm = 0;        // 印刷出力エラー防止
                            }

                            step = checked(step + 1);
                            double xplus = paparea_mm.X + left_mm;
                            // m_no_left_margin overrides both the centring and the unprintable
                            // strip, giving a left margin of exactly 0.
                            if (m_no_left_margin)
                            {
                                xplus = 0;
                            }

                            step = checked(step + 1);
                            double top_mm = paparea_mm.Y;
                            if (top_mm < m_mgn_top_mm)
                            {
                                top_mm = m_mgn_top_mm;
                            }

                            step = checked(step + 1);
                            // In landscape the sheet height is the 210 mm A4 width.
                            double bottom_mm = A4_WIDTH_MM - paparea_mm.Y - paparea_mm.Height;
                            if (bottom_mm < 0)
                            {
                                bottom_mm = 0;      // 印刷出力エラー防止
                            }
                            if (bottom_mm < m_mgn_bottom_mm)
                            {
                                bottom_mm = m_mgn_bottom_mm;
                            }

                            step = checked(step + 1);
                            PrinterSettings c1spc = m_printdoc.PrinterSettings;
                            Margins mgn = c1spc.DefaultPageSettings.Margins;
                            mgn = new Margins(
                                    (int)Math.Round(xplus / 0.254d),
                                    0,
                                    (int)Math.Round(top_mm / 0.254d),
                                    (int)Math.Round(bottom_mm / 0.254d));
                            c1spc.DefaultPageSettings.Margins = mgn;
                            m_printdoc.PrinterSettings = c1spc;
                            m_printdoc.DefaultPageSettings.Margins = mgn;
                        }
                        catch (Exception ex)
                        {
                            // The fallback centres across 297 mm, the landscape width. A 277 mm
                            // report gives 10 / 0.254 = 39.37, rounded to 39, unless
                            // m_no_left_margin forces 0.
                            int mgnlf = (int)Math.Round((A4_HEIGHT_MM - m_rpt_width_mm) / 2d / 0.254d);
                            if (mgnlf < 0)
                            {
                                mgnlf = 0;
                            }
                            if (m_no_left_margin)
                            {
                                mgnlf = 0;
                            }
                            int mgntp = 39;
                            int mgnbt = 39;

                            Margins mgn = new Margins(mgnlf, 0, mgntp, mgnbt);
                            PrinterSettings c1spc = m_printdoc.PrinterSettings;
                            c1spc.DefaultPageSettings.Margins = mgn;
                            m_printdoc.PrinterSettings = c1spc;
                            m_printdoc.DefaultPageSettings.Margins = mgn;

                            MessageBox.Show(
                                modPaintNetKarte.msMsg7 + step + modPaintNetKarte.msMsg8 + defpaper.ToString() + modPaintNetKarte.msMsg9 + ex.Message,
                                modPaintNetKarte.msMsgA,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation);
                        }
                    }
                    else if (m_sheettype == modPaintNetKarte.B6LAND)
                    {
                        Point pos;
                        pos = new Point();
                        // Centres the report on a 180 mm width and the 128 mm height, adds the
                        // offset in millimetres, then converts. A 170 x 120 mm report with no
                        // offset gives X = 5 / 0.254 = 19.7, rounded to 20, and Y = 4 / 0.254 =
                        // 15.7, rounded to 16.
                        pos.X = (int)Math.Round((double)(((180f - m_c1rpt_size.Width) / 2f + m_margins_ajst.X) / 0.254f));
                        pos.Y = (int)Math.Round((double)(((B6_LAND_HEIGHT_MM - m_c1rpt_size.Height) / 2f + m_margins_ajst.Y) / 0.254f));
                        PrinterSettings c1spc = m_printdoc.PrinterSettings;
                        Margins mgn = c1spc.DefaultPageSettings.Margins;
                        // Right and bottom are 0. This branch checks no printable area and has no
                        // try/catch.
                        mgn = new Margins(pos.X, 0, pos.Y, 0);
                        c1spc.DefaultPageSettings.Margins = mgn;
                        m_printdoc.PrinterSettings = c1spc;
                        m_printdoc.DefaultPageSettings.Margins = mgn;
                    }
                }
            }
        }
    }
}
