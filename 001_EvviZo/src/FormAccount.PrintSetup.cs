/*
 * Fills amount fields and builds print-time scripts for account reports. It checks that a printer
 * name and a layout file are registered before printing. It then prints a list of reports, either
 * with a layout handle loaded from that file or with printer settings rebuilt from registry
 * values. GetPrinterSettings returns six strings in a fixed order, and PrintReports reads them
 * back by position, so the two must change together. The class also drives grid tooltips, a
 * confirmation prompt, a tick timer and a parameter string built from clinic tax and rounding
 * settings, all through form fields such as kxo, kxp, kxs and _tickTimer.
 */
using C1.C1Report;
using C1.Win.C1FlexGrid;
using C1.Win.C1SuperTooltip;
using g;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using w;

namespace EvviZo
{
    public partial class FormAccount : Form
    {
        #region メソッド

        /// <summary>
        /// Sets which amount fields are visible, and their text and colours, from the account's
        /// soo, sot and soq values. The report is passed by ref, but only its Fields collection is
        /// used. Worked example: soo = 1000 and sot = 200 takes the second branch, so almy shows
        /// the yif prefix plus "200" in the highlight colour and alnb shows 1000 - 200 = 800. With
        /// sot = 0, only almz and alnb are shown in the branch, and alnb shows 1000.
        /// </summary>
        private void SetAmountFields(ref C1Report report, w.SpecSheetData account)
        {
            // The highlight colour is read once and is used only for almy in the non-zero branch.
            Color highlight = ClinicSettings.GetHighlightColor();
            C1.C1Report.FieldCollection fields = report.Fields;
            // These eight fields are hidden before the branch, and neither branch shows them
            // again, so they stay hidden after every call.
            fields[(string)kk.almn()].Visible = false;
            fields[(string)kk.almo()].Visible = false;
            fields[(string)kk.almp()].Visible = false;
            fields[(string)kk.almq()].Visible = false;
            fields[(string)kk.almr()].Visible = false;
            fields[(string)kk.alms()].Visible = false;
            fields[(string)kk.almt()].Visible = false;
            fields[(string)kk.almu()].Visible = false;
            // This is a decimal comparison, so any non-zero sot, including a negative one, takes
            // the else branch.
            if (account.sot == 0m)
            {
                fields[(string)kk.almv()].Visible = false;
                fields[(string)kk.almw()].Visible = false;
                fields[(string)kk.almx()].Visible = false;
                fields[(string)kk.almy()].Visible = false;
                fields[(string)kk.almz()].Visible = true;
                fields[(string)kk.almz()].Text = (string)kk.alna();
                fields[(string)kk.alnb()].Visible = true;
                fields[(string)kk.alnb()].ForeColor = Color.Black;
                fields[(string)kk.alnb()].Text = account.soo.ToString((string)kk.yie());
            }
            else
            {
                fields[(string)kk.almv()].Visible = true;
                fields[(string)kk.almv()].Text = (string)kk.alna();
                fields[(string)kk.almw()].Visible = true;
                fields[(string)kk.almw()].ForeColor = Color.Black;
                fields[(string)kk.almw()].Text = account.soo.ToString((string)kk.yie());
                fields[(string)kk.almx()].Visible = true;
                fields[(string)kk.almx()].Text = (string)kk.yjk();
                fields[(string)kk.almy()].Visible = true;
                fields[(string)kk.almy()].ForeColor = highlight;
                fields[(string)kk.almy()].Text = (string)kk.yif() + account.sot.ToString((string)kk.yie());
                fields[(string)kk.almz()].Visible = true;
                fields[(string)kk.almz()].Text = (string)kk.yjo();
                fields[(string)kk.alnb()].Visible = true;
                fields[(string)kk.alnb()].ForeColor = Color.Black;
                // The difference is formatted with the same format string as the other amounts,
                // and it can come out negative when sot is larger than soo.
                fields[(string)kk.alnb()].Text = (account.soo - account.sot).ToString((string)kk.yie());
            }
            // This pair is shown in both branches and always displays soq.
            fields[(string)kk.alnc()].Visible = true;
            fields[(string)kk.alnc()].Text = (string)kk.alnd();
            fields[(string)kk.alne()].Visible = true;
            fields[(string)kk.alne()].ForeColor = Color.Black;
            fields[(string)kk.alne()].Text = account.soq.ToString((string)kk.yie());
        }

