/*
 * Holds the form's text exports, its print actions and several grid and text-box event handlers.
 * wO and wL write the rows of rda and rdb to a text file, logging each failed row through
 * AppendErrorLog and sending the gathered log out with FlushErrorLog once at the end. Each print
 * method resolves the same report file under ac.PATH_RESOURCE_DIR and stops with a message if it
 * is absent. Otherwise it obtains one or more C1Report objects from a builder, hands each to
 * PrintReport with top and bottom margins, and shows a notice only when printing succeeds. The
 * date boxes share textBeforeEdit so that a rejected entry can be put back on Leave.
 */
#pragma warning disable
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Text;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using C1.C1Report;
using C1.Win.C1FlexGrid;
using EvviZo;
using w;
using g;
namespace EvviZo
{
    public partial class FormSpreadsheet : System.Windows.Forms.Form
    {
        /// <summary>
        /// Writes rda to Pfilename, the header strings first and then one line per row. A row that
        /// fails to convert is logged with its 1-based number, but the fields written before the
        /// failure stay on that line and its line break is still written, so the file keeps one
        /// line per table row.
        /// </summary>
        private void wO(string Pfilename)
        {
            try
            {
                // Passing false replaces any existing file instead of appending; the encoding is
                // looked up by the name kk.zcx() returns, and an unknown name throws into the
                // outer catch before any file is opened.
                var Pstream = new StreamWriter(Pfilename, false, System.Text.Encoding.GetEncoding((string)kk.zcx()));
                try
                {
                    Pstream.Write(kk.aerd());
                    Pstream.Write(kk.aere());
                    Pstream.Write(kk.aern());
                    Pstream.Write(kk.aerg());
                    Pstream.Write(kk.aerh());
                    Pstream.Write(kk.aeri());
                    Pstream.Write(kk.aebn());
                    Pstream.Write(kk.ypq());
                    // With an empty table loopTo is -1, the loop never runs, and the file holds
                    // only the header.
                    var loopTo = rda.Rows.Count - 1;
                    for (var cnt = 0; cnt <= loopTo; cnt++)
                    {
                        try
                        {
                            var dr = rda.Rows[cnt];
                            Pstream.Write(kk.aerj() + Conversions.ToString(dr[kk.aauo()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aebo()]) + kk.aehy());
                            // A value Conversions.ToDecimal cannot convert throws here, and the
                            // catch below logs the row.
                            Pstream.Write(kk.xua() + Conversions.ToDecimal(dr[kk.aebp()]).ToString(kk.yie()) + kk.aehy());
                            // Unless the value equals kk.aebq(), the character at index 3 is
                            // replaced by kk.yif(): "1234567" becomes "123" + kk.yif() + "567".
                            // Fewer than four characters makes Substring(4) throw, which logs the
                            // row; exactly four characters leaves nothing after kk.yif().
                            Pstream.Write(kk.xua() + (!Conversions.ToString(dr[kk.aayt()]).Equals(kk.aebq()) ? Conversions.ToString(dr[kk.aayt()]).Substring(0, 3) + kk.yif() + Conversions.ToString(dr[kk.aayt()]).Substring(4) : "") + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aayu()]) + kk.yly() + Conversions.ToString(dr[kk.aayv()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aebr()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aebs()]) + kk.xua());
                        }
                        catch (Exception ex)
                        {
                            // cnt + 1 makes the logged row number 1-based: the third row, cnt 2,
                            // is logged as 3.
                            var msg = (string)kk.aero() + kk.zcy() + Conversions.ToString(cnt + 1) + kk.ypq() + ex.Message + kk.ypq() + ex.StackTrace + kk.ypq();
                            AppendErrorLog(msg);
                        }
                        // Written outside the row's try, so every row, failed or not, ends its
                        // line.
                        Pstream.Write(kk.ypq());
                    }

                    // Close flushes the buffered text; the finally still releases the file if a
                    // header write throws.
                    Pstream.Close();
                }
                finally
                {
                    ((IDisposable)Pstream).Dispose();
                }

                // Reached only when nothing escaped the writer block, so the notice means the file
                // was completed, though some rows may have been logged as failed.
                global::w.EtcFunction.ShowNotice(kk.aerp());
            }
            catch (Exception ex)
            {
                // Failures opening the file, looking up the encoding or writing the header land
                // here: they are logged, then shown to the user with the exception message.
                var msg = kk.aerq() + ex.Message + kk.ypq() + ex.StackTrace + kk.ypq();
                AppendErrorLog(msg);
                MessageBox.Show(ex.Message, kk.aeic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }

            // Runs after either branch, so row errors and any outer error go out together in one
            // flush.
            FlushErrorLog();
        }

