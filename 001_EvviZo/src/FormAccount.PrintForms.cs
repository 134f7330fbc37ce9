/*
 * Handles date and amount text boxes, printing and database work for the account form. Date boxes
 * save their text in _textBeforeEdit on Enter. When they lose focus or are validated, they either
 * rewrite a valid date in the ydn format or show a dialog and put the saved text back. Other
 * handlers copy box text into kwa or kwb, or select all text. The three print entry points each
 * check that a report template exists under PATH_RESOURCE_DIR, show a wait cursor, build a
 * C1Report through a helper and pass it with the dialog to a(dlg_, report_); they differ only in
 * what follows, which is a notice, a record update or nothing. Other helpers build SQL from g.kk
 * fragments, and j composes a two-line text from the payment fields and hands it to xgp.
 */
using System;
using System.Data.SqlClient;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class FormAccount
    {
        /// <summary>
        /// Does nothing unless kum is 2. Validity is judged by Information.IsDate rather than
        /// EtcFunction.CheckDate, so the error message is built here and not returned by a checker.
        /// Unlike the Validated handlers, this one leaves _textBeforeEdit as it is after restoring
        /// it.
        /// </summary>
        private void tbx_account_date_Leave(object sender, System.EventArgs e)
        {
            var txb_ = (TextBox)sender;
            if (kum == 2)
            {
                if (Information.IsDate(txb_.Text))
                {
                    var tempVar = txb_;
                    DateTime date_ = Conversions.ToDate(txb_.Text);
                    // A valid date is rewritten in the standard format. An invalid date shows a
                    // message with today's date in two formats as examples, then restores the text
                    // kept in _textBeforeEdit on entry.
                    tempVar.Text = date_.ToString((string)g.kk.ydn());
                }
                else
                {
                    var messageParts_ = new string[5];
                    messageParts_[0] = (string)g.kk.abmz();
                    messageParts_[1] = DateTime.Today.ToString((string)g.kk.ydn());
                    messageParts_[2] = (string)g.kk.abnb();
                    messageParts_[3] = DateTime.Today.ToString((string)g.kk.abgt());
                    messageParts_[4] = (string)g.kk.abnc();
                    // The five parts are joined with no separator. Each of the three fixed strings
                    // sits around one of the two formatted dates of today.
                    string message_ = string.Concat(messageParts_);
                    DialogDefault dialog = new DialogDefault(message_, (string)g.kk.yxp(), MessageBoxButtons.OK, System.Drawing.SystemIcons.Exclamation);
                    dialog.ShowDialog(this);
                    txb_.Focus();
                    // Focus is set before the text is restored, so the user stays on the field.
                    txb_.Text = _textBeforeEdit;
                }
            }
        }

        /// <summary>
        /// Runs on every selection change, so _specIns.attending always holds the name for the
        /// current selection, including changes made in code.
        /// </summary>
        private void cbbx_attending_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            _specIns.attending = GetAttendingName();
        }
        /// <summary>
        /// qW, qe, cG and cz all write the sender's text into kwa, and vp and vI write it into kwb.
        /// Each call overwrites the value, so the field holds the text of whichever box fired last.
        /// </summary>
        private void qW(object sender, System.EventArgs e)
        {
            kwa = ((TextBox)sender).Text;
        }
        private void qe(object sender, System.EventArgs e)
        {
            kwa = ((TextBox)sender).Text;
        }
        private void vp(object sender, System.EventArgs e)
        {
            kwb = ((TextBox)sender).Text;
        }
        private void vI(object sender, System.EventArgs e)
        {
            kwb = ((TextBox)sender).Text;
        }

        /// <summary>
        /// counts is not used by the reset itself; it is passed on to the j overload that takes an
        /// int, after the screen and notice steps.
        /// </summary>
        private void ResetSpecInsurance(int counts)
        {
            _specIns.is_use = false;
            _specIns.approval_no = "";
            _specIns.approval_dtime = "";
            _specIns.web_result = false;
            _specIns.coverage_rate = 0;
            _specIns.outpatient_date = "";
            _specIns.inpatient_date = "";
            _specIns.discharge_date = "";
            _specIns.op_date = "";
            _specIns.outpatient_count = 0;
            _specIns.inpatient_count = 0;
            _specIns.op_count = 0;
            _specIns.exempt = "";
            _specIns.coverage_rate_fromweb = 0;
            _specIns.method = "";
            _specIns.msg1 = "";
            _specIns.msg2 = "";
            _specIns.msg3 = "";
            _specIns.anicom_recept_id = "";
            // All insurance fields are reset to defaults before the screen is refreshed, so values
            // from the previous claim do not carry over.
            ShowSpecInsurance();
            // This notice is given the form as its owner, while the print methods below call
            // ShowNotice without one.
            global::w.EtcFunction.ShowNotice((string)g.kk.arzo(), this);
            this.a(kuc.mf, true);
            h(false);
            j(counts);
            wod();
            wmp();
        }

        private void cG(object sender, System.EventArgs e)
        {
            kwa = ((TextBox)sender).Text;
        }
        private void cz(object sender, System.EventArgs e)
        {
            kwa = ((TextBox)sender).Text;
        }

        /// <summary>
        /// Returns a new table with no columns and no rows on every call.
        /// </summary>
        private System.Data.DataTable wlt()
        {
            System.Data.DataTable dt;
            dt = new System.Data.DataTable();

            return dt;
        }

        /// <summary>
        /// Reads at most one row for the customer. The query combines TBL_SALES, TBL_SALES_DETAIL,
        /// custid and today's date in the ydn format, so only the first row the query returns is
        /// kept and the query's own ordering decides which row that is.
        /// </summary>
        private System.Data.DataTable GetLastSpec(int custid)
        {
            System.Data.DataTable result = new System.Data.DataTable();
            try
            {
                var _sql = new System.Text.StringBuilder();
                _sql.Append(g.kk.zdk() + global::w.ac.TBL_SALES + g.kk.ypw());
                _sql.Append(g.kk.you() + global::w.ac.TBL_SALES_DETAIL + g.kk.ypx());
                _sql.Append(g.kk.zdl());
                _sql.Append(g.kk.ypz() + Conversions.ToString(custid));
                _sql.Append(g.kk.zdm());
                _sql.Append(g.kk.zdn());
                _sql.Append(g.kk.zdo() + DateTime.Today.ToString((string)g.kk.ydn()) + g.kk.yoz());
                _sql.Append(g.kk.zdp());
                var _dt = new System.Data.DataTable();
                try
                {
                    var con_ = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                    try
                    {
                        con_.Open();
                        var cmd_ = con_.CreateCommand();
                        cmd_.CommandText = _sql.ToString();
                        // Load reads every row from the reader into _dt before the connection is
                        // disposed, so the rows stay usable after the connection closes.
                        _dt.Load(cmd_.ExecuteReader());
                    }
                    finally
                    {
                        if (con_ != null)
                            con_.Dispose();
                    }
                    // Clone copies the columns only. At most the first row is imported, so the
                    // result has zero or one row. A query error is cleared here, and the method
                    // then returns an empty table with no columns.
                    result = _dt.Clone();

                    if (_dt.Rows.Count > 0)
                    {
                        result.ImportRow(_dt.Rows[0]);
                    }
                }
                finally
                {
                    if (_dt != null)
                        _dt.Dispose();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            // Copy gives the caller a separate table with the same columns and rows as result.
            var tempam = result.Copy();
            return tempam;
        }
        private void qs(object sender, System.EventArgs e)
        {
        }
        private void qd(object sender, System.EventArgs e)
        {
        }

        /// <summary>
        /// Uses the same arll template as kyd but builds the report through a(path, dlg_). A null
        /// report ends the method with the cursor reset and no notice shown.
        /// </summary>
        internal void a(DialogPrintSettingBillReceipt dlg_)
        {
            //宣言.使用するレポートファイルのパスを生成します。
            var strReportFilePath_ = System.IO.Path.GetFullPath(global::w.ac.PATH_RESOURCE_DIR + g.kk.arll());
            // The method stops with a message when the template file is missing, before the wait
            // cursor is set.
            if (!System.IO.File.Exists(strReportFilePath_))
            {
                var msg_ = g.kk.aemc() + strReportFilePath_ + g.kk.aemd();
                MessageBox.Show(msg_, (string)g.kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            this.Cursor = Cursors.WaitCursor;
            //宣言.印刷対象のC1Reportを作成します。引数には使用するレポートファイルのパスを設定します。
            //画面編集情報からC1Reportの書き換えを行います。Labelコントロールなどは1ヶ所で個別に設定して下さい。

            var report_ = this.a(strReportFilePath_, dlg_);

            // <20100930166343522 ここから>
            if (report_ == null)
            {
                this.Cursor = Cursors.Default;
                return;
            }
            // <20100930166343522 ここまで>
            this.a(dlg_, report_);
            // The completion notice depends on the mode: deposit first, then the xkq() setting,
            // then the default notice.
            if (dlg_.PrintKind == DialogPrintSettingBillReceipt.PrintMode.Deposit)
            {
                global::w.EtcFunction.ShowNotice((string)g.kk.arxr());
            }
            else if (global::w.ClinicSettings.xkq())
            {
                global::w.EtcFunction.ShowNotice((string)g.kk.arxk());
            }
            else
            {
                global::w.EtcFunction.ShowNotice((string)g.kk.arwt());
            }
            this.Cursor = Cursors.Default;
        }

        /// <summary>
        /// Computes left and top margins that centre the report on a 182 by 128 mm area, shifted by
        /// the clinic's adjustment. print_doc_ is not read. The result is in hundredths of an inch,
        /// the unit Margins uses.
        /// </summary>
        internal System.Drawing.Printing.Margins GetReportMargins(System.Drawing.Printing.PrintDocument print_doc_, C1.C1Report.C1Report report_)
        {
            //レポートの合計サイズを取得
            var report_width_ = report_.Layout.Width;
            // The height is the sum of all five sections. A section added to the template without
            // a term here is left out of the centring.
            double report_height_ = 0;
            report_height_ += report_.Sections[C1.C1Report.SectionTypeEnum.Detail].Height;
            report_height_ += report_.Sections[C1.C1Report.SectionTypeEnum.Header].Height;
            report_height_ += report_.Sections[C1.C1Report.SectionTypeEnum.PageHeader].Height;
            report_height_ += report_.Sections[C1.C1Report.SectionTypeEnum.PageFooter].Height;
            report_height_ += report_.Sections[C1.C1Report.SectionTypeEnum.Footer].Height;

            // Width comes from the layout while height is summed from sections, so both are in the
            // same twip unit before the division.
            var report_size = new System.Drawing.SizeF((float)(report_width_ / 56.7), (float)(report_height_ / 56.7));

            //印刷位置の調整値を取得
            var def_ = global::w.ClinicSettings.GetPrintAjust_SpecAndReceiptB5B6();

            // 56.7 converts the report's twips to millimetres (1440 twips per inch / 25.4 mm). For
            // example, a layout width of 8505 twips gives 150 mm.
            var left = (int)Math.Round(((182 - report_size.Width) / 2 + def_.X) / 0.254f);
            // Dividing by 0.254 turns millimetres into hundredths of an inch. For example, a 100
            // mm high report with def_.Y of 2 gives (128 - 100) / 2 + 2 = 16 mm, and 16 / 0.254 =
            // 62.99, which rounds to a top margin of 63. A report larger than the area after
            // adjustment gives a negative value, which the Margins constructor rejects with an
            // exception.
            var top_ = (int)Math.Round(((128 - report_size.Height) / 2 + def_.Y) / 0.254f);

            // Only the left and top margins are set. The right and bottom margins stay 0 because
            // the report's own size fixes where it ends.
            var margins_ = new System.Drawing.Printing.Margins(left, 0, top_, 0);
            return margins_;
        }

        /// <summary>
        /// All three ShowPrintForm methods pass this form and their arguments unchanged to the
        /// matching Accessors method.
        /// </summary>
        public void ShowPrintForm_Receipt_Deposit_Withdrawal(bool is_copies)
        {
            FormAccount.Accessors.ShowPrintForm_Receipt_Deposit_Withdrawal(this, is_copies);
        }

        /// <summary>
        /// Saves the text on entry so that tbx_account_date_Leave can put it back after an invalid
        /// date.
        /// </summary>
        private void tbx_account_date_Enter(object sender, System.EventArgs e)
        {
            var textbox_ = (TextBox)sender;
            _textBeforeEdit = textbox_.Text;
        }
        private void kyf(object sender, System.Windows.Forms.MouseEventArgs e)
        {
        }
        private void tbx_bill_limitdate_Validated(object sender, System.EventArgs e)
        {
            var textBox2_ = (TextBox)sender;
            var strErrMsg_ = "";

            // CheckDate fills strErrMsg_ through the ref argument, and that text is what the
            // dialog shows on failure. On success the text is reformatted, but _textBeforeEdit is
            // left set here, unlike tbx_bill_date_Validated.
            if (global::w.EtcFunction.CheckDate(textBox2_.Text, ref strErrMsg_))
            {
                var tempVar = textBox2_;
                DateTime date_ = Conversions.ToDate(textBox2_.Text);
                tempVar.Text = date_.ToString((string)g.kk.ydn());
            }
            else
            {
                DialogDefault dialog = new DialogDefault(strErrMsg_, (string)g.kk.yxp(), MessageBoxButtons.OK, System.Drawing.SystemIcons.Exclamation);
                dialog.ShowDialog(this);
                textBox2_.Text = _textBeforeEdit;
                // _textBeforeEdit is cleared after the restore, so a later failure cannot bring back an older
                // value.
                _textBeforeEdit = "";
                textBox2_.Focus();
            }
        }
        /// <summary>
        /// Selecting all on entry means the first typed key replaces the whole amount instead of
        /// adding to it.
        /// </summary>
        private void tbx_payback_withdrawal_amount_Enter(object sender, System.EventArgs e)
        {
            ((TextBox)sender).SelectAll();
        }
        private void o(object sender, System.Windows.Forms.MouseEventArgs e)
        {
            ((TextBox)sender).SelectAll();
        }

        /// <summary>
        /// Saves the text for tbx_bill_limitdate_Validated to restore when the date check fails.
        /// </summary>
        private void tbx_bill_limitdate_Enter(object sender, System.EventArgs e)
        {
            var tmxb = (TextBox)sender;
            _textBeforeEdit = tmxb.Text;
        }
        private void p(object sender, System.Windows.Forms.MouseEventArgs e)
        {
        }
        private void qV(object sender, System.EventArgs e)
        {
            var textbox_ = (TextBox)sender;
            textbox_.SelectAll();
        }
        private void tbx_payback_withdrawal_amount_KeyPress(object sender, System.Windows.Forms.KeyPressEventArgs e)
        {
            var textbox_ = (TextBox)sender;

            // Character code 8 skips every check below and passes through unchanged, so it still
            // works when the length limit has been reached.
            if (e.KeyChar == 8)
            {
            }
            else if (textbox_.TextLength >= 7 & textbox_.SelectionLength == 0)
            {
                // Once the box holds 7 or more characters and nothing is selected, any other key
                // is swallowed. With a selection the key can still replace it, so the limit only
                // blocks keys that would lengthen the text.
                e.Handled = true;
            }
            else if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Conversions.ToString(e.KeyChar), (string)g.kk.ylh(), false) == 0)
            {
                // When the box is empty or already holds only this string, the text becomes
                // exactly that string once, so it is never doubled.
                if (textbox_.Text.Equals("") | textbox_.Text.Equals((string)g.kk.ylh()))
                {
                    e.Handled = true;
                    textbox_.Text = (string)g.kk.ylh();
                    textbox_.SelectionStart = textbox_.TextLength;
                }
                else if (textbox_.SelectionStart == 0)
                {
                    e.Handled = true;
                    if (textbox_.SelectionLength != 0)
                    {
                        // When the typed key equals that string and the caret is at the start with
                        // a selection, the selection is replaced by the string plus the text after
                        // the selection. Passing the result through ToInteger drops leading zeros
                        // and normalises the number. The conversion throws if the result is not
                        // numeric.
                        var rest_ = textbox_.Text.Substring(textbox_.SelectionStart + textbox_.SelectionLength);
                        textbox_.Text = rest_.Equals("") ? (string)g.kk.ylh() : Conversions.ToInteger(g.kk.ylh() + rest_).ToString();
                    }
                    // With the caret at the start and nothing selected, the key is swallowed and
                    // only the caret moves to the end. When SelectionStart is above 0, no branch
                    // sets Handled, so the key is typed where the caret is.
                    textbox_.SelectionStart = textbox_.TextLength;
                }
            }
        }

        /// <summary>
        /// 会計の領収書印刷を行います。
        /// </summary>
        internal void PrintAccountReceipt(DialogPrintSettingBillReceipt dlg_)
        {
            //宣言.使用するレポートファイルのパスを生成します。
            var strReportFilePath_ = System.IO.Path.GetFullPath(global::w.ac.PATH_RESOURCE_DIR + g.kk.arxc());
            // Same missing-template check as the other two print methods, using the arxc template.
            if (!System.IO.File.Exists(strReportFilePath_))
            {
                var msg_ = g.kk.aemc() + strReportFilePath_ + g.kk.aemd();
                MessageBox.Show(msg_, (string)g.kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            this.Cursor = Cursors.WaitCursor;
            //宣言.印刷対象のC1Reportを作成します。引数には使用するレポートファイルのパスを設定します。
            //画面編集情報からC1Reportの書き換えを行います。Labelコントロールなどは1ヶ所で個別に設定して下さい。
            var report_ = this.CreateReceiptReport(strReportFilePath_, dlg_);
            // After a(dlg_, report_) this method shows no notice and writes nothing to the
            // database, unlike a(dlg_) and kyd(dlg_).
            if (report_ == null)
            {
                this.Cursor = Cursors.Default;
                return;
            }
            this.a(dlg_, report_);
            this.Cursor = Cursors.Default;
        }

        public void ShowPrintForm_Bill(bool is_copies, bool is_feeburden)
        {
            FormAccount.Accessors.ShowPrintForm_Bill(this, is_copies, is_feeburden);
        }

        /// <summary>
        /// Saves the text so tbx_bill_date_Validated can restore it when the date check fails.
        /// </summary>
        private void tbx_bill_date_Enter(object sender, System.EventArgs e)
        {
            var textbox_ = (TextBox)sender;
            _textBeforeEdit = textbox_.Text;
        }
        private void Z(object sender, System.Windows.Forms.MouseEventArgs e)
        {
            ((TextBox)sender).SelectAll();
        }

        /// <summary>
        /// Unlike the limit-date handler, this one clears _textBeforeEdit on both paths, so the
        /// value only lives from Enter to the next validation.
        /// </summary>
        private void tbx_bill_date_Validated(object sender, System.EventArgs e)
        {
            var textBox5_ = (TextBox)sender;
            var strErrMsg_ = "";
            if (global::w.EtcFunction.CheckDate(textBox5_.Text, ref strErrMsg_))
            {
                var tempVar = textBox5_;
                DateTime date_ = Conversions.ToDate(textBox5_.Text);
                tempVar.Text = date_.ToString((string)g.kk.ydn());
                _textBeforeEdit = "";
            }
            else
            {
                DialogDefault dialog = new DialogDefault(strErrMsg_, (string)g.kk.yxp(), MessageBoxButtons.OK, System.Drawing.SystemIcons.Exclamation);
                dialog.ShowDialog(this);
                textBox5_.Text = _textBeforeEdit;
                _textBeforeEdit = "";
                textBox5_.Focus();
            }
        }
        /// <summary>
        /// qo, qV and the Enter handler for the amount box all select the whole text on the same
        /// terms.
        /// </summary>
        private void qo(object sender, System.EventArgs e)
        {
            ((TextBox)sender).SelectAll();
        }
        private void I(object sender, System.Windows.Forms.MouseEventArgs e)
        {
            ((TextBox)sender).SelectAll();
        }
        private void qp(object sender, System.EventArgs e)
        {
            TextBox textbox_ = (TextBox)sender;
        }
        private void qZ(object sender, System.EventArgs e)
        {
            if (ktf)
            {
            }
        }
        //返金/領収書印刷
        internal void kyd(DialogPrintSettingBillReceipt dlg_)
        {
            //宣言.使用するレポートファイルのパスを生成します。
            var strReportFilePath_ = System.IO.Path.GetFullPath(global::w.ac.PATH_RESOURCE_DIR + g.kk.arll());
            // This print method uses the same arll template as a(dlg_), but builds the report
            // through the kyd(path, dlg_) overload.
            if (!System.IO.File.Exists(strReportFilePath_))
            {
                var msg_ = g.kk.aemc() + strReportFilePath_ + g.kk.aemd();
                MessageBox.Show(msg_, (string)g.kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            this.Cursor = Cursors.WaitCursor;

            //宣言.印刷対象のC1Reportを作成します。引数には使用するレポートファイルのパスを設定します。
            //画面編集情報からC1Reportの書き換えを行います。Labelコントロールなどは1ヶ所で個別に設定して下さい。
            var report_ = kyd(strReportFilePath_, dlg_);

            // <20100930166343609 ここから>
            if (report_ == null)
            {
                this.Cursor = Cursors.Default;
                return;
            }
            // <20100930166343609 ここまで>
            this.a(dlg_, report_);
            // The print sequence is updated only after the report has been printed.
            var sqlcon_ = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString2);
            // Only errors from building and running the update are caught and cleared. An
            // exception from Open leaves the method through the finally, which disposes the
            // connection.
            try
            {
                sqlcon_.Open();
                try
                {
                    var cmdUP_ = sqlcon_.CreateCommand();
                    // The update writes today's date in the agyd format and dlg_.IssuedNumber plus
                    // one; for example, an IssuedNumber of 41 stores 42.
                    cmdUP_.CommandText = g.kk.yyj()
                                         + global::w.ac.MST_GENERAL
                                         + g.kk.arwr()
                                         + DateTime.Today.ToString((string)g.kk.agyd())
                                         + g.kk.arws()
                                         + Conversions.ToString(dlg_.IssuedNumber + 1)
                                         + g.kk.yqa();

                    cmdUP_.ExecuteNonQuery();
                }
                catch (Exception ex1_)
                {
                    ProjectData.SetProjectError(ex1_);
                    ProjectData.ClearProjectError();
                }
            }
            finally
            {
                if (sqlcon_ != null)
                    sqlcon_.Dispose();
            }
            this.Cursor = Cursors.Default;
        }

        public void ShowPrintForm_Receipt_Normal(bool is_copies, string receipt_no, string sequential_no, string proviso)
        {
            FormAccount.Accessors.ShowPrintForm_Receipt_Normal(this, is_copies, receipt_no, sequential_no, proviso);
        }
        /// <summary>
        /// Returns true only when the first TBL_SPEC row for custid has a non-null value in the
        /// arwd column equal to today's date text. An exception from Fill is not caught here and
        /// reaches the caller after the adapter is disposed.
        /// </summary>
        private bool W(int custid)
        {
            // SqlDataAdapter.Fill opens and closes the connection by itself, so no explicit Open
            // is needed.
            var adp = new System.Data.SqlClient.SqlDataAdapter(
                g.kk.ypv() + global::w.ac.TBL_SPEC + g.kk.yxq() + Conversions.ToString(custid),
                global::w.ac.ConnectionString1);
            try
            {
                var dt = new System.Data.DataTable();

                adp.Fill(dt);

                // No row, or DBNull in the column, falls through to the final false.
                if (dt.Rows.Count > 0)
                {
                    var value_ = dt.Rows[0][(string)g.kk.arwd()];
                    if (!Information.IsDBNull(System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(value_)))
                    {
                        var dateText_ = Conversions.ToString(value_);

                        // The stored value counts as today's only when its text matches exactly
                        // the date text formatted with the same format string. A different stored
                        // format reads as false.
                        if (dateText_.Equals(Microsoft.VisualBasic.DateAndTime.Today.ToString((string)g.kk.ydn())))
                        {
                            return true;
                        }
                    }
                }
            }
            finally
            {
                if (adp != null)
                {
                    ((IDisposable)adp).Dispose();
                }
            }
            return false;
        }
        /// <summary>
        /// Reads the first joined customer and pet row for custid and inserts a visitor row from
        /// its fields. It then updates the customer table inside one transaction and returns the
        /// number given back by the insert.
        /// </summary>
        private int InsertVisitor(int custid)
        {
            // -1 is returned when the customer query finds no row or the insert fails.
            var sequencial_no_ = -1;

            var adapter_ = new System.Data.SqlClient.SqlDataAdapter(
                g.kk.ypv() + global::w.ac.TBL_CUSTDATA + g.kk.aahi() + global::w.ac.TBL_PETDATA + g.kk.agqx() + g.kk.ypz() + Conversions.ToString(custid), global::w.ac.ConnectionString1)
                ;

            var t_d_custdata_ = new System.Data.DataTable();
            // Fill runs outside any try block, so a query error here reaches the caller and
            // nothing is inserted.
            adapter_.Fill(t_d_custdata_);

            if (t_d_custdata_.Rows.Count > 0)
            {
                var _row = t_d_custdata_.Rows[0];
                // ToInteger throws on a DBNull fee. That throw happens outside the transaction, so
                // the caller receives it.
                var input_fee_ = Conversions.ToInteger(_row[(string)g.kk.abrv()]);
                var _pet_name = Conversions.ToString(_row[(string)g.kk.yhm()]);
                var _pet_info = Conversions.ToString(_row[(string)g.kk.zqk()]) + g.kk.xtr() + Conversions.ToString(_row[(string)g.kk.zql()]);
                var _pet_informal = Conversions.ToString(_row[(string)g.kk.aauk()]);
                var _today = Conversions.ToString(DateTime.Today.ToString((string)g.kk.ydn()));
                var _custom_name = Conversions.ToString(_row[(string)g.kk.yhn()]);
                var _nickname = Conversions.ToString(_row[(string)g.kk.yku()]);

                var _strSQL = new System.Text.StringBuilder();
                // After the fixed fragments come the values in this order: fee, custid, the five
                // quoted texts, today's date and the current time. Changing their order changes
                // which value lands in which place in the statement.
                _strSQL.Append(g.kk.zej() + global::w.ac.TBL_VISITOR);
                _strSQL.Append(g.kk.aarr());
                _strSQL.Append(g.kk.zgd());
                _strSQL.Append(g.kk.zge());
                _strSQL.Append(g.kk.agij());
                _strSQL.Append(g.kk.agik());
                _strSQL.Append(g.kk.agil());
                _strSQL.Append(g.kk.agim());
                _strSQL.Append(g.kk.agin());
                _strSQL.Append(g.kk.agio());
                _strSQL.Append(g.kk.ycw());
                _strSQL.Append(g.kk.agiq());
                _strSQL.Append(g.kk.yht() + Conversions.ToString(input_fee_));
                _strSQL.Append(g.kk.ypo() + Conversions.ToString(custid));
                // Single quotes are doubled because these values are placed straight into the SQL
                // text. The date strings and numbers come from formatting, not from user text, so
                // they are not escaped.
                _strSQL.Append(g.kk.zfi() + _pet_name.Replace("'", "''") + g.kk.ydw());
                _strSQL.Append(g.kk.zfi() + _pet_info.Replace("'", "''") + g.kk.ydw());
                _strSQL.Append(g.kk.zfi() + _pet_informal.Replace("'", "''") + g.kk.ydw());
                _strSQL.Append(g.kk.zfi() + _custom_name.Replace("'", "''") + g.kk.ydw());
                _strSQL.Append(g.kk.zfi() + _nickname.Replace("'", "''") + g.kk.ydw());
                _strSQL.Append(g.kk.zfi() + _today + g.kk.ydw());
                _strSQL.Append(g.kk.zfi() + DateTime.Now.ToString((string)g.kk.agir()) + g.kk.ydw());
                _strSQL.Append(g.kk.ytg());
                _strSQL.Append(g.kk.yyi());

                var con_ = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    con_.Open();
                    var tempcmd_ = con_.CreateCommand();
                    tempcmd_.Transaction = con_.BeginTransaction();

                    try
                    {
                        tempcmd_.CommandText = _strSQL.ToString();
                        // The insert returns the new sequence number through ExecuteScalar, and
                        // the customer update runs in the same transaction. A failure in either
                        // step rolls back both and shows the error. In that case the method
                        // returns -1, because the variable keeps its start value.
                        sequencial_no_ = Conversions.ToInteger(tempcmd_.ExecuteScalar());

                        _strSQL.Clear();
                        _strSQL.Append(g.kk.yyj() + global::w.ac.TBL_CUSTDATA);
                        // The update reuses _today from the insert, so both statements carry the
                        // same date text even if midnight passes between them. The current time
                        // uses the zfl format here, where the insert used agir.
                        _strSQL.Append(g.kk.agis() + _today + g.kk.ydw());
                        _strSQL.Append(g.kk.agit() + DateTime.Now.ToString((string)g.kk.zfl()) + g.kk.ydw());
                        _strSQL.Append(g.kk.aaqf() + Conversions.ToString(input_fee_));

                        tempcmd_.CommandText = _strSQL.ToString();
                        var temp_ = tempcmd_.ExecuteNonQuery();

                        tempcmd_.Transaction.Commit();
                    }
                    catch (Exception ex1_)
                    {
                        ProjectData.SetProjectError(ex1_);
                        Exception err = ex1_;
                        tempcmd_.Transaction.Rollback();

                        MessageBox.Show(err.Message, (string)g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);

                        ProjectData.ClearProjectError();
                    }

                    // Close runs after either a commit or a rollback. The finally disposes the
                    // connection even when Open or BeginTransaction throws.
                    con_.Close();
                }
                finally
                {
                    if (con_ != null)
                    {
                        ((IDisposable)con_).Dispose();
                    }
                }
            }

            var result_ = sequencial_no_;

            return result_;
        }
        /// <summary>
        /// Chooses one of four layouts in a fixed order. kte above 0 comes first, then a positive
        /// _billAmount equal to _cardPayment, then _depositApplied above 0, and otherwise the
        /// refund or change case. Each line puts a label and a yie-formatted amount into 20
        /// characters. For example, a 5-character amount pads the label to 15. A label longer than
        /// that space makes the line longer than 20.
        /// </summary>
        private void j(string uyi5_)
        {
            var _view = "";

            //預託金
            if (kte > 0)
            {
                var _received = ktd.ToString((string)g.kk.yie());
                var _deposit = kte.ToString((string)g.kk.yie());
                // Each display line is 20 characters, with the label padded left and the amount
                // right-aligned. Two lines make 40 characters. A single-line message is padded to
                // 40 so the second line is cleared.
                var _receivedLine = ((string)g.kk.arpq()).PadRight(20 - _received.Length) + _received;
                var _depositLine = ((string)g.kk.arpr()).PadRight(20 - _deposit.Length) + _deposit;
                _view = _receivedLine + _depositLine;
            }
            else if (_billAmount > 0 && _billAmount == _cardPayment)
            {

                var _after_fee = _cardPayment.ToString((string)g.kk.yie());
                var _fee = "";

                // The ClinicSettings.xkq() result picks between the arvw and arps labels; the
                // amount shown is _cardPayment in both cases.
                if (global::w.ClinicSettings.xkq())
                {
                    _fee = ((string)g.kk.arvw()).PadRight(20 - _after_fee.Length) + _after_fee;
                }
                else
                {
                    _fee = ((string)g.kk.arps()).PadRight(20 - _after_fee.Length) + _after_fee;
                }

                _view = _fee.PadRight(40);
            }
            else if (_depositApplied > 0)
            {

                // The absolute value is shown, and the sign only chooses the label: negative
                // amounts use the arpt label.
                var _random = Math.Abs(_billAmount);
                var _before_random = _random.ToString((string)g.kk.yie());
                // The second line always shows ksx under the arpu label, whatever the sign of
                // _billAmount.
                var _foorcc = ksx.ToString((string)g.kk.yie());

                string _firstLine;

                if (_billAmount < Decimal.Zero)
                {
                    _firstLine = ((string)g.kk.arpt()).PadRight(20 - _before_random.Length) + _before_random;
                }
                else
                {
                    _firstLine = ((string)g.kk.arpq()).PadRight(20 - _before_random.Length) + _before_random;
                }

                var _secondLine = ((string)g.kk.arpu()).PadRight(20 - _foorcc.Length) + _foorcc;

                _view = _firstLine + _secondLine;
            }
            else
            {
                string _fund = "";
                string _changed = "";

                //返金
                if ((ktd > _billAmount))
                {
                    var _diff = (ktd - _billAmount).ToString((string)g.kk.yie());
                    _fund = ((string)g.kk.arvx()).PadRight(20 - _diff.Length) + _diff;
                    _view = _fund.PadRight(40);
                }
                else
                {
                    // With no number given, the amount and ktd are shown. Otherwise, ToInteger(uyi5_) is
                    // called twice and the difference from _billAmount is shown on the second line.
                    if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(uyi5_, "", false) == 0)
                    {
                        var _current = _billAmount.ToString((string)g.kk.yie());
                        var _got = ktd.ToString((string)g.kk.yie());
                        _fund = ((string)g.kk.arpv()).PadRight(20 - _current.Length) + _current;
                        _changed = ((string)g.kk.arpq()).PadRight(20 - _got.Length) + _got;
                    }
                    else
                    {
                        // Reached only when ktd is not above _billAmount. For example, uyi5_
                        // "5000" with _billAmount 3200 shows 5000 on the first line and 1800 on
                        // the second.
                        var _origin = ToInteger(uyi5_).ToString((string)g.kk.yie());
                        var _amount = (ToInteger(uyi5_) - _billAmount).ToString((string)g.kk.yie());
                        _fund = ((string)g.kk.arpw()).PadRight(20 - _origin.Length) + _origin;
                        _changed = ((string)g.kk.arpx()).PadRight(20 - _amount.Length) + _amount;
                    }

                    _view = _fund + _changed;
                }
            }

            // The finished text goes to xgp, and then Q is called with no arguments. j changes
            // none of the form's fields.
            global::w.EtcFunction.xgp(_view);
            global::w.EtcFunction.Q();
        }
        private void cb()
        {
            var nowTurnover = wna(); // 現在残高
            // The displayed value is the current balance plus kvy minus kvz. Zero and above are
            // shown in black, and negative values in red.
            var remain = nowTurnover + kvy - kvz;
            // The arsx string is appended directly after the number with no formatting, so the
            // text shows the decimal as Conversions.ToString renders it.
            uyk.Text = Conversions.ToString(remain) + g.kk.arsx();
            if (remain >= Decimal.Zero)
            {
                uyk.ForeColor = System.Drawing.Color.Black;
            }
            else
            {
                uyk.ForeColor = System.Drawing.Color.Red;
            }
        }

        private void btn_attending_default_page1_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
        {

            var btn = (System.Windows.Forms.Button)sender;
            var btn_fontFamily = btn.Font.FontFamily;
            var btn_size = btn.Font.Size;

            // When APPSIZE is not 1, the caption is drawn one point smaller and one pixel further
            // right, so it fits the button.
            if (MDIParentStart.APPSIZE != 1)
            {
                btn_size = btn.Font.Size - 1;
            }

            // A new font is built on each paint and disposed in the finally, so repeated repaints
            // do not hold on to font objects.
            var fnt_ = new System.Drawing.Font(btn_fontFamily, btn_size);
            try
            {
                e.Graphics.DrawString((string)g.kk.aguj(), fnt_, System.Drawing.Brushes.Black,
                    MDIParentStart.APPSIZE != 1 ? 2 : 1, 3);
            }
            finally
            {
                if (fnt_ != null)
                {
                    ((System.IDisposable)fnt_).Dispose();
                }
            }
        }
        /// <summary>
        /// Draws the same aguj caption with the same size rule and offsets as
        /// btn_attending_default_page1_Paint, so the two buttons look alike.
        /// </summary>
        private void btn_cashier_default_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
        {

            var btn = (System.Windows.Forms.Button)sender;
            var btn_fontFamily = btn.Font.FontFamily;
            var btn_size = btn.Font.Size;

            if (MDIParentStart.APPSIZE != 1)
            {
                btn_size = btn.Font.Size - 1;
            }

            var fnt_ = new System.Drawing.Font(btn_fontFamily, btn_size);
            try
            {
                e.Graphics.DrawString((string)g.kk.aguj(), fnt_, System.Drawing.Brushes.Black,
                    MDIParentStart.APPSIZE != 1 ? 2 : 1, 3);
            }
            finally
            {
                if (fnt_ != null)
                {
                    ((System.IDisposable)fnt_).Dispose();
                }
            }
        }
    }
}
