/*
 * A print-settings dialog for an estimate report, built around a C1Report. The constructor stores
 * the estimate display, pet karte header and report-kind rows it is given. The Load handler runs x
 * and x8 and then sets up a 500 ms timer whose ticks go to glq. Printer settings are read from the
 * registry through a device-specific key with a shared key as fallback, and are written back to
 * two keys. Helper methods fill the report footer from one data row, hide an empty column in the
 * header and detail sections, build the detail OnPrint script around the highlight colour, and
 * work out page margins from the printer's printable area.
 */
using C1.C1Report;
using g;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.Win32;
using System;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;
using EstimateDisplay = EvviZo.DialogEstimate;
using w;

namespace EvviZo
{
	public partial class DialogPrintSettingEstimate : Form
	{
		private EstimateDisplay _estimateDisplay;

		private PetKarteHeader _petKarteHeader;

		/// <summary>
		/// Set to the rows passed to the constructor. AdjustDetailColumns reads its Length, so it
		/// must not be null by the time that method runs.
		/// </summary>
		private DataRow[] _reportKindRows;

		/// <summary>
		/// A Windows Forms timer, so Tick runs on the UI thread. Its interval and handler are only
		/// set in the Load handler.
		/// </summary>
		private Timer _printTimer;

		/// <summary>
		/// Written by SavePrintSettings as the printer name value. It starts empty, and an empty
		/// string is saved as it stands.
		/// </summary>
		private string _printerName;

		internal string paperName;

		internal string landscape;

		internal string colorSetting;

		internal string sourceName;

		/// <summary>
		/// Width and height are saved together as one registry value, joined by the zae separator.
		/// </summary>
		private int _sizeWidth;

		private int _sizeHeight;

		/// <summary>
		/// Scalar fields get their defaults before InitializeComponent runs, and the passed
		/// references are stored after it. The Load and Shown handlers are attached first, but they
		/// only fire once the form is shown.
		/// </summary>
		internal DialogPrintSettingEstimate(EstimateDisplay RefEstimateDisplay, PetKarteHeader RefPetKarteHeader, DataRow[] StrReportKind)
		{
            Load += new EventHandler(this.DialogPrintSettingEstimate_Load);
            Shown += new EventHandler(this.glp);
            _reportKindRows = null;
            _printTimer = new Timer();
            _printerName = "";
            paperName = "";
            // Landscape and colour start from kk defaults. SavePrintSettings writes whatever these
            // hold at that point.
            landscape = (string)global::g.kk.agun();
            colorSetting = (string)global::g.kk.abpn();
            sourceName = "";
            _sizeWidth = 0;
            _sizeHeight = 0;
            this.InitializeComponent();
            _estimateDisplay = RefEstimateDisplay;
            _petKarteHeader = RefPetKarteHeader;
            _reportKindRows = StrReportKind;
		}

		/// <summary>
		/// x and x8 run before the timer is configured, so anything they do happens before glq can
		/// receive a tick.
		/// </summary>
		private void DialogPrintSettingEstimate_Load(object sender, System.EventArgs e)
        {
            this.x();
            this.x8();
            _printTimer.Interval = 500;
            _printTimer.Tick += new EventHandler(glq);
		}

		/// <summary>
		/// Setting DialogResult to Cancel lets a ShowDialog caller tell cancelling apart from the
		/// other outcomes. Close then ends the dialog.
		/// </summary>
		private void btn_cancel_Click(object sender, System.EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
            Close();
		}

