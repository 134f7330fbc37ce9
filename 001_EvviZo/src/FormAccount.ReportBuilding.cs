/*
 * Builds, styles and prints billing reports for the account form, and handles several side tasks
 * of that form. Report data gets a comment column taken from the first row's names. A signed
 * balance is split into an offset and a remaining amount with a matching label. get_report loads a
 * report through a(kid, seikyu_rec) and shows or hides its header logo, c runs kyd and then writes
 * a label-styling script onto the Detail section, and F applies printer settings read from an ini
 * section and prints. Other methods build a time-stamped file name, confirm leaving, open an
 * insurance dialog, start an external program at a computed screen position and write log text to
 * time-stamped files, with AppendLog filling the shared _debugLog buffer and FlushLog writing it
 * out and clearing it.
 */
using C1.C1Report;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;
using cls_Glb = global::w.ClinicSettings;

namespace EvviZo
{
    public partial class FormAccount : Form
    {

        /// <summary>
        /// Adds a string column val_com to InsertTable and writes one shared value into every row.
        /// With carryover true the value is built from the first row's fam and gnam, each put in 〔〕
        /// only when non-empty: fam "A" and gnam "" give "〔A〕", and both empty give "". With
        /// carryover false every row gets "".
        /// </summary>
        private void a(DataSet_Account_2 ds, DataTable InsertTable, bool carryover)
        {
            // DataTable.Columns.Add throws if a column named val_com already exists, so this
            // method can run only once per table.
            InsertTable.Columns.Add("val_com", Type.GetType("System.String"));

            string val_com = "";
            if (carryover == true)
            {
                // The names come only from row 0, so an empty table throws here when carryover is
                // true; with carryover false an empty table just gets the new column.
                DataRow dr = InsertTable.Rows[0];
                string fam;
                // A DBNull field becomes "", so it is left out by the wrapping below.
                if (!Information.IsDBNull(dr["fam"]))
                    fam = Conversions.ToString(dr["fam"]);
                else
                    fam = "";

                string gnam;
                if (!Information.IsDBNull(dr["gnam"]))
                    gnam = Conversions.ToString(dr["gnam"]);
                else
                    gnam = "";

                string fam_str, gnam_str;
                if (fam != "")
                    fam_str = "〔" + fam + "〕";
                else
                    fam_str = "";
                if (gnam != "")
                    gnam_str = "〔" + gnam + "〕";
                else
                    gnam_str = "";

                val_com = fam_str + gnam_str;
            }
            else
                val_com = "";

            // Rows after the first also get the first row's names, so every row carries the same
            // text.
            foreach (DataRow dr in InsertTable.Rows)
            {
                dr["val_com"] = val_com;
            }
        }