        /// <summary>
        /// Same layout as wO but writes rdb, with a different third header string, log prefixes and
        /// notice; the amount column is written as its absolute value.
        /// </summary>
        private void wL(string filename)
        {
            try
            {
                var Pstream = new StreamWriter(filename, false, System.Text.Encoding.GetEncoding((string)kk.zcx()));
                try
                {
                    Pstream.Write(kk.aerd());
                    Pstream.Write(kk.aere());
                    Pstream.Write(kk.aerf());
                    Pstream.Write(kk.aerg());
                    Pstream.Write(kk.aerh());
                    Pstream.Write(kk.aeri());
                    Pstream.Write(kk.aebn());
                    Pstream.Write(kk.ypq());
                    var loopTo = rdb.Rows.Count - 1;
                    for (var cnt = 0; cnt <= loopTo; cnt++)
                    {
                        try
                        {
                            var dr = rdb.Rows[cnt];
                            Pstream.Write(kk.aerj() + Conversions.ToString(dr[kk.aauo()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aebo()]) + kk.aehy());
                            // Math.Abs drops the sign before formatting: -1500 and 1500 both come
                            // out as 1500 in the kk.yie() format.
                            Pstream.Write(kk.xua() + Math.Abs(Conversions.ToDecimal(dr[kk.aebp()])).ToString(kk.yie()) + kk.aehy());
                            Pstream.Write(kk.xua() + (!Conversions.ToString(dr[kk.aayt()]).Equals(kk.aebq()) ? Conversions.ToString(dr[kk.aayt()]).Substring(0, 3) + kk.yif() + Conversions.ToString(dr[kk.aayt()]).Substring(4) : "") + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aayu()]) + kk.yly() + Conversions.ToString(dr[kk.aayv()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aebr()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aebs()]) + kk.xua());
                        }
                        catch (Exception ex)
                        {
                            var msg = (string)kk.aerk() + kk.zcy() + Conversions.ToString(cnt + 1) + kk.ypq() + ex.Message + kk.ypq() + ex.StackTrace + kk.ypq();
                            AppendErrorLog(msg);
                        }
                        Pstream.Write(kk.ypq());
                    }

                    Pstream.Close();
                }
                finally
                {
                    ((IDisposable)Pstream).Dispose();
                }