        /// <summary>
        /// kyd takes the report by ref and runs first, so if it replaces the report, the new
        /// instance is the one that receives the detail script.
        /// </summary>
        private void SetReportScripts(C1Report report, bool withExtra)
        {
            kyd(ref report);
            SetDetailScript(report, withExtra);
        }

        /// <summary>
        /// Builds a script string and assigns it to the detail section's OnPrint. A colour fragment
        /// is made from the highlight colour's R, G and B bytes joined by the zae separator. For
        /// example, a colour of (255, 0, 0) gives armu + "255" + sep + "0" + sep + "0" + ycw. That
        /// fragment is inserted three times. withExtra chooses between two middle segments, and the
        /// common tail ends with kvo - 1.
        /// </summary>
        private void SetDetailScript(C1Report report, bool withExtra)
        {
            // The script starts as an empty string, so the concatenation below begins with the
            // armv segment.
            string text = "";
            Color foreColor = ClinicSettings.GetHighlightColor();
            string text2 = text;
            string text3 = (string)kk.armv();
            string[] array = new string[7];
            array[0] = (string)kk.armu();
            Color color = foreColor;
            array[1] = color.R.ToString();
            array[2] = (string)kk.zae();
            color = foreColor;
            array[3] = color.G.ToString();
            array[4] = (string)kk.zae();
            color = foreColor;
            array[5] = color.B.ToString();
            array[6] = (string)kk.ycw();
            // text4 is built once and reused at each of the three places in the script that need
            // the colour.
            string text4 = string.Concat(array);
            text = text2 + text3 + (string)kk.armw() + text4 + (string)kk.ypq() + (string)kk.aixk() + (string)kk.armx() + (string)kk.aixm() + (string)kk.army() + (string)kk.armz() + text4 + (string)kk.ypq() + (string)kk.aixk() + (string)kk.aloy() + (string)kk.aixm() + (string)kk.arna() + (string)kk.arnb() + text4 + (string)kk.ypq() + (string)kk.aixk() + (string)kk.arnc() + (string)kk.aixm();
            // When withExtra is true, three pieces are appended here; when it is false, only alpc
            // is appended. The alpd and alpe segments that follow are added in both cases.
            if (withExtra)
            {
                text += (string)kk.aloz();
                text += (string)kk.alpa();
                text = text + (string)kk.aixk() + (string)kk.alpb() + (string)kk.aixm();
            }
            else
            {
                text += (string)kk.alpc();
            }
            text += (string)kk.alpd();
            text += (string)kk.alpe();
            text = text + (string)kk.aixk() + (string)kk.alpf() + (string)kk.aixm() + (string)kk.alpg() + (string)kk.alph() + (string)kk.aixk() + (string)kk.alpi() + (string)kk.aixm() + (string)kk.alpj() + (string)kk.alpk();
            // The checked block makes kvo - 1 throw OverflowException instead of wrapping when kvo
            // is int.MinValue.
            checked { text = text + Conversions.ToString(kvo - 1) + (string)kk.alpl() + (string)kk.alpm() + (string)kk.aixm() + (string)kk.alpn(); }
            // Assigning OnPrint replaces any script already on the detail section, including one
            // set by SetSimpleDetailScript.
            report.Sections.Detail.OnPrint = text;
        }