        /// <summary>
        /// Splits the signed balance SaKngk into an offset m相殺額 and an amount after offset m相殺後入金額,
        /// picks the label val_pay_com, and lowers kxk by the offset. All amounts are passed by ref
        /// and changed in place. A negative balance is offset in full when KK_DIV is true;
        /// otherwise a non-negative KK_WARI_GENGAKU_2 caps the offset, while a negative one lets
        /// the full amount through. Example with KK_DIV false: SaKngk -500 and cap 200 give m相殺額
        /// 200, SaKngk -300 and m相殺後入金額 -200; a cap of 800 gives 500, 0 and -500.
        /// </summary>
        private void a(ref decimal SaKngk,
                       bool KK_DIV,
                       decimal KK_WARI_GENGAKU_2,
                       ref string val_pay_com,
                       ref decimal m相殺額, ref decimal m相殺後入金額)
        {

            // In carry-over mode the label is always "繰り", while the other branch picks a title by
            // the sign of the balance; the negative and positive cases compute the same amounts in
            // both branches.
            if (cls_Glb.IsCarryOver())
            {
                val_pay_com = "繰り";

                if (SaKngk < 0)
                {
                    // Here m相殺後入金額 keeps the negative balance itself, while the else path below
                    // writes the negated offset, which gives the same number only when the whole
                    // balance is offset.
                    if (KK_DIV == true)
                    {
                        m相殺後入金額 = SaKngk;
                        m相殺額 = Math.Abs(SaKngk);
                        SaKngk = 0;
                    }
                    else
                    {
                        if (KK_WARI_GENGAKU_2 >= 0)
                        {
                            // The cap is used only when it is below the absolute balance; an equal
                            // cap, such as 200 against -200, takes the else path and clears the
                            // balance.
                            if (KK_WARI_GENGAKU_2 < Math.Abs(SaKngk))
                            {
                                m相殺額 = KK_WARI_GENGAKU_2;
                                SaKngk += m相殺額;
                            }
                            else
                            {
                                m相殺額 = Math.Abs(SaKngk);
                                SaKngk = 0;
                            }
                        }
                        else
                        {
                            m相殺額 = Math.Abs(SaKngk);
                            SaKngk = 0;
                        }
                        m相殺後入金額 = -1 * m相殺額;
                    }
                }
                else if (SaKngk > 0)
                {
                    // A positive balance moves wholly into m相殺後入金額, and m相殺額 keeps whatever value
                    // the caller passed in.
                    m相殺後入金額 = SaKngk; SaKngk = 0;
                }
                else
                {
                    // Only the carry-over branch resets m相殺額 for a zero balance; the branch below
                    // leaves it as passed in.
                    m相殺額 = 0;
                    m相殺後入金額 = 0;
                }

                // kxk is lowered only when both it and the offset are positive: kxk 1000 with
                // offset 200 leaves 800, and with offset 1200 leaves -200. In the positive-balance
                // case the offset used here is the caller's value of m相殺額.
                if (kxk > 0)
                {
                    if (m相殺額 > 0)
                    {
                        kxk -= m相殺額;
                    }
                }
            }
            else
            {
                // Outside carry-over mode a negative balance gets the deposit title and a positive
                // one the unpaid title.
                if (SaKngk < 0)
                {
                    val_pay_com = cls_Glb.GetDepositTitle();
                    if (KK_DIV == true)
                    {
                        m相殺後入金額 = SaKngk;
                        m相殺額 = Math.Abs(SaKngk);
                        SaKngk = 0;
                    }
                    else
                    {
                        if (KK_WARI_GENGAKU_2 >= 0)
                        {
                            if (KK_WARI_GENGAKU_2 < Math.Abs(SaKngk))
                            {
                                m相殺額 = KK_WARI_GENGAKU_2;
                                SaKngk += m相殺額;
                            }
                            else
                            {
                                m相殺額 = Math.Abs(SaKngk);
                                SaKngk = 0;
                            }
                        }
                        else
                        {
                            m相殺額 = Math.Abs(SaKngk);
                            SaKngk = 0;
                        }
                        m相殺後入金額 = -1 * m相殺額;
                    }
                }
                else if (SaKngk > 0)
                {
                    val_pay_com = cls_Glb.GetUnpaidTitle();
                    m相殺後入金額 = SaKngk;
                    SaKngk = 0;
                }
                else
                {
                    // For a zero balance the title depends on kxa: above zero chooses the unpaid
                    // title, and zero or less chooses the deposit title.
                    if (kxa > 0)
                    {
                        val_pay_com = cls_Glb.GetUnpaidTitle();
                    }
                    else
                    {
                        val_pay_com = cls_Glb.GetDepositTitle();
                    }
                    m相殺後入金額 = 0;
                }

                if (kxk > 0)
                {
                    if (m相殺額 > 0)
                    {
                        kxk -= m相殺額;
                    }
                };
            };
        }

        /// <summary>
        /// kyd receives the report by reference, so SetLabelScript acts on whatever instance the
        /// variable holds after kyd returns; the label script is written last and replaces any
        /// Detail OnPrint value set before it.
        /// </summary>
        private void c(C1Report oRpt)
        {
            kyd(ref oRpt);
            SetLabelScript(oRpt);
        }

