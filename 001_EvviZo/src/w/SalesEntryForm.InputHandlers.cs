/*
 * Handles input on the sales-entry form and writes the sale to the database. Grid hover handlers
 * show a note from ryokinTable for the hovered row's code. Each date text box saves its text on
 * Enter so that its Leave handler can either normalize the text or put it back, and changed
 * insurance and optional dates are copied into saleRow. The register button runs a chain of checks
 * that append to one shared message, and it saves by insuranceType only when all of them pass.
 * SaveSales writes the sale, slip and detail lines in one transaction, while two helpers total
 * line amounts with a discount share and tax rounding.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Res = g.kk;

namespace w
{
    internal partial class SalesEntryForm : System.Windows.Forms.Form
    {
        /// <summary>
        /// Sets the grid tooltip only when salesGridToolTipEnabled is set and the pointer is on a
        /// non-fixed row in the column named by resource yxn. Every other path hides the tooltip,
        /// including a code with no ryokinTable match and an empty note. The position comes from
        /// grid.MouseRow and MouseCol rather than from e. The code is read from another column of
        /// the same row and matched through a DataTable.Select filter.
        /// </summary>
        private void SalesGrid_MouseEnterCell(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
        {
            if (salesGridToolTipEnabled)
            {
                C1.Win.C1FlexGrid.C1FlexGrid grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
                int row = grid.MouseRow;
                int col = grid.MouseCol;
                // Rows below grid.Rows.Fixed are header rows, so hovering a header never shows a
                // note.
                if (row >= grid.Rows.Fixed && col == grid.Cols.IndexOf((string)Res.yxn()))
                {
                    string code = Conversions.ToString(grid[row, grid.Cols.IndexOf((string)Res.ypt())]);
                    // The filter is the resource prefix followed by the cell's code text as it
                    // stands; when several rows match, only the first row's note is used.
                    DataRow[] found = ryokinTable.Select((string)Res.yyw() + code);
                    if (found.Length > 0)
                    {
                        string note = Conversions.ToString(found[0][(string)Res.zak()]);
                        // VB string comparison treats a null string as equal to "", so a null note
                        // and an empty note both take the hide branch.
                        if (Operators.CompareString(note, "", false) != 0)
                        {
                            string tipText = "";
                            tipText = (string)Res.zal();
                            // The text is resource fragments around the code and the note. It is
                            // attached to the whole grid rather than to a cell, which is why every
                            // other path, and the leave handler, must hide it.
                            tipText = tipText + (string)Res.zam() + code + (string)Res.zan() + note + (string)Res.zao() + (string)Res.zap();
                            salesGridToolTip.SetToolTip(grid, tipText);
                        }
                        else
                        {
                            salesGridToolTip.Hide();
                        }
                    }
                    else
                    {
                        salesGridToolTip.Hide();
                    }
                }
                else
                {
                    salesGridToolTip.Hide();
                }
            }
            else
            {
                salesGridToolTip.Hide();
            }
        }

        /// <summary>
        /// Hiding on every cell exit means a tooltip never carries over to the next cell;
        /// MouseEnterCell decides afresh for the new cell.
        /// </summary>
        private void SalesGrid_MouseLeaveCell(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
        {
            salesGridToolTip.Hide();
        }

        /// <summary>
        /// Saves the text at focus so that DateTextBox_Leave can put it back when the new text
        /// fails the date check. EditDateTextBox_Enter writes the same field.
        /// </summary>
        private void DateTextBox_Enter(object sender, EventArgs e)
        {
            dateTextOnEnter = ((TextBox)sender).Text;
        }

        /// <summary>
        /// EtcFunction.CheckDate decides validity and fills errorMessage by reference on failure.
        /// Valid text is rewritten in the resource format ydn, so every accepted spelling is shown
        /// the same way. Invalid text brings up errorMessage in a modal dialog, restores the saved
        /// text and returns focus to the box.
        /// </summary>
        private void DateTextBox_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            string errorMessage = "";
            if (global::w.EtcFunction.CheckDate(textBox.Text, ref errorMessage))
            {
                textBox.Text = Conversions.ToDate(textBox.Text).ToString((string)Res.ydn());
                dateTextOnEnter = "";
            }
            else
            {
                EvviZo.DialogDefault dialog = new EvviZo.DialogDefault(errorMessage, (string)Res.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                dialog.ShowDialog(this);
                textBox.Text = dateTextOnEnter;
                dateTextOnEnter = "";
                textBox.Focus();
            }
        }

        /// <summary>
        /// Swallows the Enter key and sends the key sequence from resource abos in its place.
        /// SendWait returns only after that input has been processed, so it takes effect before
        /// this handler ends.
        /// </summary>
        private void DateTextBox_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
                SendKeys.SendWait((string)Res.abos());
            }
        }

        /// <summary>
        /// Shares dateTextOnEnter with DateTextBox_Enter. Only one box can hold focus at a time, so
        /// each Enter overwrites whatever the other box saved.
        /// </summary>
        private void EditDateTextBox_Enter(object sender, EventArgs e)
        {
            dateTextOnEnter = ((TextBox)sender).Text;
        }

        /// <summary>
        /// Validation runs only when hwn is 2; for any other value the text is left as typed.
        /// Unlike DateTextBox_Leave, this uses Information.IsDate and builds its own message from
        /// today's date in the ydn and abgt formats. It does not clear dateTextOnEnter, and it
        /// requests focus before restoring the text.
        /// </summary>
        private void EditDateTextBox_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            if (hwn == 2)
            {
                if (Information.IsDate(textBox.Text))
                {
                    textBox.Text = Conversions.ToDate(textBox.Text).ToString((string)Res.ydn());
                }
                else
                {
                    string message = (string)Res.abmz() + DateAndTime.Today.ToString((string)Res.ydn()) + (string)Res.abnb() + DateAndTime.Today.ToString((string)Res.abgt()) + (string)Res.abnc();
                    EvviZo.DialogDefault dialog = new EvviZo.DialogDefault(message, (string)Res.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    dialog.ShowDialog(this);
                    textBox.Focus();
                    textBox.Text = dateTextOnEnter;
                }
            }
        }

        /// <summary>
        /// Marking Enter as handled keeps the carriage return from reaching the text box, so
        /// pressing Enter does nothing there.
        /// </summary>
        private void TextBox_SuppressEnterKey(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
            }
        }

        /// <summary>
        /// Builds one query from resource fragments, the sales table name, salesId and two saleRow
        /// values, then fills a new table. The SqlDataAdapter opens and closes its own connection
        /// from the connection string. Any exception is swallowed, so the caller gets an empty or
        /// partly filled table and cannot tell a failure from a sale with no rows.
        /// </summary>
        private DataTable LoadSalesTable(int salesId)
        {
            DataTable table = new DataTable();
            StringBuilder query;
            try
            {
                query = new StringBuilder();
                query.Append((string)Res.ypv() + ac.TBL_SALES);
                query.Append((string)Res.ypz() + Conversions.ToString(salesId));
                query.Append((string)Res.ahub());
                query.Append((string)Res.zhx());
                // EscapeSqlLiteral doubles the quotes in this text value, for example it's becomes
                // it''s.
                query.Append((string)Res.zhw() + EscapeSqlLiteral(Conversions.ToString(saleRow[(string)Res.zib()])) + (string)Res.ydw());
                query.Append((string)Res.aunl() + Conversions.ToString(saleRow[(string)Res.zhz()]));
                query.Append((string)Res.aunm());
                using (SqlDataAdapter adapter = new SqlDataAdapter(query.ToString(), ac.ConnectionString1))
                {
                    adapter.Fill(table);
                }
            }
            catch (Exception ex)
            {
                // Calling SetProjectError and then ClearProjectError at once leaves the VB Err
                // object empty; the exception itself is dropped.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }

            DataTable result = table;
            return result;
        }

        /// <summary>
        /// optionalDateTextOnEnter is shared with OptionalDateTextBox_Enter; each Enter overwrites
        /// it.
        /// </summary>
        private void InsuranceDateTextBox_Enter(object sender, EventArgs e)
        {
            optionalDateTextOnEnter = ((TextBox)sender).Text;
        }

        /// <summary>
        /// Works in two stages. First, non-empty text is checked with EtcFunction.CheckDate: valid
        /// text is rewritten in ydn, and invalid text brings up the error dialog and restores the
        /// saved text. Then, only if the text still differs from what it was on Enter, the change
        /// is either rejected as not a date or confirmed through DialogInsPfWarn before it is
        /// written to saleRow.
        /// </summary>
        private void InsuranceDateTextBox_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            string errorMessage = "";
            if (Operators.CompareString(textBox.Text, "", false) != 0)
            {
                if (global::w.EtcFunction.CheckDate(textBox.Text, ref errorMessage))
                {
                    textBox.Text = Conversions.ToDate(textBox.Text).ToString((string)Res.ydn());
                }
                else
                {
                    EvviZo.DialogDefault dialog = new EvviZo.DialogDefault(errorMessage, (string)Res.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    dialog.ShowDialog(this);
                    textBox.Text = optionalDateTextOnEnter;
                    textBox.Focus();
                }
            }

            // A restored entry equals the saved text and stops here. So does a date retyped in
            // another spelling that normalizes to the saved text, so no confirmation is asked for
            // it.
            if (Operators.CompareString(textBox.Text, optionalDateTextOnEnter, false) != 0)
            {
                // An empty box skips the error and goes to the confirmation, so clearing a date
                // also asks DialogInsPfWarn.
                if (Operators.CompareString(textBox.Text, "", false) != 0 && !Information.IsDate(textBox.Text))
                {
                    string message = (string)Res.abmz() + DateAndTime.Now.ToString((string)Res.ydn()) + (string)Res.afua() + DateAndTime.Now.ToString((string)Res.abgt()) + (string)Res.abnc();
                    MessageBox.Show(message, (string)Res.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    textBox.Text = optionalDateTextOnEnter;
                }
                else
                {
                    EvviZo.DialogInsPfWarn warnDialog = new EvviZo.DialogInsPfWarn();
                    switch (warnDialog.ShowDialog(this))
                    {
                        case DialogResult.Yes:
                            {
                                // Yes calls cw() before the text is normalized and stored. When
                                // the box was cleared, an empty string is written to the saleRow
                                // column.
                                this.cw();
                                if (Operators.CompareString(textBox.Text, "", false) != 0)
                                {
                                    textBox.Text = Conversions.ToDate(textBox.Text).ToString((string)Res.ydn());
                                }

                                saleRow[(string)Res.ahsj()] = textBox.Text;
                                break;
                            }

                        case DialogResult.No:
                            {
                                textBox.Text = optionalDateTextOnEnter;
                                textBox.Focus();
                                break;
                            }

                        // Any result other than Yes or No restores the old text but, unlike No,
                        // leaves focus wherever the user moved it.
                        default:
                            {
                                textBox.Text = optionalDateTextOnEnter;
                                break;
                            }
                    }
                }
            }
        }

        private void OptionalDateTextBox_Enter(object sender, EventArgs e)
        {
            optionalDateTextOnEnter = ((TextBox)sender).Text;
        }

        /// <summary>
        /// Has the same first stage as InsuranceDateTextBox_Leave, but a changed date is stored
        /// without confirmation. Changed non-empty text is parsed with DateTime.TryParse under the
        /// current culture, rewritten in ydn and copied to saleRow. Clearing the box changes only
        /// the text box, not saleRow.
        /// </summary>
        private void OptionalDateTextBox_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            string errorMessage = "";
            if (Operators.CompareString(textBox.Text, "", false) != 0)
            {
                if (global::w.EtcFunction.CheckDate(textBox.Text, ref errorMessage))
                {
                    textBox.Text = Conversions.ToDate(textBox.Text).ToString((string)Res.ydn());
                }
                else
                {
                    EvviZo.DialogDefault dialog = new EvviZo.DialogDefault(errorMessage, (string)Res.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    dialog.ShowDialog(this);
                    textBox.Text = optionalDateTextOnEnter;
                    textBox.Focus();
                }
            }

            if (Operators.CompareString(textBox.Text, optionalDateTextOnEnter, false) != 0 && Operators.CompareString(textBox.Text, "", false) != 0)
            {
                DateTime parsedDate;
                if (!DateTime.TryParse(textBox.Text, out parsedDate))
                {
                    string message = (string)Res.abmz() + DateTime.Now.ToString((string)Res.ydn()) + (string)Res.afua() + DateTime.Now.ToString((string)Res.abgt()) + (string)Res.abnc();
                    MessageBox.Show(message, (string)Res.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    textBox.Text = optionalDateTextOnEnter;
                }
                else
                {
                    textBox.Text = parsedDate.ToString((string)Res.ydn());
                    saleRow[(string)Res.ahvq()] = textBox.Text;
                }
            }
        }

        /// <summary>
        /// Calls xo() and xp(), then lets b fill message. A message from b is shown with a caption
        /// chosen by insuranceType, with extra text for GoodCustomer and Windows, and nothing else
        /// runs. Otherwise ValidateHasItems and then ValidateAmounts run, and each stops the click
        /// when it leaves a message. Only when both pass is the sale handed to wji, cx or cc by
        /// insuranceType. An insuranceType outside these three shows nothing and saves nothing,
        /// since neither switch has a default.
        /// </summary>
        private void RegisterButton_Click(object sender, EventArgs e)
        {
            string message = "";
            this.xo();
            this.xp();
            this.b(ref message);
            if (Operators.CompareString(message, "", false) != 0)
            {
                switch (insuranceType)
                {
                    case ac.InsuranceType.PF:
                        {
                            MessageBox.Show(message, (string)Res.asgk(), MessageBoxButtons.OK, MessageBoxIcon.Information);
                            break;
                        }

                    case ac.InsuranceType.GoodCustomer:
                        {
                            message = message + (string)Res.asgl();
                            MessageBox.Show(message, (string)Res.asgm(), MessageBoxButtons.OK, MessageBoxIcon.Information);
                            break;
                        }

                    case ac.InsuranceType.Windows:
                        {
                            message = message + (string)Res.asgn();
                            MessageBox.Show(message, (string)Res.asgo(), MessageBoxButtons.OK, MessageBoxIcon.Information);
                            break;
                        }
                }
            }
            else
            {
                // The returned flags are not read. Failure is detected by message no longer being
                // empty, which works because message is still empty at this point.
                this.ValidateHasItems(ref message);
                if (Operators.CompareString(message, "", false) != 0)
                {
                    message = message + (string)Res.asbi();
                    MessageBox.Show(message, (string)Res.asbj(), MessageBoxButtons.OK, MessageBoxIcon.Information);
                }
                else
                {
                    this.ValidateAmounts(ref message);
                    if (Operators.CompareString(message, "", false) != 0)
                    {
                        message = message + (string)Res.asbk();
                        MessageBox.Show(message, (string)Res.asbl(), MessageBoxButtons.OK, MessageBoxIcon.Information);
                    }
                    else
                    {
                        switch (insuranceType)
                        {
                            case ac.InsuranceType.PF:
                                {
                                    this.wji();
                                    break;
                                }

                            case ac.InsuranceType.GoodCustomer:
                                {
                                    this.cx();
                                    break;
                                }

                            case ac.InsuranceType.Windows:
                                {
                                    this.cc();
                                    break;
                                }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Counts items through wjg(). The separator ypq is added only when message already holds
        /// text, so messages from several checks are joined without a leading separator.
        /// </summary>
        private bool ValidateHasItems(ref string message)
        {
            bool isValid = true;
            int itemCount = this.wjg();
            if (itemCount == 0)
            {
                if (!message.Equals(""))
                {
                    message = message + (string)Res.ypq();
                }

                message = message + (string)Res.asat();
                isValid = false;
            }

            bool result = isValid;
            return result;
        }

        /// <summary>
        /// Checks both amounts independently, so both errors can be reported at once. For example,
        /// wjb() = -500 and wjc() = -20 give asaq, -500 formatted by yie and asar, then ypq, then
        /// asas, -20 and asar. A zero amount passes.
        /// </summary>
        private bool ValidateAmounts(ref string message)
        {
            bool isValid = true;
            int firstAmount = this.wjb();
            if (firstAmount < 0)
            {
                if (!message.Equals(""))
                {
                    message = message + (string)Res.ypq();
                }

                message = message + (string)Res.asaq() + firstAmount.ToString((string)Res.yie()) + (string)Res.asar();
                isValid = false;
            }

            int secondAmount = this.wjc();
            if (secondAmount < 0)
            {
                if (!message.Equals(""))
                {
                    message = message + (string)Res.ypq();
                }

                message = message + (string)Res.asas() + secondAmount.ToString((string)Res.yie()) + (string)Res.asar();
                isValid = false;
            }

            bool result = isValid;
            return result;
        }

        /// <summary>
        /// Splits a saleRow column at the resource delimiter zae, with no limit on the number of
        /// parts. It reports whether any part equals resource zaf exactly; String.Equals compares
        /// ordinally and case-sensitively, and the loop stops at the first match.
        /// </summary>
        private bool HasFlagEntry()
        {
            string[] entries = Strings.Split(Conversions.ToString(saleRow[(string)Res.ahsg()]), (string)Res.zae(), -1, CompareMethod.Binary);
            int start = 0;
            int last = entries.Length - 1;
            int index = start;
            bool found = default;
            while (index <= last)
            {
                if (entries[index].Equals((string)Res.zaf()))
                {
                    found = true;
                    break;
                }

                index = index + 1;
            }

            bool result = found;
            return result;
        }

        private void Reload()
        {
            this.cF();
        }

        /// <summary>
        /// Runs every statement on one command inside one transaction. The order is: F(salesRow),
        /// GetSalesRecordSql, a(saleTime), BuildDetailInsertSql, one BuildSalesDetailInsertSql
        /// statement per saleDetails row, a closing statement, then the optional a(command) step
        /// and key check. Commit comes last, and true is returned only after it. On an exception,
        /// the message and stack trace are logged and shown, and false is returned.
        /// </summary>
        private bool SaveSales(bool skipCheck)
        {
            IEnumerator rowEnumerator = null;
            bool saved = false;
            SqlCommand command;
            DataRow salesRow;
            int recordId = default;
            DateTime saleTime = default;
            int slipId = default;
            DataRow itemRow;
            string[] parts;
            string recordKey, slipKey;
            List<string> keys;
            try
            {
                using (SqlConnection connection = new SqlConnection(ac.ConnectionString1))
                {
                    connection.Open();
                    command = connection.CreateCommand();
                    command.Transaction = connection.BeginTransaction();
                    // DataTable.Copy duplicates the sales table, so F receives a detached copy of
                    // its first row; the later statements read the live saleRow instead.
                    salesRow = salesDataSet.Tables[ac.TBL_SALES].Copy().Rows[0];
                    command.CommandText = global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormCustInfo.F(salesRow) + (string)Res.algc();
                    // ExecuteScalar returns the first column of the first row the batch produces.
                    // It becomes recordId, which GetSalesRecordSql and the key check both use.
                    recordId = Conversions.ToInteger(command.ExecuteScalar());
                    command.CommandText = global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormCustInfo.GetSalesRecordSql(recordId, saleRow);
                    command.ExecuteNonQuery();
                    // saleTime is the current time plus one minute. The same value goes to the
                    // slip, to every detail row and to the closing statement, so they all carry
                    // one time.
                    saleTime = DateAndTime.Now;
                    saleTime = saleTime.AddMinutes(1.0);
                    command.CommandText = this.a(saleTime) + (string)Res.algc();
                    slipId = Conversions.ToInteger(command.ExecuteScalar());
                    // slipId from the previous scalar query ties the detail statement and every
                    // detail row to the slip.
                    command.CommandText = this.BuildDetailInsertSql(slipId);
                    command.ExecuteNonQuery();
                    try
                    {
                        rowEnumerator = saleDetails.Rows.GetEnumerator();
                        while (rowEnumerator.MoveNext())
                        {
                            itemRow = (DataRow)rowEnumerator.Current;
                            command.CommandText = this.BuildSalesDetailInsertSql(slipId, itemRow, saleTime);
                            command.ExecuteNonQuery();
                        }
                    }
                    finally
                    {
                        if (rowEnumerator is IDisposable)
                        {
                            (rowEnumerator as IDisposable).Dispose();
                        }
                    }

                    // The closing statement joins nine pieces: resource fragments around the sales
                    // table name, saleTime in the aaov format, ac.ub and the saleRow value of
                    // column zhz.
                    parts = new string[9];
                    parts[0] = (string)Res.yyj();
                    parts[1] = ac.TBL_SALES;
                    parts[2] = (string)Res.akxt();
                    parts[3] = saleTime.ToString((string)Res.aaov());
                    parts[4] = (string)Res.akxu();
                    parts[5] = ac.ub;
                    parts[6] = (string)Res.acej();
                    parts[7] = Conversions.ToString(saleRow[(string)Res.zhz()]);
                    parts[8] = (string)Res.yqa();
                    command.CommandText = string.Concat(parts);
                    command.ExecuteNonQuery();
                    // When hwj is set, a(command) runs on the same command and therefore inside
                    // the transaction.
                    if (hwj)
                    {
                        this.a(command);
                    }

                    // Runs only when hwk is set and the caller did not pass skipCheck.
                    // EtcFunction.a turns recordId and slipId into two strings on the open
                    // command, and rqu receives both.
                    if (hwk && !skipCheck)
                    {
                        recordKey = global::w.EtcFunction.a(command, recordId);
                        slipKey = global::w.EtcFunction.a(command, slipId);
                        parts = new string[] { recordKey, slipKey };
                        keys = new List<string>(parts);
                        // A false result skips Commit. Disposing the connection at the end of the
                        // using block then rolls back every statement above, as it also does on an
                        // exception.
                        if (!global::w.EtcFunction.rqu(keys))
                        {
                            return false;
                        }
                    }

                    command.Transaction.Commit();
                }

                saved = true;
            }
            catch (Exception ex)
            {
                // Every failure in the statements or their builders lands here. That includes the
                // exception rethrown by BuildDetailInsertSql, whose stack trace starts at that
                // rethrow.
                ProjectData.SetProjectError(ex);
                Exception error = ex;
                saved = false;
                string errorText = error.Message;
                WriteLog((string)Res.aune() + errorText + (string)Res.ypq() + error.StackTrace);
                MessageBox.Show((string)Res.aunf() + error.Message, (string)Res.aung(), MessageBoxButtons.OK, MessageBoxIcon.Error);
                ProjectData.ClearProjectError();
            }

            return saved;
        }

        /// <summary>
        /// Sums the lines whose zik column is true. From each zii amount it subtracts that line's
        /// share of the discount, in proportion to the subtotal, and then applies the tax rule. For
        /// example, amount 1000 with discount 100 and subtotal 3000 gives a share of 33.33... and a
        /// net of 966.66...; without OutTax this rounds half away from zero to 967. A zero subtotal
        /// gives no share, which avoids dividing by zero.
        /// </summary>
        private int CalculateCoveredTotal(DataTable table, decimal discount, decimal subtotal)
        {
            IEnumerator rowEnumerator = null;
            DataRow row;
            decimal amount, discountShare, netAmount, total = default;
            try
            {
                rowEnumerator = table.Rows.GetEnumerator();
                while (rowEnumerator.MoveNext())
                {
                    row = (DataRow)rowEnumerator.Current;
                    if (Conversions.ToBoolean(row[(string)Res.zik()]))
                    {
                        amount = Conversions.ToDecimal(row[(string)Res.zii()]);
                        decimal share;
                        if (decimal.Compare(subtotal, decimal.Zero) != 0)
                        {
                            share = decimal.Divide(decimal.Multiply(discount, amount), subtotal);
                        }
                        else
                        {
                            share = decimal.Zero;
                        }

                        discountShare = share;
                        netAmount = decimal.Subtract(amount, discountShare);
                        total = decimal.Add(total, netAmount);
                    }
                }
            }
            finally
            {
                if (rowEnumerator is IDisposable)
                {
                    (rowEnumerator as IDisposable).Dispose();
                }
            }

            // Under OutTax, the first character of insPlanCode picks the rule. For yhg or yhh, the
            // net times 1 + taxRate is truncated, so 966.66... at 0.1 gives 1063.33... and then
            // 1063. For yhi, the rounded net is added to FormAccount.RoundOutTax of the tax part.
            // Any other first character, or an empty insPlanCode, leaves the total unrounded here.
            string roundingMode;
            if (saleTaxType == ClinicSettings.TaxType.OutTax)
            {
                if (insPlanCode.Length > 0)
                {
                    roundingMode = insPlanCode.Substring(0, 1);
                    if (Operators.CompareString(roundingMode, (string)Res.yhg(), false) == 0 || Operators.CompareString(roundingMode, (string)Res.yhh(), false) == 0)
                    {
                        total = Conversion.Fix(decimal.Multiply(total, decimal.Add(decimal.One, taxRate)));
                    }
                    else if (Operators.CompareString(roundingMode, (string)Res.yhi(), false) == 0)
                    {
                        total = decimal.Add(Math.Round(total, MidpointRounding.AwayFromZero), EvviZo.FormAccount.RoundOutTax(decimal.Multiply(total, taxRate)));
                    }
                }
            }
            else
            {
                total = Math.Round(total, MidpointRounding.AwayFromZero);
            }

            // Convert.ToInt32 rounds any remaining fraction to the nearest even integer, so 966.5
            // becomes 966. It throws OverflowException beyond the int range.
            int result = Convert.ToInt32(total);
            return result;
        }

        /// <summary>
        /// Adds the zii amount of every line whose zil column is false. Unlike
        /// CalculateCoveredTotal, the amounts are added in full and then rounded half away from
        /// zero, so 100.5 + 200 gives 301.
        /// </summary>
        private int SumUncoveredAmount(DataTable table, decimal discount, decimal subtotal)
        {
            IEnumerator rowEnumerator = null;
            DataRow row;
            decimal total = default;
            try
            {
                rowEnumerator = table.Rows.GetEnumerator();
                while (rowEnumerator.MoveNext())
                {
                    row = (DataRow)rowEnumerator.Current;
                    if (!Conversions.ToBoolean(row[(string)Res.zil()]))
                    {
                        total = decimal.Add(total, Conversions.ToDecimal(row[(string)Res.zii()]));
                    }
                }
            }
            finally
            {
                if (rowEnumerator is IDisposable)
                {
                    (rowEnumerator as IDisposable).Dispose();
                }
            }

            total = Math.Round(total, MidpointRounding.AwayFromZero);
            int result = Convert.ToInt32(total);
            return result;
        }

        /// <summary>
        /// Gathers nine saleRow values, with a default for each DBNull or non-numeric one, and
        /// appends them after resource fragments and slipId into one statement. Text values go
        /// through EscapeSqlLiteral between fragments zfi and ydw, while the flag and both counts
        /// follow separator ypo as they are. Any exception is rethrown as a new Exception that
        /// carries only the message, so the original type and stack trace are lost.
        /// </summary>
        private string BuildDetailInsertSql(int slipId)
        {
            StringBuilder sql = new StringBuilder();
            string noteText, flagText, firstCount, secondCount, extraText1, extraText2, extraText3, extraText4, insuranceText;
            Exception error;
            try
            {
                noteText = "";
                if (!Information.IsDBNull(saleRow[(string)Res.alhl()]))
                {
                    noteText = Conversions.ToString(saleRow[(string)Res.alhl()]);
                }

                // The flag becomes absg when the column is DBNull, otherwise ylh for false and zaf
                // for true, so the statement always gets one of three fixed values.
                flagText = (string)Res.absg();
                if (!Information.IsDBNull(saleRow[(string)Res.alhm()]))
                {
                    object flagValue;
                    if (!Conversions.ToBoolean(saleRow[(string)Res.alhm()]))
                    {
                        flagValue = Res.ylh();
                    }
                    else
                    {
                        flagValue = Res.zaf();
                    }

                    flagText = (string)flagValue;
                }

                // Each count defaults to ylh unless the column is numeric. A numeric value such as
                // 2.5 is converted with VB banker's rounding, giving 2; 3.5 gives 4.
                firstCount = (string)Res.ylh();
                if (Versioned.IsNumeric(saleRow[(string)Res.alhn()]))
                {
                    firstCount = Conversions.ToString(Conversions.ToInteger(saleRow[(string)Res.alhn()]));
                }

                secondCount = (string)Res.ylh();
                if (Versioned.IsNumeric(saleRow[(string)Res.alho()]))
                {
                    secondCount = Conversions.ToString(Conversions.ToInteger(saleRow[(string)Res.alho()]));
                }

                extraText1 = "";
                if (!Information.IsDBNull(saleRow[(string)Res.alhp()]))
                {
                    extraText1 = Conversions.ToString(saleRow[(string)Res.alhp()]);
                }

                extraText2 = "";
                if (!Information.IsDBNull(saleRow[(string)Res.alhq()]))
                {
                    extraText2 = Conversions.ToString(saleRow[(string)Res.alhq()]);
                }

                extraText3 = "";
                if (!Information.IsDBNull(saleRow[(string)Res.alhr()]))
                {
                    extraText3 = Conversions.ToString(saleRow[(string)Res.alhr()]);
                }

                extraText4 = "";
                if (!Information.IsDBNull(saleRow[(string)Res.alhs()]))
                {
                    extraText4 = Conversions.ToString(saleRow[(string)Res.alhs()]);
                }

                insuranceText = "";
                if (!Information.IsDBNull(saleRow[(string)Res.ahsl()]))
                {
                    insuranceText = Conversions.ToString(saleRow[(string)Res.ahsl()]);
                }

                sql.Append((string)Res.zej() + ac.n);
                sql.Append((string)Res.ydb());
                sql.Append((string)Res.zhz());
                sql.Append((string)Res.aruz());
                sql.Append((string)Res.arva());
                sql.Append((string)Res.arvb());
                sql.Append((string)Res.arvc());
                sql.Append((string)Res.arvd());
                sql.Append((string)Res.arve());
                sql.Append((string)Res.arvf());
                sql.Append((string)Res.arvg());
                sql.Append((string)Res.arvh());
                sql.Append((string)Res.zfh());
                sql.Append(Conversions.ToString(slipId));
                sql.Append((string)Res.zfi() + EscapeSqlLiteral(noteText) + (string)Res.ydw());
                sql.Append((string)Res.ypo() + flagText);
                sql.Append((string)Res.ypo() + firstCount);
                sql.Append((string)Res.ypo() + secondCount);
                sql.Append((string)Res.zfi() + EscapeSqlLiteral(extraText1) + (string)Res.ydw());
                sql.Append((string)Res.zfi() + EscapeSqlLiteral(extraText2) + (string)Res.ydw());
                sql.Append((string)Res.zfi() + EscapeSqlLiteral(extraText3) + (string)Res.ydw());
                sql.Append((string)Res.zfi() + EscapeSqlLiteral(extraText4) + (string)Res.ydw());
                sql.Append((string)Res.zfi() + EscapeSqlLiteral(insuranceText) + (string)Res.ydw());
                sql.Append((string)Res.ytg());
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                error = ex;
                throw new Exception(error.Message);
            }

            string result = sql.ToString();
            return result;
        }

        /// <summary>
        /// Returns "" for null and otherwise doubles each single quote, so the value can stand
        /// inside a quoted SQL string literal: it's becomes it''s.
        /// </summary>
        private static string EscapeSqlLiteral(string value)
        {
            if (value == null)
            {
                return "";
            }

            return value.Replace("'", "''");
        }
    }
}