        /// <summary>
        /// kxk is first reset to zero and then holds the absolute value of kxa only when kxa is
        /// negative. For example, kxa = -300 gives kxk = 300, while kxa = 50 or 0 leaves kxk at 0.
        /// </summary>
        internal void UpdateShortageAmount()
        {
            kxk = default(decimal);
            if (kxa < 0m)
            {
                kxk = Math.Abs(kxa);
            }
        }

        /// <summary>
        /// Builds a one-segment detail script that uses the same R,G,B colour fragment as
        /// SetDetailScript. It overwrites OnPrint, so whichever of the two methods runs last
        /// decides the script.
        /// </summary>
        private void SetSimpleDetailScript(C1Report report)
        {
            string text = "";
            Color foreColor = ClinicSettings.GetHighlightColor();
            string text2 = text;
            string text3 = (string)kk.arqs();
            string[] array = new string[7];
            array[0] = (string)kk.armu();
            Color color = foreColor;
            array[1] = color.R.ToString();
            array[2] = (string)kk.zae();
            color = foreColor;
            array[3] = color.G.ToString();
            array[4] = (string)kk.zae();
            color = foreColor;
            array[5] = color.B.ToString();
            array[6] = (string)kk.ycw();
            string text4 = string.Concat(array);
            text = text2 + text3 + (string)kk.arqt() + text4 + (string)kk.ypq() + (string)kk.aixk() + (string)kk.arqu() + (string)kk.aixm();
            report.Sections.Detail.OnPrint = text;
        }