        /// <summary>
        /// Builds one script string that sets the color, text and alignment of every label field.
        /// All labels share the color from cls_Glb.GetHighlightColor(). The first group targets page section 0
        /// and the second targets section kvo.
        /// </summary>
        private void SetLabelScript(C1Report oRpt)
        {
            string IrohaSetting = "";

            // For instance R 255, G 128 and B 0 give "&H00FF8000".
            Color cl = cls_Glb.GetHighlightColor();
            // The color is written as "&H00" followed by the R, G and B channels as two-digit
            // hexadecimal numbers in that order.
            string dr = "&H00" + cl.R.ToString("X2")
                        + cl.G.ToString("X2")
                        + cl.B.ToString("X2");
            IrohaSetting += "apSectionPage=" + "0" + ";";
            // Each label gets the same entries in order: name, fore color, text, then
            // apFieldAlignment=1; texts are fixed captions, and several labels get an empty text.
            IrohaSetting += "apFieldName=値引消費税_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "値引消費税(数値)" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=消費税計_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "消費税計(数値)" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=税込額計_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "税込額計(数値)" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=ご請求額_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "ご請求額" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=合計_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "総額(円)" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=値引額_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "値引額" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=小計_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "小計" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=消費税直_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "消費税(数値)" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=税込額直_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "税込金額" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=項目Ｎｏ_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "項目No" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=項目名_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "項目名" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=単価_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "単価" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=数量_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "数量" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=金額_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "金額" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=税_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "税" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=項目No_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "項目No" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=項目名直_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "項目名" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=単価直_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "単価" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=数量直_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "数量" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=金額直_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "金額" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=税直_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "税" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            // The last entry of each group ends after its text, with no apFieldAlignment entry.
            IrohaSetting += "apFieldName=ページ_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "" + ";";

            // kvo is concatenated as it stands, so its string form becomes the section value of
            // the second group.
            IrohaSetting += "apSectionPage=" + kvo + ";";
            IrohaSetting += "apFieldName=顧客ＩＤ_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "顧客ID" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=顧客名_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=備考_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=ご請求額２_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "ご請求額" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=作成日_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "作成日" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=項目名２_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=前回請求額_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "前回請求額" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=入金額_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "入金額" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=繰越額_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "繰越額" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=合計請求額_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "合計請求額" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=合計請求額２_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "合計請求額" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=ご入金額_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "ご入金額" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=請求日_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "請求日" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=請求先郵便番号_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=請求住所_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=請求先情報_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "" + ";";
            IrohaSetting += "apFieldAlignment=1;";
            IrohaSetting += "apFieldName=口座情報_ラベル" + ";" + "apFieldForeColor=" + dr + ";" + "apFieldText=" + "お支払先" + ";";

            // The whole string goes into this one property, so it replaces any earlier Detail
            // OnPrint value.
            oRpt.Sections.Detail.OnPrint = IrohaSetting;


        }