		/// <summary>
		/// Returns the first non-empty value among the device-specific key, the shared key and
		/// strValue. Here strPrinterName is the registry value name and strValue is the default.
		/// For example, a device value of "A4" returns "A4"; a missing device value with an empty
		/// shared value returns strValue.
		/// </summary>
		private string GetRegistryValue(string strKikiCode, string strPrinterName, string strValue) {
			string empty = "";
            string text = global::g.kk.xpx() + strKikiCode;
            object value;
            // The key suffix is the xpx prefix plus the code, so it is empty only when both parts
            // are empty. In that case the device read is skipped and control falls through to the
            // shared key.
            if (Operators.CompareString(text, "", false) != 0)
            {
                string name = global::w.ac.REG_PATH + global::g.kk.abej() + text;
                value = Registry.GetValue(name, strPrinterName, null);
            }
            else
            {
                value = null;
            }
			string result;
            // Registry.GetValue returns null, the default given here, when the key or the value is
            // missing; the shared key is then read. An empty value ends in the caller's default.
            if (value != null)
            {
                // Conversions.ToString turns a non-string registry value, such as a DWORD, into
                // text before it is compared.
                string text2 = Conversions.ToString(value);
                if (Operators.CompareString(text2, "", false) == 0)
                {
                    empty = strValue;
                }
                else
                {
                    empty = text2;
                }
            }
            else
            {
                // This is the fallback for when the device-specific value is absent. It reads the
                // same value name from a shared key before giving up and using strValue.
                text = (string)global::g.kk.abes();
                string name2 = global::w.ac.REG_PATH + global::g.kk.abej() + text;
                // Here the default is "" rather than null. A missing value name gives "" and a
                // missing key gives null, and both end in strValue.
                value = Registry.GetValue(name2, strPrinterName, "");
                if (value != null)
                {
                    string text3 = Conversions.ToString(value);
                    if (Operators.CompareString(text3, "", false) == 0)
                    {
                        empty = strValue;
                    }
                    else
                    {
                        empty = text3;
                    }
                }
                else
                {
                    empty = strValue;
                }
            }
            result = empty;
			return result;
		}

		/// <summary>
		/// Writes six values for the print kind ac.ol. Each write stands alone, so one failure does
		/// not stop the rest. A size of 2100 by 2970, for example, is stored as "2100", the zae
		/// separator, then "2970".
		/// </summary>
		private void SavePrintSettings()
        {
            string sPrintKind = global::w.ac.ol;
            SetRegistryValue(sPrintKind, global::w.ac.REG_NAME_PRINTERNAME, _printerName);
            SetRegistryValue(sPrintKind, global::w.ac.REG_NAME_PAPERNAME, paperName);
            SetRegistryValue(sPrintKind, global::w.ac.wO, Conversions.ToString(_sizeWidth) + global::g.kk.zae() + Conversions.ToString(_sizeHeight));
            SetRegistryValue(sPrintKind, global::w.ac.REG_NAME_LANDSCAPE, landscape);
            SetRegistryValue(sPrintKind, global::w.ac.REG_NAME_SOURCENAME, sourceName);
            SetRegistryValue(sPrintKind, global::w.ac.REG_NAME_COLOR, colorSetting);
        }