        /// <summary>
        /// Returns true only when every step succeeds. The steps are: a registry value is read and
        /// split on zae; its third part selects a paper type; that paper type selects a registry
        /// subkey; the subkey holds a printer name; and the layout file for that printer and subkey
        /// exists. Each failure shows an information message and returns false. Any exception is
        /// rethrown as a plain Exception that carries the same message.
        /// </summary>
        private bool IsReceiptPrinterReady()
        {
            bool result;
            try
            {
                string text = "";
                text = EtcFunction.GetRegValue((string)kk.zac(), ac.wL, "");
                string[] array = Microsoft.VisualBasic.Strings.Split(text, (string)kk.zae());
                // An empty value, or one with fewer than three parts, means the receipt setting is
                // missing, so the arqr message is shown instead of arqq.
                if (text != "" && array.Length >= 3)
                {
                    string text2 = "";
                    string text3 = array[2];
                    if (Operators.CompareString(text3, (string)kk.ylh(), TextCompare: false) == 0)
                    {
                        text2 = ac.B6LAND;
                    }
                    else if (Operators.CompareString(text3, (string)kk.zaf(), TextCompare: false) == 0)
                    {
                        text2 = ac.B5PORT;
                    }
                    else if (Operators.CompareString(text3, (string)kk.zag(), TextCompare: false) == 0)
                    {
                        // A third part equal to zag, and any unrecognised third part, both select
                        // A4PORT.
                        text2 = ac.A4PORT;
                    }
                    else
                    {
                        text2 = ac.A4PORT;
                    }
                    string text4 = "";
                    string text5 = text2;
                    // text2 is always one of the three paper types here, so text4 is always set
                    // before the key path is built.
                    if (Operators.CompareString(text5, ac.B6LAND, TextCompare: false) == 0)
                    {
                        text4 = ac.w4;
                    }
                    else if (Operators.CompareString(text5, ac.B5PORT, TextCompare: false) == 0)
                    {
                        text4 = ac.wC;
                    }
                    else if (Operators.CompareString(text5, ac.A4PORT, TextCompare: false) == 0)
                    {
                        text4 = ac.wf;
                    }
                    string text6 = ac.REG_PATH + (string)kk.aber() + text4;
                    // Registry.GetValue returns null when the key does not exist and returns the
                    // "" default when the key exists without this value. An empty printer name
                    // therefore passes the null check and is settled by the file check.
                    object value = Microsoft.Win32.Registry.GetValue(text6, ac.REG_NAME_PRINTERNAME, "");
                    if (value != null)
                    {
                        string text7 = Conversions.ToString(value);
                        string path = EtcFunction.GetLayoutFilePath(text7, text4);
                        if (File.Exists(path))
                        {
                            result = true;
                        }
                        else
                        {
                            MessageBox.Show((string)kk.arqq(), (string)kk.akou(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                            result = false;
                        }
                    }
                    else
                    {
                        MessageBox.Show((string)kk.arqq(), (string)kk.akou(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                        result = false;
                    }
                }
                else
                {
                    MessageBox.Show((string)kk.arqr(), (string)kk.akou(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                    result = false;
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                result = false;
                throw new Exception(ex2.Message);
            }
            return result;
        }

        /// <summary>
        /// Gets the saved sheet setting from wlu and checks its PaperSize through
        /// GetPrinterSettings. The six-item list is discarded, and only whether it was null
        /// matters. GetPrinterSettings shows its own message on failure, so none is shown here.
        /// </summary>
        private bool IsAccountPrinterReady()
        {
            bool result;
            try
            {
                w.SpecSheetSetting setting = wlu();
                if (setting == null)
                {
                    result = false;
                }
                else
                {
                    string qcy = setting.PaperSize;
                    List<string> list = GetPrinterSettings(qcy);
                    if (list == null)
                    {
                        result = false;
                    }
                    else
                    {
                        result = true;
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                result = false;
                throw new Exception(ex2.Message);
            }
            return result;
        }

        /// <summary>
        /// Maps the paper type to a registry subkey and reads the printer name under it. It returns
        /// null after showing an arqm message when the name or the layout file is missing.
        /// Otherwise it returns six strings in this order: paper type, printer name, paper name,
        /// source name, landscape flag and colour flag. PrintReports reads them by index 0 to 5.
        /// </summary>
        private List<string> GetPrinterSettings(string paperType)
        {
            List<string> result = null;
            try
            {
                string text = "";
                string text2 = paperType;
                // An unrecognised paper type leaves text empty, so the key path ends with the aber
                // separator and nothing after it.
                if (Operators.CompareString(text2, ac.B6LAND, TextCompare: false) == 0)
                {
                    text = ac.w4;
                }
                else if (Operators.CompareString(text2, ac.B5PORT, TextCompare: false) == 0)
                {
                    text = ac.wC;
                }
                else if (Operators.CompareString(text2, ac.A4PORT, TextCompare: false) == 0)
                {
                    text = ac.wf;
                }
                string text3 = ac.REG_PATH + (string)kk.aber() + text;
                object value = Microsoft.Win32.Registry.GetValue(text3, ac.REG_NAME_PRINTERNAME, "");
                if (value == null)
                {
                    MessageBox.Show((string)kk.arqm(), (string)kk.arqn(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                    result = null;
                }
                else
                {
                    string text4 = Conversions.ToString(value);
                    string path = EtcFunction.GetLayoutFilePath(text4, text);
                    if (!File.Exists(path))
                    {
                        MessageBox.Show((string)kk.arqm(), (string)kk.arqn(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                        result = null;
                    }
                    else
                    {
                        // The key is known to exist at this point, so names that are missing read
                        // back as the "" default.
                        result = new List<string>
                        {
                            paperType,
                            text4,
                            Conversions.ToString(Microsoft.Win32.Registry.GetValue(text3, ac.REG_NAME_PAPERNAME, "")),
                            Conversions.ToString(Microsoft.Win32.Registry.GetValue(text3, ac.REG_NAME_SOURCENAME, "")),
                            Conversions.ToString(Microsoft.Win32.Registry.GetValue(text3, ac.REG_NAME_LANDSCAPE, "")),
                            Conversions.ToString(Microsoft.Win32.Registry.GetValue(text3, ac.REG_NAME_COLOR, ""))
                        };
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
            return result;
        }

        /// <summary>
        /// Prints every report in the list to the printer named in settings[1], with either 1 or 2
        /// copies each. reports must have at least one item, and settings must have at least six.
        /// When LoadLayoutFile returns a non-zero handle, that handle is applied to every document.
        /// Otherwise one PrinterSettings object is built from the first report's document and
        /// shared by all of them. The handle is freed in finally, even if printing throws.
        /// </summary>
        private void PrintReports(List<C1Report> reports, List<string> settings, bool twoCopies)
        {
            IntPtr intPtr = IntPtr.Zero;
            try
            {
                checked
                {
                    // The first report's document is only a source for building printer settings.
                    // Each report's own document is the one that prints, in the loop below.
                    System.Drawing.Printing.PrintDocument document = reports[0].Document;
                    string text = settings[0];
                    string s = settings[1];
                    string s2 = settings[2];
                    string text2 = settings[3];
                    string s3 = settings[4];
                    string s4 = settings[5];
                    string p = EtcFunction.GetLayoutByPaper(text);
                    intPtr = EtcFunction.LoadLayoutFile(s, p);
                    System.Drawing.Printing.PrinterSettings printerSettings = null;
                    if (intPtr == IntPtr.Zero)
                    {
                        document.PrinterSettings.PrinterName = s;
                        printerSettings = document.DefaultPageSettings.PrinterSettings;
                        string paperName = s2;
                        List<System.Drawing.Printing.PaperSize> list = new List<System.Drawing.Printing.PaperSize>();
                        System.Collections.IEnumerator enumerator = printerSettings.PaperSizes.GetEnumerator();
                        while (enumerator.MoveNext())
                        {
                            System.Drawing.Printing.PaperSize item = (System.Drawing.Printing.PaperSize)enumerator.Current;
                            list.Add(item);
                        }
                        // The loop picks the first paper size whose name matches exactly, using
                        // binary, case-sensitive comparison. If none matches, the printer's
                        // default paper size stays.
                        int num = 0;
                        int num2 = list.Count - 1;
                        int num3 = num;
                        while (true)
                        {
                            if (num3 <= num2)
                            {
                                System.Drawing.Printing.PaperSize paperSize = list[num3];
                                if (Operators.CompareString(paperSize.PaperName, paperName, TextCompare: false) == 0)
                                {
                                    printerSettings.DefaultPageSettings.PaperSize = paperSize;
                                    break;
                                }
                                num3 = checked(num3 + 1);
                                continue;
                            }

                            break;
                        }
                        // The paper source is chosen the same way: the first exact name match is
                        // used, and the default stays when none matches.
                        string sourceName = text2;
                        int num4 = 0;
                        int num5 = printerSettings.PaperSources.Count - 1;
                        int num6 = num4;
                        while (true)
                        {
                            if (num6 <= num5)
                            {
                                if (Operators.CompareString(printerSettings.PaperSources[num6].SourceName, sourceName, TextCompare: false) == 0)
                                {
                                    printerSettings.DefaultPageSettings.PaperSource = printerSettings.PaperSources[num6];
                                    break;
                                }
                                num6 = checked(num6 + 1);
                                continue;
                            }

                            break;
                        }
                        // Landscape and Color are true only when the stored string equals abpn
                        // exactly. Any other value, including "", sets them to false.
                        printerSettings.DefaultPageSettings.Landscape = (Operators.CompareString(s3, (string)kk.abpn(), TextCompare: false) == 0);
                        printerSettings.DefaultPageSettings.Color = (Operators.CompareString(s4, (string)kk.abpn(), TextCompare: false) == 0);
                    }
                    else
                    {
                        printerSettings = null;
                    }
                    List<C1Report>.Enumerator enumerator2 = reports.GetEnumerator();
                    while (enumerator2.MoveNext())
                    {
                        C1Report current = enumerator2.Current;
                        document = current.Document;
                        document.PrinterSettings.PrinterName = s;
                        // The layout handle is applied to both DefaultPageSettings and
                        // PrinterSettings so that both carry the loaded device mode.
                        if (intPtr != IntPtr.Zero)
                        {
                            document.DefaultPageSettings.SetHdevmode(intPtr);
                            document.PrinterSettings.SetHdevmode(intPtr);
                        }
                        else
                        {
                            // The same PrinterSettings instance is assigned to every report, so a
                            // change made to it affects all of them.
                            document.DefaultPageSettings.PrinterSettings = printerSettings;
                            document.PrinterSettings = printerSettings;
                        }
                        // The result of a(...), called with the paper type, the document and the
                        // report layout width, is applied to both the page settings and the
                        // printer's default margins.
                        System.Drawing.Printing.Margins margins = this.a(text, document, current.Layout.Width);
                        document.DefaultPageSettings.Margins = margins;
                        document.PrinterSettings.DefaultPageSettings.Margins = margins;
                        System.Drawing.Printing.PrinterSettings printerSettings2 = document.PrinterSettings;
                        int num7;
                        if (!twoCopies)
                        {
                            num7 = 1;
                        }
                        else
                        {
                            num7 = 2;
                        }
                        // Copies is set on each document before Print, so every report in the list
                        // prints the same number of copies.
                        printerSettings2.Copies = (short)num7;
                        document.Print();
                    }
                    enumerator2.Dispose();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
            finally
            {
                // The handle is freed only when LoadLayoutFile returned one. The fallback path has
                // nothing to release.
                if (intPtr != IntPtr.Zero)
                {
                    System.Runtime.InteropServices.Marshal.FreeHGlobal(intPtr);
                }
            }
        }

        /// <summary>
        /// Asks for confirmation only when kum is 1 and kxm is true, and in every other case
        /// returns true without a prompt. The default button is Button2 (No), so pressing Enter at
        /// the prompt returns false.
        /// </summary>
        private bool ConfirmAccount()
        {
            bool result = false;
            if (kum == 1 && kxm)
            {
                if (MessageBox.Show((string)kk.arpo(), (string)kk.arpp(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) == DialogResult.Yes)
                {
                    result = true;
                }
                else
                {
                    result = false;
                }
            }
            else
            {
                result = true;
            }
            return result;
        }

        /// <summary>
        /// Creates a new tooltip on each call, with a 500 ms show delay, 7 seconds on screen, an 8
        /// pt font, and ToolTip_Popup attached to Popup.
        /// </summary>
        private void InitToolTip()
        {
            kxo = new C1SuperTooltip();
            kxo.AutomaticDelay = 500;
            kxo.AutoPopDelay = 7000;
            kxo.Font = new Font((string)kk.xmq(), 8f, FontStyle.Regular);
            kxo.Popup += ToolTip_Popup;
        }

        private void HideToolTip(object sender, RowColEventArgs args)
        {
            kxo.Hide();
        }

        /// <summary>
        /// Same setup as InitToolTip, but it builds the note tooltip kept in kxp and attaches
        /// NoteToolTip_Popup.
        /// </summary>
        private void InitNoteToolTip()
        {
            kxp = new C1SuperTooltip();
            kxp.AutomaticDelay = 500;
            kxp.AutoPopDelay = 7000;
            kxp.Font = new Font((string)kk.xmq(), 8f, FontStyle.Regular);
            kxp.Popup += NoteToolTip_Popup;
        }

        /// <summary>
        /// Shows the note tooltip only when kxs is true and the mouse is over a non-fixed row in
        /// the yxn column. The ypt cell in that row is used as a filter value on _ryokinTable. If
        /// the first matching row has a non-empty zak value, the tooltip text is built from the key
        /// and that value. Every other case hides the tooltip.
        /// </summary>
        private void ShowNoteToolTip(object sender, RowColEventArgs args)
        {
            if (kxs)
            {
                checked
                {
                    C1.Win.C1FlexGrid.C1FlexGrid c1FlexGrid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
                    int mouseRow = c1FlexGrid.MouseRow;
                    int mouseCol = c1FlexGrid.MouseCol;
                    // Rows.Fixed counts the header rows, so mouseRow >= Fixed limits this to data
                    // rows. MouseRow is negative when the pointer is off the grid.
                    if (mouseRow >= c1FlexGrid.Rows.Fixed && mouseCol == c1FlexGrid.Cols.IndexOf((string)kk.yxn()))
                    {
                        string text = Conversions.ToString(c1FlexGrid[mouseRow, c1FlexGrid.Cols.IndexOf((string)kk.ypt())]);
                        DataRow[] array = _ryokinTable.Select((string)kk.yyw() + text);
                        // Only the first matching row is used, even when the filter matches
                        // several.
                        if (array.Length > 0)
                        {
                            string text2 = Conversions.ToString(array[0][(string)kk.zak()]);
                            // Operators.CompareString treats Nothing as equal to "", so a null
                            // value also hides the tooltip.
                            if (Operators.CompareString(text2, "", TextCompare: false) != 0)
                            {
                                string text3 = "";
                                text3 = (string)kk.zal();
                                text3 = text3 + (string)kk.zam() + text + (string)kk.zan() + text2 + (string)kk.zao();
                                text3 += (string)kk.zap();
                                kxp.SetToolTip(c1FlexGrid, text3);
                            }
                            else
                            {
                                kxp.Hide();
                            }
                        }
                        else
                        {
                            kxp.Hide();
                        }
                    }
                    else
                    {
                        kxp.Hide();
                    }
                }
            }
            else
            {
                kxp.Hide();
            }
        }

        private void HideNoteToolTip(object sender, RowColEventArgs args)
        {
            kxp.Hide();
        }

        /// <summary>
        /// Uses ktk as the first value. The second value is kxt only when kst is above zero, and 0
        /// otherwise.
        /// </summary>
        private string GetPrintParameters(int number)
        {
            string result = "";
            try
            {
                int spc = ktk;
                int spd = 0;
                if (kst > 0)
                {
                    spd = kxt;
                }
                else
                {
                    spd = 0;
                }
                result = BuildPrintParameters(number, spc, spd);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
            return result;
        }

        /// <summary>
        /// Same rule as the overload above, but it reads from the account: spc is used, and spd is
        /// included only when sor is above zero.
        /// </summary>
        private string GetPrintParameters(int number, w.SpecSheetData account)
        {
            string result = "";
            try
            {
                int spc = account.spc;
                int spd = 0;
                if (account.sor > 0m)
                {
                    spd = account.spd;
                }
                else
                {
                    spd = 0;
                }
                result = BuildPrintParameters(number, spc, spd);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
            return result;
        }

        /// <summary>
        /// Builds a parameter string from fixed prefix segments followed by number, tax rate × 100,
        /// tax type text, in-tax rounding code (0–2), out-tax rounding code (0–4), firstValue and
        /// secondValue, in that order. Worked example: number 3, rate 0.1, RoundDown and FiveRound,
        /// first 5 and second 0 give the values 3, 10, type text, 2, 4, 5 and 0 between the
        /// separators.
        /// </summary>
        private string BuildPrintParameters(int number, int firstValue, int secondValue)
        {
            System.Text.StringBuilder stringBuilder = new System.Text.StringBuilder();
            try
            {
                checked
                {
                    // Convert.ToInt32 on a decimal rounds to the nearest integer, with ties going
                    // to the even number. A rate of 0.08 gives 8, and 0.125 gives 12.
                    int num = Convert.ToInt32(ClinicSettings.GetTaxRate() * 100m);
                    string text = "";
                    // A tax type not listed here leaves the text empty, and the segment is still
                    // appended.
                    switch (ClinicSettings.GetTaxType())
                    {
                        case ClinicSettings.TaxType.InTax:
                            text = (string)kk.aakh();
                            break;
                        case ClinicSettings.TaxType.OutTax:
                            text = (string)kk.aaki();
                            break;
                        case ClinicSettings.TaxType.Free:
                            text = (string)kk.aakj();
                            break;
                    }
                    int num2 = 0;
                    // A rounding type not listed here keeps the initial 0, which is the same code
                    // as Round. The out-tax switch below does the same, giving the Round_Ten code.
                    switch (ClinicSettings.GetRoundTypeByInTax())
                    {
                        case ClinicSettings.RoundTypeByInTax.Round:
                            num2 = 0;
                            break;
                        case ClinicSettings.RoundTypeByInTax.RoundUp:
                            num2 = 1;
                            break;
                        case ClinicSettings.RoundTypeByInTax.RoundDown:
                            num2 = 2;
                            break;
                    }
                    int num3 = 0;
                    switch (ClinicSettings.GetRoundTypeByOutTax())
                    {
                        case ClinicSettings.RoundTypeByOutTax.Round_Ten:
                            num3 = 0;
                            break;
                        case ClinicSettings.RoundTypeByOutTax.RoundDown_Ten:
                            num3 = 1;
                            break;
                        case ClinicSettings.RoundTypeByOutTax.Round_One:
                            num3 = 2;
                            break;
                        case ClinicSettings.RoundTypeByOutTax.RoundDown_One:
                            num3 = 3;
                            break;
                        case ClinicSettings.RoundTypeByOutTax.FiveRound:
                            num3 = 4;
                            break;
                    }
                    stringBuilder.Append((string)kk.zej() + ac.u);
                    stringBuilder.Append((string)kk.ydb());
                    stringBuilder.Append((string)kk.zhz());
                    stringBuilder.Append((string)kk.arph());
                    stringBuilder.Append((string)kk.arpi());
                    stringBuilder.Append((string)kk.arpj());
                    stringBuilder.Append((string)kk.arpk());
                    stringBuilder.Append((string)kk.arpl());
                    stringBuilder.Append((string)kk.arpm());
                    stringBuilder.Append((string)kk.zfh() + Conversions.ToString(number));
                    stringBuilder.Append((string)kk.ypo() + Conversions.ToString(num));
                    stringBuilder.Append((string)kk.zfi() + text + (string)kk.ydw());
                    stringBuilder.Append((string)kk.ypo() + Conversions.ToString(num2));
                    stringBuilder.Append((string)kk.ypo() + Conversions.ToString(num3));
                    stringBuilder.Append((string)kk.ypo() + Conversions.ToString(firstValue));
                    stringBuilder.Append((string)kk.zfi() + Conversions.ToString(secondValue) + (string)kk.ydw());
                    stringBuilder.Append((string)kk.ytg());
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
            return stringBuilder.ToString();
        }

        /// <summary>
        /// Resets the sender's background to the system window colour. The cast throws
        /// InvalidCastException if the sender is not a TextBox.
        /// </summary>
        private void ResetTextBoxBackColor(object sender, EventArgs args)
        {
            ((TextBox)sender).BackColor = SystemColors.Window;
        }

        /// <summary>
        /// Identical reset to ResetTextBoxBackColor, so it has the same TextBox requirement on the
        /// sender.
        /// </summary>
        private void ResetOtherTextBoxBackColor(object sender, EventArgs args)
        {
            ((TextBox)sender).BackColor = SystemColors.Window;
        }

        /// <summary>
        /// The timer is created and the Tick handler attached only on the first call, so later
        /// calls never add the handler twice. Tag starts at 0, and every call starts the timer with
        /// a 30 ms interval.
        /// </summary>
        private void StartTickTimer()
        {
            if (_tickTimer == null)
            {
                _tickTimer = new Timer();
                _tickTimer.Interval = 30;
                _tickTimer.Tag = 0;
                _tickTimer.Tick += TickTimer_Tick;
            }
            _tickTimer.Start();
        }

        /// <summary>
        /// Passes number and value to EtcFunction.xio and returns its result unchanged.
        /// </summary>
        private bool CheckSetting(int number, string value)
        {
            return EtcFunction.xio(number, value);
        }

        #endregion
    }

}