        /// <summary>
        /// Builds a file name from the current time, kid and do_edano. The time is formatted as 12
        /// digits yyMMddHHmmss, and Substring(0, 8) keeps the first eight, yyMMddHH. Example: kid
        /// "12-34" and do_edano 3 give the stamp, "_", its first eight digits, then "_1234_3". A
        /// null kid throws inside the try, which shows a warning and returns "".
        /// </summary>
        private string a(string kid,
                         int do_edano)
        {
            string ret = "";
            DateTime dt1 = DateAndTime.Now;
            string dtstr = dt1.ToString("yyMMddHHmmss");

            try
            {
                ret = dtstr;
                ret += "_";
                ret += dtstr.Substring(0, 8);
                ret += "_";
                ret += kid.Replace("-", "");
                ret += "_";
                ret += do_edano.ToString();
            }
            catch (Exception ex)
            {
                MessageBox.Show("ファイル名保存に失敗しました。\r\n" + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                ret = "";
            }
            return ret;
        }

        /// <summary>
        /// Loads the report through a(kid, seikyu_rec) and then sets the page header field
        /// Picture1: a non-empty logopath shows the image scaled, and an empty one hides the field.
        /// A null logopath is not equal to "" and so takes the logo branch.
        /// </summary>
        internal C1Report get_report(string kid,
                                     cls_seikyu_select_sql.CLS_SEIKYU_ITEMS seikyu_rec,
                                     string logopath)
        {

            C1Report oRpt = null;
            try
            {

                oRpt = a(kid, seikyu_rec);
                if (logopath != "")
                {
                    C1.C1Report.Section sPgH = oRpt.Sections["PageHeader"];
                    sPgH.Fields["Picture1"].Visible = true;
                    sPgH.Fields["Picture1"].PictureScale = C1.C1Report.PictureScaleEnum.Scale;
                    {
                        var withBlock = sPgH.Fields["Picture1"];
                        using (Bitmap logobmp = cls_common.bmp_select(logopath))
                        {
                            // The clone is made before the using block disposes the loaded bitmap,
                            // so the report holds its own copy that stays valid after disposal.
                            withBlock.Picture = (Bitmap)logobmp.Clone();
                        }
                    }
                    sPgH = null;
                }
                else
                {
                    oRpt.Sections["PageHeader"].Fields["Picture1"].Visible = false;
                }
            }
            catch (Exception ex)
            {
                // Callers get a plain Exception with only the original message; the original
                // exception type and stack trace are not passed on, and no report is returned.
                throw new Exception(ex.Message);
            }
            return oRpt;
        }

        /// <summary>
        /// Sends the report to the printer described in ini section cls_Const.pl. If
        /// os_create_DEVMODE returns a pointer, that device mode sets both page and printer
        /// settings; otherwise paper size, paper source, orientation and color come from the ini
        /// values one by one. Margins from GetReportMargins are then set on both settings objects
        /// and the report prints, and any error shows a warning instead of being thrown.
        /// </summary>
        private void F(C1Report oRpt)
        {
            string ps = cls_Const.pl;
            string pname;
            pname = cls_ini.get(ps, cls_ini.REG_NAME_PRINTERNAME, "");
            string papername = cls_ini.get(ps, cls_ini.REG_NAME_PAPERNAME, "");
            string psource = cls_ini.get(ps, cls_ini.REG_NAME_SOURCENAME, "");
            // When the key is missing the default is const_Landscape, which makes the comparison
            // below true, so a missing setting prints landscape; color works the same way with
            // const_Color.
            string fland = cls_ini.get(ps, cls_ini.REG_NAME_LANDSCAPE, cls_Glb.const_Landscape);
            string fcolor = cls_ini.get(ps, cls_ini.REG_NAME_COLOR, cls_Glb.const_Color);
            // Read before any settings are replaced below, since the replaced settings carry their
            // own copy count.
            bool printcopy_2 = oRpt.Document.PrinterSettings.Copies >= 2;

            string c_LOGGING = cls_Const.w4;
            IntPtr ptrDevMode = IntPtr.Zero;
            try
            {
                cls_common.os_Logging_append_debug_log(cls_Glb.const_RenewaSigaiSosin890);
                var pd = oRpt.Document;
                pd.PrinterSettings.PrinterName = pname;
                ptrDevMode = cls_common.os_create_DEVMODE(pname, c_LOGGING);
                // A zero pointer means no device mode was produced, and the code falls back to
                // matching names from the ini.
                if (ptrDevMode != IntPtr.Zero)
                {

                    pd.DefaultPageSettings.SetHdevmode(ptrDevMode);
                    pd.PrinterSettings.SetHdevmode(ptrDevMode);

                }
                else
                {

                    var prnSettings = pd.DefaultPageSettings.PrinterSettings;
                    var ps用紙名 = papername;
                    List<PaperSize> ps用紙サイズPapers = new List<PaperSize>();
                    foreach (PaperSize ps用紙サイズPaper in prnSettings.PaperSizes)
                    {
                        ps用紙サイズPapers.Add(ps用紙サイズPaper);
                    }
                    // The first paper whose name equals the ini name wins; with no match the
                    // printer's default paper stays.
                    for (int i_ps用紙サイズ = 0, loopTo = ps用紙サイズPapers.Count - 1; i_ps用紙サイズ <= loopTo; i_ps用紙サイズ++)
                    {
                        var ps用紙サイズ = ps用紙サイズPapers[i_ps用紙サイズ];
                        if (ps用紙サイズ.PaperName == ps用紙名)
                        {
                            pd.DefaultPageSettings.PaperSize = ps用紙サイズ;
                            break;
                        }
                    }
                    var ps給紙方法名 = psource;
                    int i_給紙方法;
                    // Paper sources are matched the same way by SourceName, first match wins.
                    for (int _i_給紙方法 = 0, loopTo1 = prnSettings.PaperSources.Count - 1; _i_給紙方法 <= loopTo1; _i_給紙方法++)
                    {
                        i_給紙方法 = _i_給紙方法;
                        if (prnSettings.PaperSources[i_給紙方法].SourceName == ps給紙方法名)
                        {
                            pd.DefaultPageSettings.PaperSource = prnSettings.PaperSources[i_給紙方法];
                            break;
                        }
                    }
                    pd.DefaultPageSettings.Landscape = fland == cls_Glb.const_Landscape;
                    pd.DefaultPageSettings.Color = fcolor == cls_Glb.const_Color;

                    pd.DefaultPageSettings.PrinterSettings = prnSettings;
                    pd.PrinterSettings = prnSettings;
                }
                Margins margins = GetReportMargins(pd, oRpt);
                pd.DefaultPageSettings.Margins = margins;
                pd.PrinterSettings.DefaultPageSettings.Margins = margins;
                // Any original count of 2 or more becomes exactly 2; a count of 1 leaves whatever
                // the new settings hold.
                if (printcopy_2)
                {
                    pd.PrinterSettings.Copies = 2;
                }
                pd.Print();
            }
            catch (Exception ex)
            {
                MessageBox.Show(cls_Glb.const_RenewaSsLogFolderGenzaiHozonchu + ex.Message, cls_Glb.const_RenewaSsLogFolderGenArea + cls_Glb.const_RenewaSigaiSosin890, MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            finally
            {
                // Runs after success or failure, so the device-mode memory is released and the
                // cursor reset in every case.
                if (ptrDevMode != IntPtr.Zero)
                {
                    Marshal.FreeHGlobal(ptrDevMode);
                }
                Cursor = Cursors.Default;
            }

        }

        /// <summary>
        /// Runs only in mode kum 2. kxy stays true while ClosePopups runs and is cleared in finally, even
        /// if ClosePopups throws.
        /// </summary>
        internal void wnv()
        {
            if (kum == 2)
            {
                kxy = true;
                try
                {
                    ClosePopups();
                }
                catch (Exception ex)
                {
                    // Errors are shown and not rethrown, and finally still clears kxy.
                    MessageBox.Show(ex.Message);
                }
                finally
                {
                    kxy = false;
                }
            }
        }

        /// <summary>
        /// Returns true at once unless kum is 1 and kxm is true; then a Yes/No box with No as
        /// default asks first, and only Yes returns true. Yes also clears kxm, so a second call in
        /// the same state returns true without asking.
        /// </summary>
        internal bool ConfirmLeave()
        {
            bool ret = false;
            if (kum == 1 && kxm == true)
            {
                string custid_str = "対象顧客:" + kub.c + "\r\n";
                if (MessageBox.Show(custid_str + cls_Glb.const_RenewaSsInsert, cls_Glb.const_RenewaSsSousin, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) == DialogResult.Yes)
                {
                    kxm = false;
                    ret = true;
                }
                else
                {
                    ret = false;
                }
            }
            else
            {
                ret = true;
            }
            return ret;
        }

        /// <summary>
        /// Opens the insurance calculation dialog. The daily limit from msg3 is used only for the
        /// guideline method, with an inpatient count of 0 or 1, and only when msg3 passes IsNumeric.
        /// Otherwise it stays 0.
        /// </summary>
        private void pbx_ins_payment_detail_MouseClick(object sender, MouseEventArgs e)
        {

            try
            {
                decimal ins_upper_limit = new decimal(GetInsuranceShare());

                decimal ins_upper_limit_byday_2 = 0;
                if (_specIns.method == cls_Ins.const_InsMethod_guideline_Rule && _specIns.inpatient_count <= 1 && IsNumeric(_specIns.msg3))
                {
                    ins_upper_limit_byday_2 = Conversions.ToDecimal(_specIns.msg3);
                }

                string type_warimodoshi = _specIns.ins_plancode;
                // Only the first character of the plan code chooses the rule; an empty or null
                // code throws here and ends in the warning box, so no dialog opens.
                var type_warimodoshistr = type_warimodoshi.Substring(0, 1);
                int ins_payment_max_byday = 0;
                switch (type_warimodoshistr)
                {
                    // Only the two benefit-based rule letters get a per-day maximum from
                    // GetInsPaymentMaxByDay; any other letter passes 0.
                    case var rule when rule == cls_Ins.const_BenefitBasedRule_NYUUIN || rule == cls_Ins.const_BenefitBasedRule_SYUUIN:
                        ins_payment_max_byday = cls_Glb.GetInsPaymentMaxByDay(_specIns.ins_plancode, kth, kti, ktj);
                        break;

                    default:
                        ins_payment_max_byday = 0;
                        break;
                }

                // ShowDialog with this as owner blocks until the dialog closes.
                var f = new DialogInsCalcResult(type_warimodoshistr, _coverageRate, _detailSubtotal, _discountAmount, ins_upper_limit, ins_upper_limit_byday_2, ins_payment_max_byday);
                f.ShowDialog(this);
            }
            catch (Exception ex)
            {
                MessageBox.Show(cls_Glb.const_RenewaSsInsCutsol + ex.Message, cls_Glb.const_vbInformation, MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }

        }

        /// <summary>
        /// Passes the payback withdrawal amount to cls_common.a with kind and edano set to -1, mf
        /// from kuc and empty strings for the five text arguments. Every exception is swallowed, so
        /// a failure in the conversion or in the call shows no message.
        /// </summary>
        internal void wno()
        {
            try
            {
                int kind = -1;
                string mf = kuc.mf;
                int edano = -1;
                decimal amount = new decimal(ToInteger(_tbx_payback_withdrawal_amount.Text));
                cls_common.a(kind, mf, edano, "", "", "", "", "", amount);
            }
            catch (Exception)
            {
            }
        }


        /// <summary>
        /// Starts the program at const_Shiwake7Exe plus cls_Const.s, passing two fixed settings, a
        /// screen position and Dengon, and waits for it to exit. The position starts at
        /// MDIParentStart's right edge and top.
        /// </summary>
        private void T(string Dengon)
        {
            try
            {
                int myX = My.MyProject.Forms.MDIParentStart.Right;
                int myY = My.MyProject.Forms.MDIParentStart.Top;
                Screen scrn = System.Windows.Forms.Screen.FromControl(this);
                // If the parent's right edge plus kya would pass the screen's right bound, x
                // becomes the parent's right edge minus kya; otherwise x is adjusted by OS
                // version.
                if (myX + kya > scrn.Bounds.Right)
                {
                    myX = My.MyProject.Forms.MDIParentStart.Right - kya;
                }
                else
                {
                    // Major 6 adds FrameBorderSize.Width + 1 and major 10 subtracts Width - 3;
                    // every other major leaves x unchanged. With a border width of 8, major 6
                    // gives +9 and major 10 gives -5.
                    switch (Environment.OSVersion.Version.Major - 6)
                    {
                        case 0:
                            {
                                myX += SystemInformation.FrameBorderSize.Width + 1;
                                break;
                            }
                        case 1:
                            {
                                break;
                            }
                        case 2:
                            {
                                break;
                            }
                        case 3:
                            {
                                break;
                            }
                        case 4:
                            {
                                myX -= SystemInformation.FrameBorderSize.Width - 3;
                                break;
                            }
                    }
                }
                // The file kyb is removed first if present, so no earlier file of that name exists
                // when the program starts.
                if (File.Exists(kyb))
                {
                    cls_common.os_DeleteFile_force(kyb);
                }
                using (var pg = new Process())
                {
                    pg.StartInfo.FileName = cls_Glb.const_Shiwake7Exe + cls_Const.s;
                    string cintei_aaa_bbb_make_nuri = cls_Glb.const_RenewaAaaBbbMakeNuri;
                    string cintei_aaa_bbb_mikan_nuri = cls_Glb.const_RenewaAaaBbbMikanNuri;
                    string pos = Conversions.ToString(myX) + cls_Glb.const_Shiwake7ParamConn + Conversions.ToString(myY);
                    string param = Dengon;
                    // Each argument is followed by cls_Const.cl, with one more before the first,
                    // in a fixed order: make setting, mikan setting, position, message;
                    // string.Concat on this object just returns its text.
                    object str = cls_Const.cl + cintei_aaa_bbb_make_nuri + cls_Const.cl + cintei_aaa_bbb_mikan_nuri + cls_Const.cl + pos + cls_Const.cl + param + cls_Const.cl;
                    pg.StartInfo.Arguments = string.Concat(str);
                    pg.Start();
                    // WaitForExit blocks the calling thread, and so the form, until the program
                    // ends.
                    pg.WaitForExit();
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(cls_Glb.const_RenewaSsErrOsErrorRenewaHimoto + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }

        /// <summary>
        /// Same position logic, file removal and launch as T, with two extra arguments after
        /// Dengon: the data subdirectory and file name joined by const_Shiwake7ParamConn, and
        /// data_12 with each "&lt;br&gt;" replaced.
        /// </summary>
        private void LaunchWithData(string Dengon,
                       string data_subdir,
                       string data_filename,
                       string data_12)
        {
            try
            {
                int myX = My.MyProject.Forms.MDIParentStart.Right;
                int myY = My.MyProject.Forms.MDIParentStart.Top;
                Screen scrn = System.Windows.Forms.Screen.FromControl(this);
                if (myX + kya > scrn.Bounds.Right)
                {
                    myX = My.MyProject.Forms.MDIParentStart.Right - kya;
                }
                else
                {
                    switch (Environment.OSVersion.Version.Major - 6)
                    {
                        case 0:
                            {
                                myX += SystemInformation.FrameBorderSize.Width + 1;
                                break;
                            }
                        case 1:
                            {
                                break;
                            }
                        case 2:
                            {
                                break;
                            }
                        case 3:
                            {
                                break;
                            }
                        case 4:
                            {
                                myX -= SystemInformation.FrameBorderSize.Width - 3;
                                break;
                            }
                    }
                }
                if (File.Exists(kyb))
                {
                    cls_common.os_DeleteFile_force(kyb);
                }
                using (var pg = new Process())
                {
                    pg.StartInfo.FileName = cls_Glb.const_Shiwake7Exe + cls_Const.s;
                    string cintei_aaa_bbb_make_nuri = cls_Glb.const_RenewaAaaBbbMakeNuri;
                    string cintei_aaa_bbb_mikan_nuri = cls_Glb.const_RenewaAaaBbbMikanNuri;
                    string pos = Conversions.ToString(myX) + cls_Glb.const_Shiwake7ParamConn + Conversions.ToString(myY);
                    string param1 = Dengon;
                    string param2 = data_subdir + cls_Glb.const_Shiwake7ParamConn + data_filename;
                    // "\\r\\n" is the four literal characters backslash, r, backslash, n, not a
                    // line break, so "a<br>b" becomes a\r\nb as plain text; a null data_12 throws
                    // and ends in the warning box.
                    string param3 = data_12.Replace("<br>", "\\r\\n");
                    object str = cls_Const.cl + cintei_aaa_bbb_make_nuri + cls_Const.cl + cintei_aaa_bbb_mikan_nuri + cls_Const.cl + pos + cls_Const.cl + param1 + cls_Const.cl + param2 + cls_Const.cl + param3 + cls_Const.cl;
                    pg.StartInfo.Arguments = string.Concat(str);
                    pg.Start();
                    pg.WaitForExit();
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(cls_Glb.const_RenewaSsErrOsErrorRenewaHimoto + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }

        /// <summary>
        /// Writes text to a new file named by the current time, holding a blank line, a date line,
        /// the text and cls_Const.REC_END. If writing fails it retries once under another name, and
        /// a second failure is dropped without any message.
        /// </summary>
        private void WriteLog(string text)
        {

            DateTime sday = DateAndTime.Now;
            string save_dir_temp = System.Reflection.Assembly.GetExecutingAssembly().Location;
            // The first GetDirectoryName gives the assembly's folder and the second its parent;
            // Dir_Log is joined by plain string concatenation, not Path.Combine.
            string save_dir = Path.GetDirectoryName(Path.GetDirectoryName(save_dir_temp)) + cls_Const.Dir_Log;
            string save_filename = save_dir + cls_Const.s + sday.ToString(cls_Const.ymdhms) + cls_Const.txt;

            try
            {
                if (Directory.Exists(save_dir) != true)
                {
                    Directory.CreateDirectory(save_dir);
                }
                // StreamWriter with a path overwrites an existing file, so two calls that format
                // to the same time name share one file and the later text replaces the earlier.
                using (var MyFile = new StreamWriter(save_filename))
                {
                    MyFile.WriteLine("");
                    MyFile.WriteLine(sday.ToString(cls_Const.yMd) + cls_Const.sHms);
                    MyFile.WriteLine(text);
                    MyFile.WriteLine(cls_Const.REC_END);
                    MyFile.Close();
                }
            }
            catch (Exception ex)
            {
                try
                {
                    // The retry name puts cls_Const.sHms before the extension text, and Replace
                    // changes every occurrence of cls_Const.txt in the full path; the retry's date
                    // line also uses yMdHms instead of yMd.
                    save_filename = save_filename.Replace(cls_Const.txt, cls_Const.sHms + cls_Const.txt);

                    using (var MyFile = new StreamWriter(save_filename))
                    {
                        MyFile.WriteLine("");
                        MyFile.WriteLine(sday.ToString(cls_Const.yMdHms) + cls_Const.sHms);
                        MyFile.WriteLine(text);
                        MyFile.WriteLine(cls_Const.REC_END);
                        MyFile.Close();
                    }
                }
                catch (Exception exx2)
                {
                }
            }

        }

        /// <summary>
        /// Collects transfer text in _debugLog, creating the buffer on first use.
        /// </summary>
        private void AppendLog(string jfurikome_str)
        {
            if (_debugLog == null)
            {
                _debugLog = new StringBuilder();
            }
            _debugLog.Append(jfurikome_str);
        }

        /// <summary>
        /// Writes the collected text as one log entry and drops the buffer, so the next AppendLog
        /// starts a new one; with nothing collected nothing is written.
        /// </summary>
        private void FlushLog()
        {
            if (_debugLog != null)
            {
                WriteLog(_debugLog.ToString());
                _debugLog = null;
            }
        }



        private void Kj(object sender, EventArgs e)
        {
        }

        private void K0(object sender, EventArgs e)
        {
        }

        private void K3(object sender, EventArgs e)
        {
        }

        private void KJ(object sender, EventArgs e)
        {
        }

        private static void kyg(object sender, ReportEventArgs e)
        {
        }

        private void kyh(object obj, EventArgs ev)
        {
            wlr();
        }

        private static void kyk(object sender, ReportEventArgs e)
        {
        }

        private static void kyl(object sender, ReportEventArgs e)
        {
        }

        /// <summary>
        /// Sends cls_Const.yv as keystrokes on the second tick after the timer starts with a Tag
        /// other than 1: the first tick only sets Tag to 1, and the next stops the timer, resets
        /// Tag to 0 and sends the keys, which go to whatever window is active then. The timer must
        /// be started again to send once more.
        /// </summary>
        private static void TickTimer_Tick(object obj, EventArgs ev)
        {
            var t = (System.Windows.Forms.Timer)obj;
            if (Conversions.ToInteger(t.Tag) == 1)
            {
                t.Stop();
                t.Tag = 0;
                SendKeys.Send(cls_Const.yv);
            }
            else
            {
                t.Tag = 1;
            }
        }

        private static void kyp(object sender, ReportEventArgs e)
        {
        }

        private static void kyq(object sender, ReportEventArgs e)
        {
        }

        internal partial class Accessors
        {
            public Accessors()
            {
            }

            internal static FormCalendar GetFormCalendar(object form)
            {
                FormCalendar calendar = ((FormAccount)form)._frm_calendar;
                return calendar;
            }

            /// <summary>
            /// Swaps the calendar form while keeping the FormClosed handler only on the current
            /// one: it is removed from the old form and added to the new. Removal works although a
            /// new delegate is made on each call, because delegates for the same method and target
            /// compare equal. A null value just detaches and clears the field.
            /// </summary>
            internal static void SetFormCalendar(object form, FormCalendar value)
            {
                FormAccount owner = (FormAccount)form;
                FormClosedEventHandler handler = new FormClosedEventHandler(owner.frm_calendar_close);
                if (owner._frm_calendar != null)
                {
                    owner._frm_calendar.FormClosed -= handler;
                }
                owner._frm_calendar = value;
                if (owner._frm_calendar != null)
                {
                    owner._frm_calendar.FormClosed += handler;
                }
            }

            internal static FormPrintSettingSpecSheet GetFormPrintSettingSpecSheet(object form)
            {
                FormPrintSettingSpecSheet settingForm = ((FormAccount)form)._frm_printsetting_specsheet;
                return settingForm;
            }

            /// <summary>
            /// Same pattern for the print settings form, using handler frm_printsetting_specsheet_FormClosed.
            /// </summary>
            internal static void SetFormPrintSettingSpecSheet(object form, FormPrintSettingSpecSheet value)
            {
                FormAccount owner = (FormAccount)form;
                FormClosedEventHandler handler = new FormClosedEventHandler(owner.frm_printsetting_specsheet_FormClosed);
                if (owner._frm_printsetting_specsheet != null)
                {
                    owner._frm_printsetting_specsheet.FormClosed -= handler;
                }
                owner._frm_printsetting_specsheet = value;
                if (owner._frm_printsetting_specsheet != null)
                {
                    owner._frm_printsetting_specsheet.FormClosed += handler;
                }
            }
        }
    }
}