		/// <summary>
		/// strPrinterName is the registry value name. The same value goes to two keys: one under
		/// aber plus ac.ol, and one under avcp. Registry.SetValue creates a key that does not
		/// exist.
		/// </summary>
		private void SetRegistryValue(string strPrintKind, string strPrinterName, string strValue)
		{

            try
            {
                string name = global::w.ac.REG_PATH + global::g.kk.aber() + global::w.ac.ol;
                Registry.SetValue(name, strPrinterName, strValue);
            }
            catch (Exception ex)
            {
                // The ProjectData calls keep the Visual Basic Err state in step. A failed first
                // write shows a warning and the second write still runs.
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                MessageBox.Show(global::g.kk.abek() + ex2.Message, (string)global::g.kk.abel(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
            try
            {
                string name2 = global::w.ac.REG_PATH + global::g.kk.avcp();
                Registry.SetValue(name2, strPrinterName, strValue);
            }
            catch (Exception ex3)
            {
                // A failure on the second key is dropped without any message.
                ProjectData.SetProjectError(ex3);
                Exception ex4 = ex3;
                ProjectData.ClearProjectError();
            }
		}

		/// <summary>
		/// Fills the footer from one row. The kind column chooses between two layouts: two kind
		/// values share the first layout and a third kind uses the second. Any other kind changes
		/// neither block and only gets the total and insurance parts. d is rounded away from zero,
		/// so 12.5 becomes 13 and -12.5 becomes -13.
		/// </summary>
		private void SetFooterFields(C1Report c1Report, DataRow dr)
		{
			Color color = ClinicSettings.GetEstimateHighlightColor();
            Section footer = c1Report.Sections.Footer;

            decimal d = Conversions.ToDecimal(dr[(string)global::g.kk.zbf()]);
            d = Math.Round(d, MidpointRounding.AwayFromZero);
            decimal d2 = Conversions.ToDecimal(dr[(string)global::g.kk.aubm()]);
            int num = Conversions.ToInteger(dr[(string)global::g.kk.avfk()]);
            string strKind = Conversions.ToString(dr[(string)global::g.kk.avfl()]);

            decimal d4;
            decimal d6;
            decimal value;
            decimal d5;
            // The first layout hides the six fields used by the second layout. When d is zero it
            // hides four fields and shows only d2 in almy. Otherwise it shows d2, d and d2 minus
            // d.
            if (Operators.CompareString(strKind, (string)global::g.kk.aaki(), false) == 0 || Operators.CompareString(strKind, (string)global::g.kk.aakj(), false) == 0)
            {
                footer.Fields[(string)global::g.kk.almn()].Visible = false;
                footer.Fields[(string)global::g.kk.almo()].Visible = false;
                footer.Fields[(string)global::g.kk.avfm()].Visible = false;
                footer.Fields[(string)global::g.kk.avfn()].Visible = false;
                footer.Fields[(string)global::g.kk.almr()].Visible = false;
                footer.Fields[(string)global::g.kk.avfo()].Visible = false;
                if (decimal.Compare(d, 0m) == 0)
                {
                    footer.Fields[(string)global::g.kk.almt()].Visible = false;
                    footer.Fields[(string)global::g.kk.almu()].Visible = false;
                    footer.Fields[(string)global::g.kk.almv()].Visible = false;
                    footer.Fields[(string)global::g.kk.almw()].Visible = false;
                    footer.Fields[(string)global::g.kk.almx()].Value = global::g.kk.avfp();
                    footer.Fields[(string)global::g.kk.almy()].ForeColor = Color.Black;
                    footer.Fields[(string)global::g.kk.almy()].Value = d2.ToString((string)global::g.kk.yie());
                }
                else
                {
                    footer.Fields[(string)global::g.kk.almt()].Value = global::g.kk.avfp();
                    footer.Fields[(string)global::g.kk.almu()].ForeColor = Color.Black;
                    footer.Fields[(string)global::g.kk.almu()].Value = d2.ToString((string)global::g.kk.yie());
                    footer.Fields[(string)global::g.kk.almv()].Value = global::g.kk.yjk();
                    footer.Fields[(string)global::g.kk.almw()].ForeColor = color;
                    footer.Fields[(string)global::g.kk.almw()].Value = global::g.kk.yif() + d.ToString((string)global::g.kk.yie());
                    footer.Fields[(string)global::g.kk.almx()].Value = global::g.kk.yjo();
                    footer.Fields[(string)global::g.kk.almy()].ForeColor = Color.Black;
                    Field field = footer.Fields[(string)global::g.kk.almy()];
                    d4 = decimal.Subtract(d2, d);
                    field.Value = d4.ToString((string)global::g.kk.yie());
                }
                d6 = Conversions.ToDecimal(dr[(string)global::g.kk.aubp()]);
                footer.Fields[(string)global::g.kk.almz()].Text = global::g.kk.yii() + Conversions.ToString(num) + global::g.kk.yih();
                footer.Fields[(string)global::g.kk.alnb()].Text = d6.ToString((string)global::g.kk.yie());
                // For example, d2 = 10000, d = 1500 and d6 = 500 give 9000. When d is 0, the
                // result is d2 + d6.
                value = decimal.Add(decimal.Subtract(d2, d), d6);
                footer.Fields[(string)global::g.kk.alnc()].Value = global::g.kk.aedf();
                footer.Fields[(string)global::g.kk.alne()].Value = value.ToString((string)global::g.kk.yie());
            }
            else if (Operators.CompareString(strKind, (string)global::g.kk.aakh(), false) == 0)
            {
                footer.Fields[(string)global::g.kk.almt()].Visible = false;
                footer.Fields[(string)global::g.kk.almv()].Visible = false;
                footer.Fields[(string)global::g.kk.almx()].Visible = false;
                footer.Fields[(string)global::g.kk.almz()].Visible = false;
                footer.Fields[(string)global::g.kk.alnc()].Visible = false;
                footer.Fields[(string)global::g.kk.almu()].Visible = false;
                footer.Fields[(string)global::g.kk.almw()].Visible = false;
                footer.Fields[(string)global::g.kk.almy()].Visible = false;
                footer.Fields[(string)global::g.kk.alnb()].Visible = false;
                footer.Fields[(string)global::g.kk.alne()].Visible = false;
                if (decimal.Compare(d, 0m) == 0)
                {
                    ClearField(footer.Fields[(string)global::g.kk.almn()]);
                    ClearField(footer.Fields[(string)global::g.kk.almo()]);
                }
                else
                {
                    footer.Fields[(string)global::g.kk.almo()].Text = global::g.kk.yif() + d.ToString((string)global::g.kk.yie());
                    footer.Fields[(string)global::g.kk.almo()].ForeColor = color;
                }
                // For example, 10000 minus 1500 gives 8500 in almr.
                d5 = decimal.Subtract(d2, d);
                footer.Fields[(string)global::g.kk.almr()].Text = d5.ToString((string)global::g.kk.yie());
                footer.Fields[(string)global::g.kk.avfo()].Text = global::g.kk.ydb() + Conversions.ToString(num) + global::g.kk.avfq();
            }
            int num2 = Conversions.ToInteger(dr[(string)global::g.kk.aubo()]);
            footer.Fields[(string)global::g.kk.avfr()].Text = num2.ToString((string)global::g.kk.yie());
            // When the insurance flag is set, five insurance fields are shown. For the second
            // layout, ClearField makes almw and almy visible again but blank, although that layout
            // had hidden them.
            if (Conversions.ToBoolean(dr[(string)global::g.kk.aubq()]))
            {
                footer.Fields[(string)global::g.kk.aujr()].Visible = true;
                footer.Fields[(string)global::g.kk.avfs()].Visible = true;
                footer.Fields[(string)global::g.kk.yim()].Visible = true;
                footer.Fields[(string)global::g.kk.avft()].Visible = true;
                footer.Fields[(string)global::g.kk.yik()].Visible = true;
                if (Operators.CompareString(Conversions.ToString(dr[(string)global::g.kk.avfl()]), (string)global::g.kk.aakh(), false) == 0)
                {
                    ClearField(footer.Fields[(string)global::g.kk.almw()]);
                    ClearField(footer.Fields[(string)global::g.kk.almy()]);
                }
                string strCode = Conversions.ToString(dr[(string)global::g.kk.avfu()]);
                string text2 = ClinicSettings.GetInsCorpName(strCode);
                int num3 = Conversions.ToInteger(dr[(string)global::g.kk.avfv()]);
                int num4 = Conversions.ToInteger(dr[(string)global::g.kk.avfw()]);
                int num5 = Conversions.ToInteger(dr[(string)global::g.kk.avfx()]);
                int num6 = Conversions.ToInteger(dr[(string)global::g.kk.avfy()]);
                footer.Fields[(string)global::g.kk.aujr()].Text = text2 + global::g.kk.avfz() + Conversions.ToString(num3) + global::g.kk.yih();
                Field insuranceField = footer.Fields[(string)global::g.kk.aujr()];
                // Inside checked, an overflow in num5 - 1 throws instead of wrapping.
                checked
                {
                    insuranceField.Text += global::g.kk.ypq();
                    insuranceField = footer.Fields[(string)global::g.kk.aujr()];
                    insuranceField.Text += global::g.kk.zjk();
                    // num4 > 0 takes precedence over num5. When num4 is not positive, num5 = 1
                    // adds one text and num5 = 3 formats avgb with 2 and 3. If num4 and num5 are
                    // both zero or less, nothing is added here. The num6 suffix is added
                    // independently of this choice.
                    if (num4 > 0)
                    {
                        insuranceField = footer.Fields[(string)global::g.kk.aujr()];
                        insuranceField.Text += global::g.kk.asjg();
                    }
                    else if (num5 == 1)
                    {
                        insuranceField = footer.Fields[(string)global::g.kk.aujr()];
                        insuranceField.Text += global::g.kk.avga();
                    }
                    else if (num5 > 1)
                    {
                        insuranceField = footer.Fields[(string)global::g.kk.aujr()];
                        insuranceField.Text += string.Format((string)global::g.kk.avgb(), num5 - 1, num5);
                    }
                    if (num6 > 0)
                    {
                        insuranceField = footer.Fields[(string)global::g.kk.aujr()];
                        insuranceField.Text += global::g.kk.avgc();
                    }
                    insuranceField = footer.Fields[(string)global::g.kk.aujr()];
                    insuranceField.Text += global::g.kk.zjl();
                }
                int num7 = Conversions.ToInteger(dr[(string)global::g.kk.aubn()]);
                footer.Fields[(string)global::g.kk.yim()].Text = num7.ToString((string)global::g.kk.yie());
                // The last line shows num2 minus the insurance amount num7 shown just above.
                int num8 = checked(num2 - num7);
                // For example, num2 = 12000 and num7 = 8400 show 3600. A checked overflow throws
                // OverflowException.
                footer.Fields[(string)global::g.kk.yik()].Text = num8.ToString((string)global::g.kk.yie());
            }
            else
            {
                footer.Fields[(string)global::g.kk.aujr()].Visible = false;
                footer.Fields[(string)global::g.kk.avfs()].Visible = false;
                footer.Fields[(string)global::g.kk.yim()].Visible = false;
                footer.Fields[(string)global::g.kk.avft()].Visible = false;
                footer.Fields[(string)global::g.kk.yik()].Visible = false;
            }
            footer = null;
		}

		/// <summary>
		/// Blanks the text, background and border but sets Visible to true, so the field keeps its
		/// place in the layout while drawing nothing.
		/// </summary>
		private void ClearField(Field objField)
        {
            Field field = objField;
            field.Text = "";
            field.BackColor = Color.Transparent;
            field.BorderStyle = BorderStyleEnum.Transparent;
            field.Visible = true;
            field = null;
		}

		/// <summary>
		/// PrintableArea and Bounds are in hundredths of an inch, and multiplying by 0.254 turns
		/// them into millimetres. The results are divided by 0.254 to give Margins in hundredths of
		/// an inch again. The right margin is always 0. Printtxt / 56.7 is compared against the
		/// converted printable width.
		/// </summary>
		private Margins GetMargins(PrintDocument objPrintDocument, double Printtxt, double Top, double Btm)
        {
            Margins margins = objPrintDocument.PrinterSettings.DefaultPageSettings.Margins;

            Margins result;
            try
            {
                double num = Printtxt / 56.7;
                RectangleF printableArea = objPrintDocument.DefaultPageSettings.PrintableArea;
                if (objPrintDocument.DefaultPageSettings.Landscape)
                {
                    // In landscape, X and Y and width and height are swapped so the rectangle
                    // matches the rotated page.
                    printableArea = new RectangleF(printableArea.Y, printableArea.X, printableArea.Height, printableArea.Width);
                }

                // For example, a printable width of 800 becomes 203.2 mm. Content 180 wide then
                // gets an offset of 11.6 added to the printable left edge.
                RectangleF rectangleF = new RectangleF((float)(printableArea.X * 0.254), (float)(printableArea.Y * 0.254), (float)(printableArea.Width * 0.254), (float)(printableArea.Height * 0.254));

                // The left offset centres the content width inside the printable width. If the
                // content is wider than that area, the offset is zero instead of going negative,
                // so the content starts at the printer's own left edge.
                double num2 = (rectangleF.Width - num) / 2.0;
                if (num2 < 0.0)
                {
                    num2 = 0.0;
                }
                double num3 = rectangleF.X + num2;
                double y = rectangleF.Y;
                // A requested top margin above the printable top is raised to it.
                if (Top < y)
                {
                    Top = y;
                }
                // The unprintable strip below the printable area is worked out against the page
                // height from the page bounds.
                double num4 = objPrintDocument.DefaultPageSettings.Bounds.Height * 0.254 - rectangleF.Y - rectangleF.Height;
                // A requested bottom margin smaller than the unprintable strip is raised to the
                // strip.
                if (Btm < num4)
                {
                    Btm = num4;
                }
                margins = checked(new Margins((int)Math.Round(num3 / 0.254), 0, (int)Math.Round(Top / 0.254), (int)Math.Round(Btm / 0.254)));
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
            result = margins;
			return result;
		}

		/// <summary>
		/// Sets the detail OnPrint script first. The column is hidden only when no row has a
		/// positive zax value; an empty row array counts as none. The hidden width goes to the
		/// neighbouring fields: with a width of 1000, alov and alma widen by 1000 and aloq and almb
		/// shift right by 1000.
		/// </summary>
		private void AdjustDetailColumns(C1Report c1Report)
		{
            c1Report.Sections.Detail.OnPrint = GetDetailOnPrintScript();

            bool flag = false;
            DataRow[] array = _reportKindRows;
            int i = 0;
            // The scan stops at the first row with a positive value. Zero and negative values do
            // not keep the column.
            while (i < array.Length)
            {
                DataRow dataRow = array[i];
                if (decimal.Compare(Conversions.ToDecimal(dataRow[(string)global::g.kk.zax()]), 0m) > 0)
                {
                    flag = true;
                    break;
                }
                checked { i++; }
            }
            if (!flag)
            {
                // The page header width is also used for the detail fields, so header and detail
                // stay aligned only if those columns have the same width.
                double width = c1Report.Sections.PageHeader.Fields[(string)global::g.kk.alou()].Width;

                Section pageHeader = c1Report.Sections.PageHeader;
                pageHeader.Fields[(string)global::g.kk.alou()].Visible = false;
                Field field = pageHeader.Fields[(string)global::g.kk.alov()];
                field.Width += width;
                field = pageHeader.Fields[(string)global::g.kk.aloq()];
                field.Left += width;
                pageHeader = null;
                Section detail = c1Report.Sections.Detail;
                detail.Fields[(string)global::g.kk.allz()].Visible = false;
                field = detail.Fields[(string)global::g.kk.alma()];
                field.Width += width;
                field = detail.Fields[(string)global::g.kk.almb()];
                field.Left += width;
                detail = null;
            }
		}

		/// <summary>
		/// Joins kk text pieces into three similar blocks. Each block embeds the same colour text
		/// built from the estimate highlight colour.
		/// </summary>
		private string GetDetailOnPrintScript()
		{
			string text = "";
			Color color = ClinicSettings.GetEstimateHighlightColor();
            // The R, G and B components are joined by the zae separator between the armu and ycw
            // pieces. For example, red 255, green 0 and blue 0 give 255, 0 and 0 in that order.
            string text2 = global::g.kk.armu() + Conversions.ToString(color.R) + global::g.kk.zae() + Conversions.ToString(color.G) + global::g.kk.zae() + Conversions.ToString(color.B) + global::g.kk.ycw();
            text += global::g.kk.avfg();
            text += global::g.kk.armw() + text2 + global::g.kk.ypq();
            text += global::g.kk.aixk();
            text += global::g.kk.armx();
            text += global::g.kk.aixm();
            text += global::g.kk.avfh();
            text += global::g.kk.armz() + text2 + global::g.kk.ypq();
            text += global::g.kk.aixk();
            text += global::g.kk.aloy();
            text += global::g.kk.aixm();
            text += global::g.kk.avfi();
            text += global::g.kk.arnb() + text2 + global::g.kk.ypq();
            text += global::g.kk.aixk();
            text += global::g.kk.arnc();
            text += global::g.kk.aixm();
            return text;
		}
	}
}
