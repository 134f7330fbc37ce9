/*
 * Handles the data and side effects behind the sales entry form. It builds the insert statement
 * for one sale detail row and writes the customer's new balance through a command the caller
 * supplies. It also keeps a log of the form's work, either written at once or gathered in a buffer
 * and flushed later into a file named by the time. The rest opens a manual file and serves the
 * button and dialog events for payment method and insurance calculation; each dialog that accepts
 * changes reruns the recalculation pair xZ then xI.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace w {
    partial class SalesEntryForm : System.Windows.Forms.Form
    {
        //フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The finally block makes base.Dispose run even when disposing the components throws.
            try
            {
                // Components are released only on an explicit Dispose (disposing true), and only
                // when the designer created the container.
                if (disposing && (components != null))
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        /// <summary>
        /// Doubles every single quote so the value can sit inside a quoted SQL literal. Null comes
        /// back as null, and string concatenation then turns it into empty text between the quotes.
        /// </summary>
        private static string EscapeSqlText(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }

        /// <summary>
        /// Reads about two dozen values by column name from detailRow and appends the column list
        /// pieces, then the values in matching order. Text values are escaped and wrapped in the
        /// zfi and ydw pieces, numbers follow the ypo separator, and booleans become 1 or 0. A new
        /// column needs a column piece and a value append at the same position.
        /// </summary>
        private string BuildSalesDetailInsertSql(int salesNo, DataRow detailRow, DateTime registeredAt)
        {
            StringBuilder sql = new StringBuilder();
            try
            {
                int detailNo = Conversions.ToInteger(detailRow[(string)global::g.kk.abaq()]);
                string text1 = Conversions.ToString(detailRow[(string)global::g.kk.alhg()]);
                string text2 = Conversions.ToString(detailRow[(string)global::g.kk.alhh()]);
                string text3 = Conversions.ToString(detailRow[(string)global::g.kk.aceh()]);
                string text4 = Conversions.ToString(detailRow[(string)global::g.kk.abap()]);
                string text5 = Conversions.ToString(detailRow[(string)global::g.kk.zid()]);
                string text6 = Conversions.ToString(detailRow[(string)global::g.kk.zif()]);
                decimal amount1 = Conversions.ToDecimal(detailRow[(string)global::g.kk.zig()]);
                string text7 = Conversions.ToString(detailRow[(string)global::g.kk.zih()]);
                decimal amount2 = Conversions.ToDecimal(detailRow[(string)global::g.kk.afbr()]);
                int count = Conversions.ToInteger(detailRow[(string)global::g.kk.zie()]);
                decimal amount3 = Conversions.ToDecimal(detailRow[(string)global::g.kk.zii()]);
                decimal amount4 = Conversions.ToDecimal(detailRow[(string)global::g.kk.ahvr()]);
                bool flag1 = Conversions.ToBoolean(detailRow[(string)global::g.kk.zij()]);
                bool flag2 = Conversions.ToBoolean(detailRow[(string)global::g.kk.zik()]);
                bool flag3 = Conversions.ToBoolean(detailRow[(string)global::g.kk.zil()]);
                string specDetail;
                // When the setting is off, the spec detail comes from the sale-level saleRow, so
                // every detail of the sale stores the same text.
                if (ClinicSettings.IsUse_ByAtteingSpecDetail())
                {
                    specDetail = Conversions.ToString(detailRow[(string)global::g.kk.aefw()]);
                }
                else
                {
                    specDetail = Conversions.ToString(saleRow[(string)global::g.kk.aefq()]);
                }
                string text8 = Conversions.ToString(detailRow[(string)global::g.kk.alhi()]);
                string text9 = Conversions.ToString(detailRow[(string)global::g.kk.ahwe()]);
                string text10 = Conversions.ToString(detailRow[(string)global::g.kk.alhj()]);
                string text11 = Conversions.ToString(detailRow[(string)global::g.kk.aeig()]);
                decimal amount5 = Conversions.ToDecimal(detailRow[(string)global::g.kk.zim()]);
                decimal amount6 = Conversions.ToDecimal(detailRow[(string)global::g.kk.afbs()]);

                // The statement starts with the zej piece and the detail table name, then lists
                // the columns one piece at a time.
                sql.Append((string)global::g.kk.zej() + ac.TBL_SALES_DETAIL);
                sql.Append((string)global::g.kk.aldf());
                sql.Append((string)global::g.kk.aazv());
                sql.Append((string)global::g.kk.aldg());
                sql.Append((string)global::g.kk.aldh());
                sql.Append((string)global::g.kk.aldi());
                sql.Append((string)global::g.kk.aazu());
                sql.Append((string)global::g.kk.aazw());
                sql.Append((string)global::g.kk.aazx());
                sql.Append((string)global::g.kk.aazy());
                sql.Append((string)global::g.kk.aldj());
                sql.Append((string)global::g.kk.aldk());
                sql.Append((string)global::g.kk.aazz());
                sql.Append((string)global::g.kk.aldl());
                sql.Append((string)global::g.kk.aldm());
                sql.Append((string)global::g.kk.abaa());
                sql.Append((string)global::g.kk.asbu());
                sql.Append((string)global::g.kk.abab());
                sql.Append((string)global::g.kk.aldo());
                sql.Append((string)global::g.kk.aldp());
                sql.Append((string)global::g.kk.aldq());
                sql.Append((string)global::g.kk.aldr());
                sql.Append((string)global::g.kk.aeii());
                sql.Append((string)global::g.kk.alds());
                sql.Append((string)global::g.kk.aldt());
                sql.Append((string)global::g.kk.aldu());
                sql.Append((string)global::g.kk.zfh());
                // The values open with the sale number and the detail number, joined by the same
                // ypo separator used before each numeric value below.
                sql.Append(Conversions.ToString(salesNo) + (string)global::g.kk.ypo() + Conversions.ToString(detailNo));
                sql.Append((string)global::g.kk.zfi() + EscapeSqlText(text1) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.zfi() + EscapeSqlText(text2) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.zfi() + EscapeSqlText(text3) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.zfi() + EscapeSqlText(text4) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.zfi() + EscapeSqlText(text5) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.zfi() + EscapeSqlText(text6) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.ypo() + Conversions.ToString(amount1));
                sql.Append((string)global::g.kk.zfi() + EscapeSqlText(text7) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.ypo() + Conversions.ToString(amount2));
                sql.Append((string)global::g.kk.ypo() + Conversions.ToString(count));
                sql.Append((string)global::g.kk.ypo() + Conversions.ToString(amount3));
                sql.Append((string)global::g.kk.ypo() + Conversions.ToString(amount4));
                // A true flag is written as 1 and a false one as 0, e.g. flag1 true, flag2 false
                // gives "1" then "0".
                sql.Append((string)global::g.kk.ypo() + Conversions.ToString(flag1 ? 1 : 0));
                sql.Append((string)global::g.kk.ypo() + Conversions.ToString(flag2 ? 1 : 0));
                sql.Append((string)global::g.kk.ypo() + Conversions.ToString(flag3 ? 1 : 0));
                sql.Append((string)global::g.kk.zfi() + EscapeSqlText(specDetail) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.zfi() + EscapeSqlText(text8) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.zfi() + EscapeSqlText(text9) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.zfi() + EscapeSqlText(text10) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.zfi() + EscapeSqlText(text11) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.ypo() + Conversions.ToString(amount5));
                sql.Append((string)global::g.kk.ypo() + Conversions.ToString(amount6));
                // The registration time uses the zfl format, the same format WriteLog uses for its
                // file names.
                sql.Append((string)global::g.kk.zfi() + registeredAt.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.ytg());
            }
            catch (Exception ex)
            {
                // Only the message is kept: callers receive a plain Exception without the original
                // type or stack trace.
                throw new Exception(ex.Message);
            }
            return sql.ToString();
        }

        /// <summary>
        /// Shared recalculation handler: runs xZ before xI, the same order PayMethod_Click uses
        /// after its dialog.
        /// </summary>
        private void Recalculate_Handler(object sender, EventArgs args)
        {
            xZ();
            xI();
        }

        /// <summary>
        /// Events wired to this handler are accepted and do nothing.
        /// </summary>
        private void Ignored_Handler(object sender, EventArgs args)
        {
        }

        /// <summary>
        /// Writes the customer's new balance on the caller's command, so it runs on whatever
        /// connection and transaction that command carries. The customer is picked by saleRow's
        /// abrv column.
        /// </summary>
        private void UpdateCustomerBalance(SqlCommand cmd)
        {
            try
            {
                decimal addAmount = wjm();
                // balance = hwc + wjm() + hyt − hyu; e.g. hwc 1000, wjm() 500, hyt 0, hyu 200
                // gives 1300.
                decimal balance = new decimal(hwc) + addAmount + hyt - hyu;
                cmd.CommandText = string.Concat(new string[]
                {
                    (string)global::g.kk.yyj(),
                    ac.TBL_CUSTDATA,
                    (string)global::g.kk.amdg(),
                    Conversions.ToString(balance),
                    (string)global::g.kk.aaqf(),
                    Conversions.ToString(saleRow[(string)global::g.kk.abrv()]),
                    (string)global::g.kk.yqa()
                });
                // balanceText changes only after the update succeeds, so a failed update leaves
                // the shown balance as it was.
                cmd.ExecuteNonQuery();
                // The same balance is kept as text in the yfx format.
                balanceText = balance.ToString((string)global::g.kk.yfx());
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Writes one entry to a log file named by the current time. If that write fails, it
        /// retries once under a name with a second time format before the extension, and drops a
        /// second failure silently.
        /// </summary>
        private void WriteLog(string text)
        {
            DateTime now = DateTime.Now;
            string exePath = Assembly.GetExecutingAssembly().Location;
            // Two GetDirectoryName calls climb from the executable to its folder's parent, e.g.
            // C:\App\bin\x.exe gives C:\App, then the zzn piece is added.
            string logDir = Path.GetDirectoryName(Path.GetDirectoryName(exePath)) + (string)global::g.kk.zzn();
            string logPath = string.Concat(logDir, (string)global::g.kk.xpx(), now.ToString((string)global::g.kk.zfl()), (string)global::g.kk.abgj());
            try
            {
                if (!Directory.Exists(logDir))
                {
                    // CreateDirectory also creates any missing parent folders.
                    Directory.CreateDirectory(logDir);
                }
                // StreamWriter(path) replaces an existing file, so two entries that get the same
                // file name keep only the later one.
                using (StreamWriter writer = new StreamWriter(logPath))
                {
                    writer.WriteLine("");
                    // Each entry is a blank line, a timestamp header, the text and a closing line.
                    writer.WriteLine(now.ToString((string)global::g.kk.aaov()) + (string)global::g.kk.aaod());
                    writer.WriteLine(text);
                    writer.WriteLine((string)global::g.kk.aaoe());
                    writer.Close();
                }
            }
            catch (Exception)
            {
                try
                {
                    // Replace swaps every occurrence of the extension piece in the path for the
                    // abgk-formatted time followed by that extension.
                    logPath = logPath.Replace((string)global::g.kk.abgj(), now.ToString((string)global::g.kk.abgk()) + (string)global::g.kk.abgj());
                    using (StreamWriter writer = new StreamWriter(logPath))
                    {
                        writer.WriteLine("");
                        writer.WriteLine(now.ToString((string)global::g.kk.abgl()) + (string)global::g.kk.aaod());
                        writer.WriteLine(text);
                        writer.WriteLine((string)global::g.kk.aaoe());
                        writer.Close();
                    }
                }
                catch (Exception)
                {
                }
            }
        }

        /// <summary>
        /// The buffer is created on first use. Text is appended with no separator, so callers add
        /// their own line breaks.
        /// </summary>
        private void AppendLog(string text)
        {
            if (logBuffer == null)
            {
                logBuffer = new StringBuilder();
            }
            logBuffer.Append(text);
        }

        /// <summary>
        /// Writes the whole buffer as one log entry and drops it, so the next AppendLog starts a
        /// new entry. With nothing buffered, no file is written.
        /// </summary>
        private void FlushLog()
        {
            if (logBuffer != null)
            {
                WriteLog(logBuffer.ToString());
                logBuffer = null;
            }
        }

        private int GetAccountValue(string key)
        {
            // Needs the MDI parent's account child form to exist; the lookup is done by that form.
            return global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormAccount.ToInteger(key);
        }

        /// <summary>
        /// Draws the aioc caption in black at (4, 4) with the button's own font, on top of what the
        /// button has already painted.
        /// </summary>
        private void Button_Paint(object sender, PaintEventArgs args)
        {
            Graphics graphics = args.Graphics;
            string caption = (string)global::g.kk.aioc();
            Font font = ((Button)sender).Font;
            graphics.DrawString(caption, font, Brushes.Black, new PointF(4f, 4f));
        }

        /// <summary>
        /// Does nothing for a null or empty file name. Any failure, including a failed launch, is
        /// shown in a warning box instead of being thrown.
        /// </summary>
        private void OpenManual(string fileName)
        {
            try
            {
                // When IsExistPdf returns false, only a message is shown and no file is opened.
                if (!global::w.EtcFunction.IsExistPdf())
                {
                    MessageBox.Show((string)global::g.kk.ahti());
                    return;
                }
                if (!string.IsNullOrEmpty(fileName))
                {
                    // GetFullPath resolves the manual folder and file name into one absolute path;
                    // the message box shows that path if the file is missing.
                    string fullPath = Path.GetFullPath(ac.PATH_MANUAL_DIR + fileName);
                    if (!File.Exists(fullPath))
                    {
                        MessageBox.Show(string.Concat(new string[]
                        {
                            (string)global::g.kk.ahtj(),
                            fullPath,
                            (string)global::g.kk.ahtk(),
                            fileName,
                            (string)global::g.kk.ahtl()
                        }), (string)global::g.kk.acio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        return;
                    }
                    this.Cursor = Cursors.WaitCursor;
                    // Opens the file through Process.Start. The wait cursor stays for a short
                    // sleep so the user sees something happen, then it is reset.
                    System.Diagnostics.Process.Start(fullPath);
                    System.Threading.Thread.Sleep(100);
                    this.Cursor = Cursors.Default;
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show((string)global::g.kk.auiy() + ex.Message, (string)global::g.kk.yya(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        /// <summary>
        /// The dialog starts from the current cash, card, self-register and brand values. Only OK
        /// copies back the card and self-register amounts (into the new* fields) and the brand,
        /// then recalculates. Cancel changes nothing, and cashAmount is never updated here.
        /// </summary>
        private void PayMethod_Click(object sender, EventArgs args)
        {
            EvviZo.DialogSalesEditPayMethod dialog = new EvviZo.DialogSalesEditPayMethod(cashAmount, cardAmount, selfRegAmount, cardCorpBrand, isChildTenpo);
            if (dialog.ShowDialog(this) == DialogResult.OK)
            {
                newCardAmount = new decimal(dialog.UpdateCard);
                newSelfRegAmount = new decimal(dialog.UpdateSelfReg);
                cardCorpBrand = dialog.UpdateCardCorp;
                xZ();
                xI();
            }
        }

        private void InsCalcResult_MouseClick(object sender, MouseEventArgs args)
        {
            try
            {
                // Any failed conversion or lookup in this block ends in the warning box below.
                int value1 = Conversions.ToInteger(saleRow[(string)global::g.kk.ahwy()]);
                int value2 = Conversions.ToInteger(saleRow[(string)global::g.kk.ahwx()]);
                int value3 = Conversions.ToInteger(saleRow[(string)global::g.kk.ahww()]);
                string kind = Conversions.ToString(saleRow[(string)global::g.kk.alhp()]);
                string limitText = Conversions.ToString(saleRow[(string)global::g.kk.alhs()]);
                decimal total = new decimal(wjb());
                decimal limit = default(decimal);
                // The limit is used only when kind equals the yhw piece, value2 is below 2 and
                // limitText is numeric. For example, "3000" with value2 1 gives 3000, while value2
                // 2 leaves it at 0.
                if (string.Equals(kind ?? "", (string)global::g.kk.yhw()) && value2 < 2 && Versioned.IsNumeric(limitText))
                {
                    limit = Conversions.ToDecimal(limitText);
                }
                // The first character of insPlanCode picks the insurance type. An empty code makes
                // Substring throw, which ends in the warning box.
                string insType = insPlanCode.Substring(0, 1);
                int maxByDay;
                if (insType == (string)global::g.kk.yhg() || insType == (string)global::g.kk.yhh())
                {
                    // Only the yhg and yhh types get a daily maximum from the clinic settings;
                    // every other type passes 0.
                    maxByDay = ClinicSettings.GetInsPaymentMaxByDay(insPlanCode, value1, value2, value3);
                }
                else
                {
                    maxByDay = 0;
                }
                // Turns the percentage into a fraction, e.g. 70 becomes 0.70.
                decimal rate = new decimal(coverageRatePercent) * 0.01m;
                EvviZo.DialogInsCalcResult dialog = new EvviZo.DialogInsCalcResult(insType, rate, new decimal(salesSubtotal), salesDiscount, total, limit, maxByDay);
                dialog.ShowDialog(this);
            }
            catch (Exception ex)
            {
                MessageBox.Show((string)global::g.kk.arlh() + ex.Message, (string)global::g.kk.yiu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }
    }
}