                global::w.EtcFunction.ShowNotice(kk.aerl());
            }
            catch (Exception ex)
            {
                var msg = kk.aerm() + ex.Message + kk.ypq() + ex.StackTrace + kk.ypq();
                AppendErrorLog(msg);
                MessageBox.Show(ex.Message, kk.aeic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }

            FlushErrorLog();
        }

        /// <summary>
        /// Stored through FormSpreadsheetAccessors rather than a field in this piece; the setter's
        /// Synchronized attribute makes it lock on the form instance while it stores the value.
        /// </summary>
        private DialogPrintSettingSpreadSheet frm_prtsetting
        {
            get
            {
                return FormSpreadsheetAccessors.GetPrintSettings(this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FormSpreadsheetAccessors.SetPrintSettings(this, value);
            }
        }

        /// <summary>
        /// The print methods below share one pattern: check that the report file exists, ask a
        /// builder for the report, then print it. This one uses 7.8 for both the top and the bottom
        /// margin and shows kk.aeqq() on success.
        /// </summary>
        private void PrintDaySales(DialogPrintSettingSpreadSheet PRT_sett)
        {
            // Every print method checks this same path; if ac.PATH_RESOURCE_DIR is relative,
            // GetFullPath resolves it against the process's current directory.
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildDaySalesReport(filename, PRT_sett);
            // A null report ends the action with no message from this method, only the cursor
            // reset to the default.
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            // The notice appears only when PrintReport returns true; a false return shows nothing
            // here.
            if (PrintReport(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aeqq());
        }

        private void PrintMonthTotal(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildMonthTotalReport(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (PrintReport(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aeqq());
        }

        private void PrintMonthByKind(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildMonthByKindReport(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (PrintReport(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aeqq());
        }

        /// <summary>
        /// Same steps as PrintDaySales with its own builder; the success notice kk.aeqd() is shared
        /// with PrintYearTotal.
        /// </summary>
        private void PrintMonthByCategory(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildMonthByCategoryReport(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (PrintReport(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aeqd());
        }

        private void PrintYearTotal(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildYearTotalReport(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (PrintReport(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aeqd());
        }

        /// <summary>
        /// Shares its success notice kk.aepw() with PrintYearByKind.
        /// </summary>
        private void PrintYearByCustomer(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildYearByCustomerReport(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (PrintReport(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aepw());
        }

        private void PrintYearByKind(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildYearByKindReport(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (PrintReport(PRT_sett, c1r, 7.8d, 7.8d))
            {
                global::w.EtcFunction.ShowNotice(kk.aepw());
            }
        }

        /// <summary>
        /// Ptype goes unchanged to BuildYearByConsultReport, the only builder here that takes a
        /// third argument.
        /// </summary>
        private void PrintYearByConsult(DialogPrintSettingSpreadSheet PRT_sett, int Ptype)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildYearByConsultReport(filename, PRT_sett, Ptype);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (PrintReport(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aepb());
        }

        /// <summary>
        /// Prints, in order, each report in the list from xde, all with 7.8 margins; this overload
        /// takes only the setting, while rgk(string, setting) returns a single report.
        /// </summary>
        private void rgk(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1rs = xde(filename, PRT_sett);
            if (c1rs is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            // The first report that fails to print stops the loop, so later reports are not
            // printed and no notice appears; an empty list leaves the flag true and shows the
            // notice with nothing printed.
            var successflag = true;
            foreach (var c1r in c1rs)
            {
                if (!PrintReport(PRT_sett, c1r, 7.8d, 7.8d))
                {
                    successflag = false;
                    break;
                }
            }

            if (successflag)
                global::w.EtcFunction.ShowNotice(kk.aepb());
        }

        /// <summary>
        /// Same as rgk(setting), but the list comes from xdf and each report prints with top 9.9
        /// and bottom 10.9.
        /// </summary>
        private void W(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1rs = xdf(filename, PRT_sett);
            if (c1rs is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            var successflag = true;
            foreach (var c1r in c1rs)
            {
                if (!PrintReport(PRT_sett, c1r, 9.9d, 10.9d))
                {
                    successflag = false;
                    break;
                }
            }

            if (successflag)
                global::w.EtcFunction.ShowNotice(kk.aeoo());
        }

        private void h(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            // The string argument selects the overload rgk(string, setting), which returns one
            // report, not this method's own overload.
            var c1r = rgk(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (PrintReport(PRT_sett, c1r, 9.9d, 10.9d))
                global::w.EtcFunction.ShowNotice(kk.aeoh());
        }

        private void PrintReport_e(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            // The W overload taking a file name builds the report; W(setting) is the list-printing
            // method above.
            var c1r = W(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            // The notice wraps the current outputTitle between two fixed strings, so it shows the
            // title as it stands when printing finishes.
            if (PrintReport(PRT_sett, c1r, 9.9d, 10.9d))
                global::w.EtcFunction.ShowNotice(kk.ype() + outputTitle + kk.aeoe());
        }

        private void v(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildReport_e(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (PrintReport(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aent());
        }

        /// <summary>
        /// Internal, like PrintDeposit, so other classes in the assembly can call it; both print
        /// with top margin 5 and bottom margin 7.8.
        /// </summary>
        internal void PrintUnpaid(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildUnpaidReport(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (PrintReport(PRT_sett, c1r, 5d, 7.8d))
            {
                global::w.EtcFunction.ShowNotice(kk.aeml());
            }
        }

        internal void PrintDeposit(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildDepositReport(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (PrintReport(PRT_sett, c1r, 5d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aemf());
        }

        /// <summary>
        /// Registers unpaid entries only after CheckLicense(true) passes and the user answers Yes;
        /// a failed check ends the handler before any prompt.
        /// </summary>
        private void btn_unpaid_registDB_Click(object sender, EventArgs e)
        {
            if (!global::w.EtcFunction.CheckLicense(true))
            {
                return;
            }

            var msg = (string)kk.aelj();
            var result = MessageBox.Show(msg, (string)kk.aelk(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk);
            if (result == DialogResult.Yes)
            {
                // If RegisterUnpaid throws, the notice is skipped and the exception leaves the
                // handler.
                RegisterUnpaid();
                global::w.EtcFunction.ShowNotice(kk.aell());
            }
        }

        /// <summary>
        /// Saves the text on entry so Leave can put it back if the edit is rejected; the deposit
        /// boxes use the same textBeforeEdit field.
        /// </summary>
        private void tbx_unpaid_daterange_Enter(object sender, EventArgs e)
        {
            var obj = (TextBox)sender;
            textBeforeEdit = obj.Text;
        }

        /// <summary>
        /// Empty text is accepted with no check. A valid date is rewritten in the kk.ydn() format.
        /// An invalid one shows the error from CheckDate, restores the saved text and returns focus
        /// to the box.
        /// </summary>
        private void tbx_unpaid_daterange_Leave(object sender, EventArgs e)
        {
            var obj = (TextBox)sender;
            string err = "";
            // A binary comparison with "" is 0 only for exactly empty text, so whitespace-only
            // text still goes to CheckDate.
            if (Operators.CompareString(obj.Text, "", false) != 0)
            {
                if (global::w.EtcFunction.CheckDate(obj.Text, ref err))
                {
                    obj.Text = Conversions.ToDate(obj.Text).ToString(kk.ydn());
                    textBeforeEdit = "";
                }
                else
                {
                    var frm = new DialogDefault(err, kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    frm.ShowDialog(this);
                    // Putting the saved text back undoes the rejected edit; clearing
                    // textBeforeEdit afterwards leaves nothing stale for the next box.
                    obj.Text = textBeforeEdit;
                    textBeforeEdit = "";
                    obj.Focus();
                }
            }
        }

        private void wA(object sender, MouseEventArgs e)
        {
        }

        /// <summary>
        /// Header rows and columns keep their style; in a data cell, a non-empty value in that
        /// row's kk.aeio() column gives the cell the CaptionEndMonth style, so every data cell of
        /// such a row is styled alike.
        /// </summary>
        private void E(object sender, OwnerDrawCellEventArgs e)
        {
            var obj = (C1FlexGrid)sender;
            if (e.Row < obj.Rows.Fixed | e.Col < obj.Cols.Fixed)
            {
            }
            else if (!obj[e.Row, kk.aeio()].Equals(""))
            {
                e.Style = obj.Styles[CaptionEndMonth];
            }
        }

        /// <summary>
        /// Draws a check mark as two joined strokes with a 2-wide pen: from c2 down to c1, then up
        /// to c4.
        /// </summary>
        private void DrawCheckMark(Graphics g, Rectangle rectangle)
        {
            var pen = new Pen(Color.FromArgb(64, 64, 96), 2f);
            try
            {
                // c1 sits 1 left of the horizontal center and a third of the height above the
                // bottom. With Left 0, Right 20, Top 0, Bottom 18 it is (9, 12), so c2 is (6, 9)
                // and c4 is (12, 4). Math.Round rounds halves to even, so 8.5 becomes 8.
                var c1 = new Point((int)Math.Round(rectangle.Left + ((rectangle.Right - rectangle.Left) / 2d) - 1d), (int)Math.Round(rectangle.Bottom - ((rectangle.Bottom - rectangle.Top) / 3d)));
                var c2 = new Point(c1.X - 3, c1.Y - 3);
                var c4 = new Point(c1.X + 3, c1.Y - 8);
                g.DrawLines(pen, new Point[] { c2, c1, c4 });
            }
            finally
            {
                // Disposing in finally releases the pen's GDI handle even if drawing throws.
                if (pen != null)
                    ((IDisposable)pen).Dispose();
            }
        }

        private void tbx_deposit_daterange_Enter(object sender, EventArgs e)
        {
            textBeforeEdit = ((TextBox)sender).Text;
        }

        /// <summary>
        /// Same rules as the unpaid date boxes' Leave handler.
        /// </summary>
        private void tbx_deposit_daterange_Leave(object sender, EventArgs e)
        {
            var obj = (TextBox)sender;
            string err = "";
            if (Operators.CompareString(obj.Text, "", false) != 0)
            {
                if (global::w.EtcFunction.CheckDate(obj.Text, ref err))
                {
                    obj.Text = Conversions.ToDate(obj.Text).ToString(kk.ydn());
                    textBeforeEdit = "";
                }
                else
                {
                    var frm = new DialogDefault(err, kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    frm.ShowDialog(this);
                    obj.Text = textBeforeEdit;
                    textBeforeEdit = "";
                    obj.Focus();
                }
            }
        }

        /// <summary>
        /// Like E but applies the fixedText style; any exception while reading or comparing the
        /// cell is swallowed, so the cell keeps its default style.
        /// </summary>
        private void S(object sender, OwnerDrawCellEventArgs e)
        {
            var obj = (C1FlexGrid)sender;
            if (e.Row < obj.Rows.Fixed | e.Col < obj.Cols.Fixed)
            {
            }
            else
            {
                try
                {
                    if (Conversions.ToBoolean(Operators.ConditionalCompareObjectNotEqual(obj[e.Row, kk.aeio()], "", false)))
                    {
                        e.Style = obj.Styles[fixedText];
                    }
                }
                catch (Exception)
                {
                }
            }
        }

        /// <summary>
        /// Logs a report error with the exception message, the section name and the event text,
        /// then flushes at once; a section value outside SectionTypeEnum gives a null name, which
        /// concatenates as empty.
        /// </summary>
        private void OnReportError(object sender, ReportEventArgs e)
        {
            var strは = kk.aein() + e.Exception.Message + Enum.GetName(typeof(SectionTypeEnum), e.Section) + kk.xtr() + e.Text + kk.ypq();
            AppendErrorLog(strは);
            FlushErrorLog();
        }

        /// <summary>
        /// Any sheet option change refreshes the sheet at once, with no batching of several
        /// changes.
        /// </summary>
        private void SheetOption_Changed(object sender, EventArgs e)
        {
            RefreshSheet(false);
        }
    }
}
