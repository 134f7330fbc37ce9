/*
 * Prints a DM report and chooses its per-type wording, with every choice made by switching on
 * SelectedDmType. DialogPrintSettingDm_End sets the title from GetReportTitle, runs WriteDmText
 * and then WriteDmDetail on a copy of SearchList, and passes the report to PrintReport.
 * SetHeadingPhrase, SetHeadingText and SetBodyText fill the heading and body fields from the kind
 * in SearchList's first row. ApplyPostCardLayout shifts fields by offsets from ClinicSettings,
 * converted from millimetres to twips. PrintReport applies either a device mode loaded for the
 * chosen printer or, when none is loaded, the dialog's paper, source, orientation and colour
 * matched by name, then zeroes the margins and prints.
 */
using System;
using global::w;
using global::g;

namespace EvviZo
{
    public partial class FormDM : System.Windows.Forms.Form
    {
        /// <summary>
        /// Returns a boxed bool that is true only when Print ran without throwing. Any exception is
        /// caught, shown in a message box and turned into false rather than passed to the caller.
        /// On both paths the cursor goes back to Default, which ends the WaitCursor that
        /// DialogPrintSettingDm_End set before building the report.
        /// </summary>
        private object PrintReport(DialogPrintSettingDm setting, C1.C1Report.C1Report report, double offsetX, double offsetY)
        {
            bool printed = false;
            string settingKey = ac.os;
            string printerName = setting.PrinterNameLabel.Text;
            // Starts as Zero so the finally block frees a handle only if one was actually
            // returned. This holds even when an exception occurs before or during LoadLayoutFile.
            IntPtr devMode = IntPtr.Zero;
            {
                try
                {
                    System.Drawing.Printing.PrintDocument document = report.Document;
                    // The printer is named before any device mode or paper choice is applied. The
                    // PaperSizes and PaperSources lists read in the fallback branch therefore
                    // belong to this printer and not to the default one.
                    document.PrinterSettings.PrinterName = printerName;
                    // Receives the printer name and the settings key. A non-zero result is treated
                    // as an unmanaged device-mode handle, which this method owns from here on and
                    // releases with FreeHGlobal in the finally block.
                    devMode = global::w.EtcFunction.LoadLayoutFile(printerName, settingKey);
                    if (devMode != IntPtr.Zero)
                    {
                        // The same device mode goes to both the default page settings and the
                        // printer settings, so the page and the printer are given one consistent
                        // configuration.
                        document.DefaultPageSettings.SetHdevmode(devMode);
                        document.PrinterSettings.SetHdevmode(devMode);
                    }
                    else
                    {
                        // Fallback when no device mode is loaded: each choice from the dialog is
                        // looked up by name in the lists this printer reports.
                        System.Drawing.Printing.PrinterSettings printerSettings = document.DefaultPageSettings.PrinterSettings;
                        {
                            string paperName = setting.PaperName;
                            // The paper sizes are copied into a list first so they can be walked
                            // by index. The enumerator is disposed in finally, but only if it
                            // implements IDisposable.
                            System.Collections.Generic.List<System.Drawing.Printing.PaperSize> paperSizes = new System.Collections.Generic.List<System.Drawing.Printing.PaperSize>();
                            System.Collections.IEnumerator enumerator = default;
                            try
                            {
                                enumerator = printerSettings.PaperSizes.GetEnumerator();
                                while (enumerator.MoveNext())
                                {
                                    System.Drawing.Printing.PaperSize size = (System.Drawing.Printing.PaperSize)enumerator.Current;
                                    paperSizes.Add(size);
                                }
                            }
                            finally
                            {
                                if (enumerator is IDisposable)
                                {
                                    (enumerator as IDisposable).Dispose();
                                }
                            }
                            // Linear search by exact name. CompareString with TextCompare set to
                            // false compares in binary, so the match is case-sensitive. The first
                            // match wins, and if nothing matches the printer's default size stays.
                            // sizeLast is Count - 1, so when the list is empty sizeLast is -1 and
                            // the loop body never runs.
                            int sizeFirst = 0;
                            int sizeLast = (paperSizes.Count - 1);
                            int sizeIndex = sizeFirst;
                            for (; sizeIndex <= sizeLast; sizeIndex = (sizeIndex + 1))
                            {
                                System.Drawing.Printing.PaperSize paperSize = paperSizes[sizeIndex];
                                if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(paperSize.PaperName, paperName, false) == 0)
                                {
                                    printerSettings.DefaultPageSettings.PaperSize = paperSize;
                                    break;
                                }
                            }
                            // Same search for the paper source: exact, case-sensitive name and
                            // first match wins. An unknown or empty source name leaves the
                            // printer's default source in place.
                            string sourceName = setting.PaperSource;
                            int sourceFirst = 0;
                            int sourceLast = (printerSettings.PaperSources.Count - 1);
                            int sourceIndex = sourceFirst;
                            for (; sourceIndex <= sourceLast; sourceIndex = (sourceIndex + 1))
                            {
                                if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(printerSettings.PaperSources[sourceIndex].SourceName, sourceName, false) == 0)
                                {
                                    printerSettings.DefaultPageSettings.PaperSource = printerSettings.PaperSources[sourceIndex];
                                    break;
                                }
                            }
                            // Landscape and Color arrive from the dialog as strings. Each setting
                            // is true only when its string equals kk.abpn() exactly, and any other
                            // value, including an empty string, gives false.
                            printerSettings.DefaultPageSettings.Landscape = (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(setting.Landscape, (string)kk.abpn(), false) == 0);
                            printerSettings.DefaultPageSettings.Color = (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(setting.Color, (string)kk.abpn(), false) == 0);
                            // The adjusted settings object is assigned back to both the document's
                            // page settings and the document itself, so both refer to the same
                            // configured object when Print runs.
                            document.DefaultPageSettings.PrinterSettings = printerSettings;
                            document.PrinterSettings = printerSettings;
                        }
                    }
                    // On either path, a zero margin is set on both the document's page settings
                    // and its printer's default page settings immediately before Print.
                    System.Drawing.Printing.Margins margins = new System.Drawing.Printing.Margins(0, 0, 0, 0);
                    document.DefaultPageSettings.Margins = margins;
                    document.PrinterSettings.DefaultPageSettings.Margins = margins;
                    document.Print();
                    printed = true;
                }
                catch (Exception ex)
                {
                    printed = false;
                    // The text is kk.aemh() followed by the exception's message, and the caption
                    // is kk.aemi(). The user sees the failure here, and the caller only sees
                    // false.
                    System.Windows.Forms.MessageBox.Show(kk.aemh() + ex.Message, (string)kk.aemi(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                }
                finally
                {
                    if (devMode != IntPtr.Zero)
                    {
                        // Released whether or not printing succeeded. No code after this point
                        // uses the handle.
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(devMode);
                    }
                }
                // Placed after the try block so the normal cursor is restored on both the success
                // path and the error path, after any message box has closed.
                this.Cursor = System.Windows.Forms.Cursors.Default;
                object result = printed;
                return result;
            }
        }
        /// <summary>
        /// Runs the setup for the current DM type. KyokenIssueList deliberately does nothing. User1
        /// to User5, FileImport and PickUp all share the User setup. A value with no case falls
        /// through without any setup.
        /// </summary>
        private void SetupByDmType()
        {
            switch (SelectedDmType)
            {
                case DmType.Normal:
                    {
                        this.SetupByDmType_Normal();
                        break;
                    }
                case DmType.Filaria:
                    {
                        this.SetupByDmType_Filaria();
                        break;
                    }
                case DmType.Vaccine:
                    {
                        this.SetupByDmType_Vaccine();
                        break;
                    }
                case DmType.Nomi:
                    {
                        this.SetupByDmType_Nomi();
                        break;
                    }
                case DmType.Kyoken:
                    {
                        this.SetupByDmType_Kyoken();
                        break;
                    }
                case DmType.KyokenIssueList:
                    {
                        break;
                    }
                // Do nothing
                case DmType.PetKind:
                    {
                        this.SetupByDmType_PetKind();
                        break;
                    }
                case DmType.Unpaid:
                    {
                        this.SetupByDmType_Unpaid();
                        break;
                    }
                case DmType.User1:
                case DmType.User2:
                case DmType.User3:
                case DmType.User4:
                case DmType.User5:
                case DmType.FileImport:
                case DmType.PickUp:
                    {
                        this.SetupByDmType_User();
                        break;
                    }
                case DmType.ListCustNo:
                    {
                        this.SetupByDmType_ListCustNo();
                        break;
                    }
                case DmType.ListKana:
                    {
                        this.SetupByDmType_ListKana();
                        break;
                    }
            }
        }
        /// <summary>
        /// Moves report fields by offsets that ClinicSettings gives in millimetres, each converted
        /// with MmToTwips, and hides optional parts. Every offset is added to the field's current
        /// Left or Top, so running this twice on the same report doubles each shift. The caller's
        /// contentsOffset is the only value passed back.
        /// </summary>
        private void ApplyPostCardLayout(C1.C1Report.C1Report report, ref int contentsOffset)
        {
            // 郵便番号処理
            ClinicSettings.J();

            // Fields are looked up in the sections by names that come from kk. The page-header
            // field here is shown or hidden according to ClinicSettings.K().
            report.Sections[C1.C1Report.SectionTypeEnum.PageHeader].Fields[(string)kk.aiwp()].Visible = ClinicSettings.K();

            if (ClinicSettings.IsShowPostpaid())
            {
                // When the setting is on, the field gets the picture from GetImgPostpaid.
                // Otherwise the same field is hidden and keeps whatever picture it had.
                report.Sections[C1.C1Report.SectionTypeEnum.PageHeader].Fields[(string)kk.aiwq()].Picture = ClinicSettings.GetImgPostpaid();
            }
            else
            {
                report.Sections[C1.C1Report.SectionTypeEnum.PageHeader].Fields[(string)kk.aiwq()].Visible = false;
            }

            {
                // Seven page-header fields all receive the same X and Y shift. Their names are
                // kk.aivq() followed by 1 to 7: the do-while runs index 0 through 6 and appends
                // index + 1, so it stops after suffix 7.
                System.Drawing.Point offset = ClinicSettings.GetOffset_PostCard_Postcode();
                {
                    C1.C1Report.Section section = report.Sections[C1.C1Report.SectionTypeEnum.PageHeader];
                    int index = 0;
                    do
                    {
                        C1.C1Report.Field field = section.Fields[(kk.aivq() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString((index + 1)))];
                        field.Left = (field.Left + global::w.EtcFunction.MmToTwips(offset.X));
                        field = section.Fields[(kk.aivq() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString((index + 1)))];
                        field.Top = (field.Top + global::w.EtcFunction.MmToTwips(offset.Y));
                        index = (index + 1);
                    }
                    while (!(index > 6));
                }
            }

            //-> 宛名
            {
                System.Drawing.Point offset = ClinicSettings.GetOffset_PostCard_AddrName();
                {
                    C1.C1Report.Section section = report.Sections[C1.C1Report.SectionTypeEnum.Detail];
                    // Only the second field's vertical shift gets an extra step. For example, a Y
                    // offset of -5 mm is at or below -4, so the kk.aivs() field moves 50 twips
                    // further down than the kk.aivr() field. At -3 mm both fields move by the same
                    // amount. The X shift is identical for both.
                    double topOffset = global::w.EtcFunction.MmToTwips(offset.Y);
                    double nameTopOffset = (topOffset);
                    if (offset.Y <= -4)
                    {
                        nameTopOffset = (nameTopOffset + 50);
                    }
                    C1.C1Report.Field field = section.Fields[(string)kk.aivr()];
                    field.Top = (field.Top + topOffset);
                    field = section.Fields[(string)kk.aivs()];
                    field.Top = (field.Top + nameTopOffset);
                    field = section.Fields[(string)kk.aivr()];
                    field.Left = (field.Left + global::w.EtcFunction.MmToTwips(offset.X));
                    field = section.Fields[(string)kk.aivs()];
                    field.Left = (field.Left + global::w.EtcFunction.MmToTwips(offset.X));
                }
            }

            //->区切線
            report.Sections[C1.C1Report.SectionTypeEnum.Detail].Fields[(string)kk.aivt()].Visible = ClinicSettings.IsShowDivideLine();

            //-> 文
            {
                // Six detail fields receive one shared shift so they stay together as a block.
                // They include the kk.aivt() field whose visibility was set just above, the
                // kk.aivp() field that the heading methods fill, and the kk.aivw() field that
                // SetBodyText fills.
                System.Drawing.Point offset = ClinicSettings.GetOffset_PostCard_Contents();
                {
                    C1.C1Report.Section section = report.Sections[C1.C1Report.SectionTypeEnum.Detail];
                    C1.C1Report.Field field = section.Fields[(string)kk.aivt()];
                    field.Left = (field.Left + global::w.EtcFunction.MmToTwips(offset.X));
                    field = section.Fields[(string)kk.aivt()];
                    field.Top = (field.Top + global::w.EtcFunction.MmToTwips(offset.Y));

                    field = section.Fields[(string)kk.aeql()];
                    field.Left = (field.Left + global::w.EtcFunction.MmToTwips(offset.X));
                    field = section.Fields[(string)kk.aeql()];
                    field.Top = (field.Top + global::w.EtcFunction.MmToTwips(offset.Y));

                    field = section.Fields[(string)kk.aivu()];
                    field.Left = (field.Left + global::w.EtcFunction.MmToTwips(offset.X));
                    field = section.Fields[(string)kk.aivu()];
                    field.Top = (field.Top + global::w.EtcFunction.MmToTwips(offset.Y));

                    field = section.Fields[(string)kk.aivv()];
                    field.Left = (field.Left + global::w.EtcFunction.MmToTwips(offset.X));
                    field = section.Fields[(string)kk.aivv()];
                    field.Top = (field.Top + global::w.EtcFunction.MmToTwips(offset.Y));

                    field = section.Fields[(string)kk.aivp()];
                    field.Left = (field.Left + global::w.EtcFunction.MmToTwips(offset.X));
                    field = section.Fields[(string)kk.aivp()];
                    field.Top = (field.Top + global::w.EtcFunction.MmToTwips(offset.Y));

                    field = section.Fields[(string)kk.aivw()];
                    field.Left = (field.Left + global::w.EtcFunction.MmToTwips(offset.X));
                    field = section.Fields[(string)kk.aivw()];
                    field.Top = (field.Top + global::w.EtcFunction.MmToTwips(offset.Y));

                    // Only a positive Y offset is added to the caller's contentsOffset, in the
                    // unconverted millimetre value and not in twips. For example, 3 adds 3, and -2
                    // or 0 leaves it unchanged.
                    if (offset.Y > 0)
                    {
                        contentsOffset = (contentsOffset + offset.Y);
                    }
                }
            }

            //-> ロゴ画像
            if (ClinicSettings.IsShowClinicName_PostCard())
            {
                {
                    // When the setting is on, three detail fields move by the logo offset. When it
                    // is off, the same three fields are hidden and not moved at all.
                    System.Drawing.Point offset = ClinicSettings.GetOffset_PostCard_ClinicLogo();
                    {
                        C1.C1Report.Section section = report.Sections[C1.C1Report.SectionTypeEnum.Detail];
                        C1.C1Report.Field field = section.Fields[(string)kk.aiwr()];
                        field.Left = (field.Left + global::w.EtcFunction.MmToTwips(offset.X));
                        field = section.Fields[(string)kk.aiwr()];
                        field.Top = (field.Top + global::w.EtcFunction.MmToTwips(offset.Y));
                        field = section.Fields[(string)kk.aiws()];
                        field.Left = (field.Left + global::w.EtcFunction.MmToTwips(offset.X));
                        field = section.Fields[(string)kk.aiws()];
                        field.Top = (field.Top + global::w.EtcFunction.MmToTwips(offset.Y));

                        field = section.Fields[(string)kk.ahxb()];
                        field.Left = (field.Left + global::w.EtcFunction.MmToTwips(offset.X));
                        field = section.Fields[(string)kk.ahxb()];
                        field.Top = (field.Top + global::w.EtcFunction.MmToTwips(offset.Y));
                    }
                }
            }
            else
            {
                // 非表示
                {
                    C1.C1Report.Section section = report.Sections[C1.C1Report.SectionTypeEnum.Detail];
                    section.Fields[(string)kk.aiwr()].Visible = false;
                    section.Fields[(string)kk.aiws()].Visible = false;
                    section.Fields[(string)kk.ahxb()].Visible = false;
                }
            }
        }
        /// <summary>
        /// Chooses the text for the kk.aivp() detail field using SelectedDmType and the kk.aisz()
        /// column of SearchList's first row. Only that row is read, so one heading applies to every
        /// target. SetHeadingText writes the same field, so whichever of the two methods runs last
        /// decides what is printed.
        /// </summary>
        private void SetHeadingPhrase(C1.C1Report.C1Report report)
        {
            string heading = "";
            // 返却文字列
            {
                switch (SelectedDmType)
                {
                    case DmType.Normal:
                    case DmType.Unpaid:
                    case DmType.ListCustNo:
                    case DmType.ListKana:
                        {
                            // 見出し
                            report.Sections[C1.C1Report.SectionTypeEnum.Detail].Fields[(string)kk.aivp()].Calculated = false;
                            heading = "";
                            break;
                        }
                    case DmType.Filaria:
                        {
                            // If the kind matches neither value, the heading depends on whether
                            // the kk.aekc() column's text contains kk.aitm(): kk.aiwl() if it
                            // does, kk.xua() if it does not.
                            object kind = SearchList.Rows[0][(string)kk.aisz()];
                            // 犬フィラリア(.Equalsでは「Object型は許可されていない」エラー)
                            if (Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kk.aitr(), false)) || Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kk.aits(), false)))
                            {
                                // 錠剤、バトラー
                                heading = (string)kk.aiwk();
                                // かしら
                            }
                            else
                            {
                                string content = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(SearchList.Rows[0][(string)kk.aekc()]);
                                heading = (string)((content.Contains((string)kk.aitm())) ? kk.aiwl() : kk.xua());
                            }
                            break;
                        }
                    case DmType.Vaccine:
                        {
                            // ワクチン
                            if (SearchList.Rows[0][(string)kk.aisz()].Equals(kk.aitc()))
                            {
                                heading = (string)kk.aiwk();
                                // かしら
                            }
                            else
                            {
                                string content = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(SearchList.Rows[0][(string)kk.aekc()]);
                                heading = (string)((content.Contains((string)kk.aitm())) ? kk.aiwl() : kk.xua());
                            }
                            break;
                        }
                    case DmType.Nomi:
                        {
                            // ノミ
                            if (SearchList.Rows[0][(string)kk.aisz()].Equals(kk.aitk()))
                            {
                                heading = (string)kk.aiwk();
                                // かしら
                            }
                            else
                            {
                                string content = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(SearchList.Rows[0][(string)kk.aekc()]);
                                heading = (string)((content.Contains((string)kk.aitm())) ? kk.aiwl() : kk.xua());
                            }
                            break;
                        }
                    // Kyoken and KyokenIssueList share this branch. When the kind matches, the
                    // heading is kk.aiwm(); otherwise it is kk.aiwk().
                    case DmType.Kyoken:
                    case DmType.KyokenIssueList:
                        {
                            //狂犬
                            if (SearchList.Rows[0][(string)kk.aisz()].Equals(kk.aitd()))
                            {
                                heading = (string)kk.aiwm();
                                // 健康
                            }
                            else
                            {
                                heading = (string)kk.aiwk();
                                // かしら
                            }
                            break;
                        }
                    // The kind is checked against kk.ahfk() and kk.ymp() first, then against
                    // kinds[0], then against kinds[1]. A kind that matches none of them leaves the
                    // heading empty. Reaching kinds[1] when the array has fewer than two entries
                    // throws IndexOutOfRangeException. The text itself is built from a second call
                    // to ClinicSettings.c().
                    case DmType.PetKind:
                        {
                            //混合
                            string[] kinds = ClinicSettings.c();
                            object kind = SearchList.Rows[0][(string)kk.aisz()];
                            if (Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kk.ahfk(), false)) || Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kk.ymp(), false)))
                            {
                                heading = (string)kk.aiwn();
                            }
                            else if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(kind, kinds[0], false))
                            {
                                heading = kk.xua() + ClinicSettings.c()[0] + kk.aiwo();
                            }
                            else if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(kind, kinds[1], false))
                            {
                                heading = kk.xua() + ClinicSettings.c()[1] + kk.aiwo();
                            }
                            break;
                        }
                    // User1 to User5 keep the empty heading.
                    case DmType.User1:
                        {
                            break;
                        }
                    case DmType.User2:
                        {
                            break;
                        }
                    case DmType.User3:
                        {
                            break;
                        }
                    case DmType.User4:
                        {
                            break;
                        }
                    case DmType.User5:
                        {
                            break;
                        }
                }
                
                // Written after the switch for every type, so types with an empty heading also
                // clear whatever text the field held before.
                report.Sections[C1.C1Report.SectionTypeEnum.Detail].Fields[(string)kk.aivp()].Text = heading;
            }
        }
        /// <summary>
        /// report is passed by ref, but only the text and flag of its kk.aivw() field are changed.
        /// Every kk.aiwd() in the text is replaced with kk.aiwe(). Each kk.aiwf() is then replaced
        /// with a phrase for the current type, the result is wrapped in kk.xua() on both sides, and
        /// it is written to the field, which is marked Calculated.
        /// </summary>
        private void SetBodyText(ref C1.C1Report.C1Report report, string text)
        {
            {
                C1.C1Report.Section section = report.Sections[C1.C1Report.SectionTypeEnum.Detail];
                section.Fields[(string)kk.aivw()].Calculated = true;
                // This replacement runs before the per-type one, so the phrase inserted in place
                // of kk.aiwf() is never itself subject to the kk.aiwd() replacement.
                text = text.Replace((string)kk.aiwd(), (string)kk.aiwe());
                switch (SelectedDmType)
                {
                    case DmType.Normal:
                    case DmType.Unpaid:
                    case DmType.ListCustNo:
                    case DmType.ListKana:
                        {
                            // For these types the kk.aiwf() text is removed entirely rather than
                            // replaced with a phrase.
                            text = text.Replace((string)kk.aiwf(), "");
                            break;
                        }
                    case DmType.Filaria:
                        {
                            // Matching uses the same two values as the Filaria heading. A match
                            // puts kk.aiwg() in place of kk.aiwf(), and any other kind puts
                            // kk.aiwh().
                            object kind = SearchList.Rows[0][(string)kk.aisz()];
                            // 犬フィラリア(.Equalsでは「Object型は許可されていない」エラー)
                            if (Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kk.aitr(), false)) || Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kk.aits(), false)))
                            {
                                // 錠剤、バトラー
                                text = text.Replace((string)kk.aiwf(), (string)kk.aiwg());
                                // あき
                            }
                            else
                            {
                                text = text.Replace((string)kk.aiwf(), (string)kk.aiwh());
                            }
                            break;
                        }
                    case DmType.Vaccine:
                        {
                            // ワクチン
                            if (SearchList.Rows[0][(string)kk.aisz()].Equals(kk.aitc()))
                            {
                                text = text.Replace((string)kk.aiwf(), (string)kk.aiwg());
                                // あき
                            }
                            else
                            {
                                text = text.Replace((string)kk.aiwf(), (string)kk.aiwh());
                            }
                            break;
                        }
                    case DmType.Nomi:
                        {
                            // ノミ
                            if (SearchList.Rows[0][(string)kk.aisz()].Equals(kk.aitk()))
                            {
                                text = text.Replace((string)kk.aiwf(), (string)kk.aiwg());
                                // あき
                            }
                            else
                            {
                                text = text.Replace((string)kk.aiwf(), (string)kk.aiwh());
                            }
                            break;
                        }
                    case DmType.Kyoken:
                    case DmType.KyokenIssueList:
                        {
                            //狂犬
                            if (SearchList.Rows[0][(string)kk.aisz()].Equals(kk.aitd()))
                            {
                                text = text.Replace((string)kk.aiwf(), (string)kk.aiwi());
                                // お待たせしています
                            }
                            else
                            {
                                text = text.Replace((string)kk.aiwf(), (string)kk.aiwg());
                                // あき
                            }
                            break;
                        }
                    // kinds here comes from ClinicSettings.x(), not from the c() list that both
                    // heading methods use, so the heading and the body can match the kind against
                    // different lists. A kind that matches nothing leaves kk.aiwf() in the text
                    // unchanged.
                    case DmType.PetKind:
                        {
                            //混合
                            string[] kinds = ClinicSettings.x();
                            object kind = SearchList.Rows[0][(string)kk.aisz()];
                            if (Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kk.ahfk(), false)) || Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kk.ymp(), false)))
                            {
                                text = text.Replace((string)kk.aiwf(), (string)kk.aiwj());
                                // つづけて
                            }
                            else if (Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kinds[0], false)) || Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kinds[1], false)))
                            {
                                text = text.Replace((string)kk.aiwf(), (string)kk.aiwg());
                                // あき
                            }
                            break;
                        }
                    // User1 to User5, and any type without a case, leave kk.aiwf() in the text as
                    // it is.
                    case DmType.User1:
                        {
                            break;
                        }
                    case DmType.User2:
                        {
                            break;
                        }
                    case DmType.User3:
                        {
                            break;
                        }
                    case DmType.User4:
                        {
                            break;
                        }
                    case DmType.User5:
                        {
                            break;
                        }
                }
                
                // Every type goes through this wrapping, including the User types whose text was
                // not changed by the switch.
                text = kk.xua() + text + kk.xua();
                section.Fields[(string)kk.aivw()].Text = text;
            }
        }
        /// <summary>
        /// Chooses another heading for the same kk.aivp() field, using the same kind tests as
        /// SetHeadingPhrase but a separate set of texts from kk. Running both methods on one report
        /// leaves only the second method's result.
        /// </summary>
        private void SetHeadingText(C1.C1Report.C1Report report)
        {
            string heading = "";
            // 返却文字列
            {
                switch (SelectedDmType)
                {
                    case DmType.Normal:
                    case DmType.Unpaid:
                    case DmType.ListCustNo:
                    case DmType.ListKana:
                        {
                            // 見出し
                            report.Sections[C1.C1Report.SectionTypeEnum.Detail].Fields[(string)kk.aivp()].Calculated = false;
                            heading = "";
                            break;
                        }
                    case DmType.Filaria:
                        {
                            // 犬フィラリア
                            object kind = SearchList.Rows[0][(string)kk.aisz()];
                            if (Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kk.aitr(), false)) || Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kk.aits(), false)))
                            // 錠剤、バトラー
                            {
                                heading = (string)kk.aivj();
                            }
                            else
                            {
                                heading = (string)kk.aivk();
                            }
                            break;
                        }
                    case DmType.Vaccine:
                        {
                            // ワクチン
                            if (SearchList.Rows[0][(string)kk.aisz()].Equals(kk.aitc()))
                            {
                                heading = (string)kk.aivj();
                            }
                            else
                            {
                                heading = (string)kk.aivk();
                            }
                            break;
                        }
                    case DmType.Nomi:
                        {
                            // ノミ
                            if (SearchList.Rows[0][(string)kk.aisz()].Equals(kk.aitk()))
                            {
                                heading = (string)kk.aivj();
                            }
                            else
                            {
                                heading = (string)kk.aivk();
                            }
                            break;
                        }
                    case DmType.Kyoken:
                    case DmType.KyokenIssueList:
                        {
                            //狂犬
                            if (SearchList.Rows[0][(string)kk.aisz()].Equals(kk.aitd()))
                            {
                                heading = (string)kk.aivl();
                            }
                            else
                            {
                                heading = (string)kk.aivj();
                            }
                            break;
                        }
                    // The match order is kk.ahfk() or kk.ymp(), then kinds[0], then kinds[1]. A
                    // matched entry is put between kk.aivn() and kk.aivo(). A kind that matches
                    // none of them leaves the heading empty.
                    case DmType.PetKind:
                        {
                            //混合
                            string[] kinds = ClinicSettings.c();
                            object kind = SearchList.Rows[0][(string)kk.aisz()];
                            if (Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kk.ahfk(), false)) || Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(kind, kk.ymp(), false)))
                            {
                                heading = (string)kk.aivm();
                            }
                            else if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(kind, kinds[0], false))
                            {
                                heading = (kk.aivn() + ClinicSettings.c()[0] + kk.aivo());
                            }
                            else if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(kind, kinds[1], false))
                            {
                                heading = (kk.aivn() + ClinicSettings.c()[1] + kk.aivo());
                            }
                            break;
                        }
                    case DmType.User1:
                        {
                            break;
                        }
                    case DmType.User2:
                        {
                            break;
                        }
                    case DmType.User3:
                        {
                            break;
                        }
                    case DmType.User4:
                        {
                            break;
                        }
                    case DmType.User5:
                        {
                            break;
                        }
                }
                
                report.Sections[C1.C1Report.SectionTypeEnum.Detail].Fields[(string)kk.aivp()].Text = heading;
            }
        }
        /// <summary>
        /// Gives the title that DialogPrintSettingDm_End sets as ReportName. FileImport and PickUp
        /// have no case here, so they get an empty title even though they have their own writers.
        /// </summary>
        private string GetReportTitle()
        {
            string title = "";
            //--> 戻り値
            switch (SelectedDmType)
            {
                case DmType.Normal:
                    {
                        title = (string)kk.aivd();
                        break;
                    }
                case DmType.Filaria:
                    {
                        title = (string)kk.aiuy();
                        break;
                    }
                case DmType.Vaccine:
                    {
                        title = (string)kk.aiuz();
                        break;
                    }
                case DmType.Nomi:
                    {
                        title = (string)kk.aiva();
                        break;
                    }
                case DmType.Kyoken:
                case DmType.KyokenIssueList:
                    {
                        title = (string)kk.aivb();
                        break;
                    }
                case DmType.PetKind:
                    {
                        title = (string)kk.aivc();
                        break;
                    }
                case DmType.Unpaid:
                    {
                        title = (string)kk.aelo();
                        break;
                    }
                case DmType.User1:
                case DmType.User2:
                case DmType.User3:
                case DmType.User4:
                case DmType.User5:
                    {
                        // User titles are the only place in this file that checks the row count.
                        // With rows present, the title is the kk.aive() cell of the first row
                        // followed by kk.aivf(). With no rows, kk.airf() replaces the cell.
                        // ConcatenateObject joins the two parts before ToString.
                        title = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Microsoft.VisualBasic.CompilerServices.Operators.ConcatenateObject(((SearchList.Rows.Count > 0) ? SearchList.Rows[0][(string)kk.aive()] : kk.airf()), kk.aivf()));
                        break;
                    }
                case DmType.ListCustNo:
                    {
                        title = (string)kk.aivg();
                        break;
                    }
                case DmType.ListKana:
                    {
                        title = (string)kk.aivh();
                        break;
                    }
            }
            return title;
        }
        /// <summary>
        /// Runs the text writer for the current type, always passing the text and the table on
        /// unchanged. Kyoken and KyokenIssueList share one writer, and FileImport reuses the Normal
        /// writer. This differs from SetupByDmType, which sends FileImport and PickUp to the User
        /// setup.
        /// </summary>
        private void WriteDmText(string text, System.Data.DataTable table)
        {
            switch (SelectedDmType)
            {
                case DmType.Normal:
                    {
                        WriteDmText_Normal(text, table);
                        break;
                    }
                case DmType.Filaria:
                    {
                        WriteDmText_Filaria(text, table);
                        break;
                    }
                case DmType.Vaccine:
                    {
                        WriteDmText_Vaccine(text, table);
                        break;
                    }
                case DmType.Nomi:
                    {
                        WriteDmText_Nomi(text, table);
                        break;
                    }
                case DmType.Kyoken:
                case DmType.KyokenIssueList:
                    {
                        WriteDmText_Kyoken(text, table);
                        break;
                    }
                case DmType.PetKind:
                    {
                        WriteDmText_PetKind(text, table);
                        break;
                    }
                case DmType.Unpaid:
                    {
                        WriteDmText_Unpaid(text, table);
                        break;
                    }
                case DmType.User1:
                case DmType.User2:
                case DmType.User3:
                case DmType.User4:
                case DmType.User5:
                    {
                        WriteDmText_User(text, table);
                        break;
                    }
                case DmType.ListCustNo:
                    {
                        WriteDmText_ListCustNo(text, table);
                        break;
                    }
                case DmType.ListKana:
                    {
                        WriteDmText_ListKana(text, table);
                        break;
                    }
                case DmType.FileImport:
                    {
                        WriteDmText_Normal(text, table);
                        break;
                    }
                // GetDmText_NormalTypeと同じ
                case DmType.PickUp:
                    {
                        // 品切れ商品リスト
                        WriteDmText_PickUp(text, table);
                        break;
                    }
            }
        }
        /// <summary>
        /// Maps weight classes 0 to 4 to five names from kk. Any other value, whether negative or
        /// above 4, gets kk.ablp(). For example, 7 gives kk.ablp().
        /// </summary>
        private string GetWeightClassName(int weightClass)
        {
            // 体重区分
            string name = "";
            switch (weightClass)
            {
                case 0:
                    {
                        name = (string)kk.ykm();
                        break;
                    }
                case 1:
                    {
                        name = (string)kk.ykn();
                        break;
                    }
                case 2:
                    {
                        name = (string)kk.yko();
                        break;
                    }
                case 3:
                    {
                        name = (string)kk.ykp();
                        break;
                    }
                case 4:
                    {
                        name = (string)kk.ykq();
                        break;
                    }
                default:
                    {
                        name = (string)kk.ablp();
                        break;
                    }
            }

            //--> 戻り値
            string result = name;
            return result;
        }
        /// <summary>
        /// 0 gives an empty string, and 1, 2 and 3 each give their own text. Because there is no
        /// default case, any other value, such as -1 or 4, also returns an empty string.
        /// </summary>
        private string GetSpecialSpeedText(int speed)
        {
            // 特別な感染力
            string text = "";
            switch (speed)
            {
                case 0:
                    {
                        text = "";
                        break;
                    }
                // 大,中,小
                case 1:
                    {
                        text = (string)kk.aauz();
                        break;
                    }
                case 2:
                    {
                        text = (string)kk.abln();
                        break;
                    }
                case 3:
                    {
                        text = (string)kk.ablo();
                        break;
                    }
            }

            //--> 戻り値
            string result = text;
            return result;
        }
        /// <summary>
        /// DialogPrintSettingDm_End calls this directly after WriteDmText with the same text and
        /// table. The two switches route each type to writers of the same name, so a new type needs
        /// a case in both.
        /// </summary>
        private void WriteDmDetail(string text, System.Data.DataTable table)
        {
            switch (SelectedDmType)
            {
                case DmType.Normal:
                    {
                        WriteDmDetail_Normal(text, table);
                        break;
                    }
                case DmType.Filaria:
                    {
                        WriteDmDetail_Filaria(text, table);
                        break;
                    }
                case DmType.Vaccine:
                    {
                        WriteDmDetail_Vaccine(text, table);
                        break;
                    }
                case DmType.Nomi:
                    {
                        WriteDmDetail_Nomi(text, table);
                        break;
                    }
                case DmType.Kyoken:
                case DmType.KyokenIssueList:
                    {
                        WriteDmDetail_Kyoken(text, table);
                        break;
                    }
                case DmType.PetKind:
                    {
                        WriteDmDetail_PetKind(text, table);
                        break;
                    }
                case DmType.Unpaid:
                    {
                        WriteDmDetail_Unpaid(text, table);
                        break;
                    }
                case DmType.User1:
                case DmType.User2:
                case DmType.User3:
                case DmType.User4:
                case DmType.User5:
                    {
                        WriteDmDetail_User(text, table);
                        break;
                    }
                case DmType.ListCustNo:
                    {
                        WriteDmDetail_ListCustNo(text, table);
                        break;
                    }
                case DmType.ListKana:
                    {
                        WriteDmDetail_ListKana(text, table);
                        break;
                    }
                case DmType.FileImport:
                    {
                        WriteDmDetail_Normal(text, table);
                        break;
                    }
                case DmType.PickUp:
                    {
                        // 品切れ商品リスト
                        WriteDmDetail_PickUp(text, table);
                        break;
                    }
            }
        }
    }
}
