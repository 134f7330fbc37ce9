/*
 * Date text boxes on FormDM are checked and reformatted here, and import files are loaded into
 * ImportTable. The Enter handlers save the box's current text in EnteredDateText, or in
 * EnteredNyukaDateText for the Nyuka boxes. The matching Leave or Validated handler then rewrites
 * a valid date in the ydn format, or shows a DialogDefault warning and puts the saved text back,
 * so the restore only works when Enter has run first for the same box. LoadExcelSheet and
 * LoadCsvFile each rebuild ImportTable with columns named from the first row and text cells from
 * the later rows, and return false when there is nothing to load. ShowSelectedKinds joins
 * Vac1MedicList and Vac2MedicList into VacMedicLabel, and LeftB shortens a string to a byte count,
 * using IsLeadByte to keep two-byte characters whole.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.IO;
using System.Text;
using System.Windows.Forms;
using C1.C1Excel;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class FormDM : Form
    {
        /// <summary>
        /// Each member has an explicit value from 0 to 16, so converting a DmType to or from int
        /// gives these numbers even if the members are reordered.
        /// </summary>
        internal enum DmType
        {
            Normal = 0,
            Filaria = 1,
            Vaccine = 2,
            Nomi = 3,
            Kyoken = 4,
            KyokenIssueList = 5,
            PetKind = 6,
            Unpaid = 7,
            User1 = 8,
            User2 = 9,
            User3 = 10,
            User4 = 11,
            User5 = 12,
            ListCustNo = 13,
            ListKana = 14,
            FileImport = 15,
            PickUp = 16
        }

        /// <summary>
        /// The signature matches the standard EventHandler shape of a sender object plus EventArgs.
        /// </summary>
        public delegate void FormHidingEventHandler(object sender, EventArgs e);

        /// <summary>
        /// nuh is disposed only when disposing is true, which means a Dispose call rather than
        /// finalization. base.Dispose sits in finally, so the form's own resources are still
        /// released if nuh.Dispose throws.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && nuh != null)
                {
                    nuh.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        /// <summary>
        /// Reformats a date from 1950 to 2050 into the ydn format. On a bad or out-of-range value
        /// it shows a message and puts back the text saved in EnteredDateText.
        /// </summary>
        private void txtUrikakeYMD_Validated(object sender, EventArgs e)
        {
            TextBox ctrl = (TextBox)sender;
            if (Information.IsDate(ctrl.Text))
            {
                // Both bounds are inclusive: 1950-01-01 and 2050-12-31 pass, while 1949-12-31 or
                // 2051-01-01 get the abmy warning. ToDate is called once per comparison, so the
                // text is parsed twice.
                if (Conversions.ToDate(ctrl.Text).Year < 1950 || Conversions.ToDate(ctrl.Text).Year > 2050)
                {
                    DialogDefault frm = new DialogDefault((string)global::g.kk.abmy(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    frm.ShowDialog(this);
                    ctrl.Focus();
                    // EnteredDateText is not cleared here, unlike in the Leave handlers that use w.EtcFunction.a.
                    ctrl.Text = EnteredDateText;
                }
                else
                {
                    // Rewriting the date with the ydn format gives every accepted date the same
                    // layout, however the user typed it.
                    ctrl.Text = Conversions.ToDate(ctrl.Text).ToString((string)global::g.kk.ydn());
                }
            }
            else
            {
                // Text that is not a date at all lands here. The message is joined from abmz, abnb
                // and abnc around today's date, written once with ydn and once with abgt.
                string strMsg = (string)global::g.kk.abmz() + DateTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.abnb() + DateTime.Today.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc();
                DialogDefault frm = new DialogDefault(strMsg, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                frm.ShowDialog(this);
                ctrl.Focus();
                ctrl.Text = EnteredDateText;
            }
        }

        private void txtKaiYMDF_Enter(object sender, EventArgs e)
        {
            EnteredDateText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// This handler has no empty-text shortcut, unlike the Leave handlers that call CheckDate.
        /// An empty box fails IsDate, shows the warning and gets EnteredDateText back, and
        /// EnteredDateText is never cleared here.
        /// </summary>
        private void txtKaiYMDF_Leave(object sender, EventArgs e)
        {
            TextBox ctrl = (TextBox)sender;
            if (Information.IsDate(ctrl.Text))
            {
                if (Conversions.ToDate(ctrl.Text).Year < 1950 || Conversions.ToDate(ctrl.Text).Year > 2050)
                {
                    DialogDefault frm = new DialogDefault((string)global::g.kk.abmy(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    frm.ShowDialog(this);
                    ctrl.Focus();
                    // The text restored here is whatever txtKaiYMDF_Enter saved when focus
                    // arrived. If another box was entered since, that box's text would be restored
                    // instead.
                    ctrl.Text = EnteredDateText;
                }
                else
                {
                    ctrl.Text = Conversions.ToDate(ctrl.Text).ToString((string)global::g.kk.ydn());
                }
            }
            else
            {
                string strMsg = (string)global::g.kk.abmz() + DateTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.abnb() + DateTime.Today.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc();
                DialogDefault frm = new DialogDefault(strMsg, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                frm.ShowDialog(this);
                ctrl.Focus();
                ctrl.Text = EnteredDateText;
            }
        }

        /// <summary>
        /// Every Enter handler that writes EnteredDateText overwrites the same single field, so it
        /// only holds the text of the box entered most recently.
        /// </summary>
        private void txtKaiYMDT_Enter(object sender, EventArgs e)
        {
            EnteredDateText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// An empty box is accepted with no check. Otherwise w.EtcFunction.a validates the text and fills
        /// strMsg when it fails.
        /// </summary>
        private void txtKaiYMDT_Leave(object sender, EventArgs e)
        {
            TextBox ctrl = (TextBox)sender;
            // CompareString with false makes a binary comparison. An empty box returns at once and
            // leaves EnteredDateText as Enter set it, so clearing a date is always allowed.
            if (Operators.CompareString(ctrl.Text, "", false) == 0)
            {
                return;
            }

            string strMsg = "";
            // CheckDate decides whether the text is acceptable and writes its warning into strMsg
            // through the ref argument. strMsg is shown only when CheckDate returns false.
            if (global::w.EtcFunction.CheckDate(ctrl.Text, ref strMsg))
            {
                ctrl.Text = Conversions.ToDate(ctrl.Text).ToString((string)global::g.kk.ydn());
                // EnteredDateText is cleared once used, so a stale value cannot be restored in a later field.
                EnteredDateText = "";
            }
            else
            {
                DialogDefault frm = new DialogDefault(strMsg, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                frm.ShowDialog(this);
                // The old text is restored before EnteredDateText is cleared; swapping these two lines would
                // blank the box.
                ctrl.Text = EnteredDateText;
                EnteredDateText = "";
                // Focus is set after the text is restored, so the user returns to the box holding
                // its earlier value.
                ctrl.Focus();
            }
        }

        private void txtC_IssueYMDF_Enter(object sender, EventArgs e)
        {
            EnteredDateText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// The steps match txtKaiYMDT_Leave. An empty box passes untouched, and text that CheckDate
        /// accepts is rewritten with ydn. Rejected text is warned about and restored, and focus
        /// goes back to the box. EnteredDateText is cleared on both outcomes.
        /// </summary>
        private void txtC_IssueYMDF_Leave(object sender, EventArgs e)
        {
            TextBox ctrl = (TextBox)sender;
            if (Operators.CompareString(ctrl.Text, "", false) == 0)
            {
                return;
            }

            string strMsg = "";
            if (global::w.EtcFunction.CheckDate(ctrl.Text, ref strMsg))
            {
                ctrl.Text = Conversions.ToDate(ctrl.Text).ToString((string)global::g.kk.ydn());
                EnteredDateText = "";
            }
            else
            {
                DialogDefault frm = new DialogDefault(strMsg, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                frm.ShowDialog(this);
                ctrl.Text = EnteredDateText;
                EnteredDateText = "";
                ctrl.Focus();
            }
        }

        private void txtC_IssueYMDT_Enter(object sender, EventArgs e)
        {
            EnteredDateText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// This is the same check as the other CheckDate-based Leave handlers. Because the saved
        /// text is cleared after each use, each Enter must run again before a later restore has
        /// anything to put back.
        /// </summary>
        private void txtC_IssueYMDT_Leave(object sender, EventArgs e)
        {
            TextBox ctrl = (TextBox)sender;
            if (Operators.CompareString(ctrl.Text, "", false) == 0)
            {
                return;
            }

            string strMsg = "";
            if (global::w.EtcFunction.CheckDate(ctrl.Text, ref strMsg))
            {
                ctrl.Text = Conversions.ToDate(ctrl.Text).ToString((string)global::g.kk.ydn());
                EnteredDateText = "";
            }
            else
            {
                DialogDefault frm = new DialogDefault(strMsg, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                frm.ShowDialog(this);
                ctrl.Text = EnteredDateText;
                EnteredDateText = "";
                ctrl.Focus();
            }
        }

        private void txtC_TYMDF_Enter(object sender, EventArgs e)
        {
            EnteredDateText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// The same CheckDate flow applies: empty text is allowed, an accepted date is reformatted,
        /// and a rejected one is reverted.
        /// </summary>
        private void txtC_TYMDF_Leave(object sender, EventArgs e)
        {
            TextBox ctrl = (TextBox)sender;
            if (Operators.CompareString(ctrl.Text, "", false) == 0)
            {
                return;
            }

            string strMsg = "";
            if (global::w.EtcFunction.CheckDate(ctrl.Text, ref strMsg))
            {
                ctrl.Text = Conversions.ToDate(ctrl.Text).ToString((string)global::g.kk.ydn());
                EnteredDateText = "";
            }
            else
            {
                DialogDefault frm = new DialogDefault(strMsg, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                frm.ShowDialog(this);
                ctrl.Text = EnteredDateText;
                EnteredDateText = "";
                ctrl.Focus();
            }
        }

        private void txtC_TYMDT_Enter(object sender, EventArgs e)
        {
            EnteredDateText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// Only the sender's text is used, so the same handler body would serve any TextBox wired
        /// to it.
        /// </summary>
        private void txtC_TYMDT_Leave(object sender, EventArgs e)
        {
            TextBox ctrl = (TextBox)sender;
            if (Operators.CompareString(ctrl.Text, "", false) == 0)
            {
                return;
            }

            string strMsg = "";
            if (global::w.EtcFunction.CheckDate(ctrl.Text, ref strMsg))
            {
                ctrl.Text = Conversions.ToDate(ctrl.Text).ToString((string)global::g.kk.ydn());
                EnteredDateText = "";
            }
            else
            {
                DialogDefault frm = new DialogDefault(strMsg, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                frm.ShowDialog(this);
                ctrl.Text = EnteredDateText;
                EnteredDateText = "";
                ctrl.Focus();
            }
        }

        private void txtC_SYMDF_Enter(object sender, EventArgs e)
        {
            EnteredDateText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// The flow is unchanged from the other CheckDate handlers. A failed check always ends with
        /// the box showing its Enter-time text and the shared saved text emptied.
        /// </summary>
        private void txtC_SYMDF_Leave(object sender, EventArgs e)
        {
            TextBox ctrl = (TextBox)sender;
            if (Operators.CompareString(ctrl.Text, "", false) == 0)
            {
                return;
            }

            string strMsg = "";
            if (global::w.EtcFunction.CheckDate(ctrl.Text, ref strMsg))
            {
                ctrl.Text = Conversions.ToDate(ctrl.Text).ToString((string)global::g.kk.ydn());
                EnteredDateText = "";
            }
            else
            {
                DialogDefault frm = new DialogDefault(strMsg, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                frm.ShowDialog(this);
                ctrl.Text = EnteredDateText;
                EnteredDateText = "";
                ctrl.Focus();
            }
        }

        private void txtC_SYMDT_Enter(object sender, EventArgs e)
        {
            EnteredDateText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// This is the same validation as txtC_SYMDF_Leave, applied to the box wired to this
        /// handler.
        /// </summary>
        private void txtC_SYMDT_Leave(object sender, EventArgs e)
        {
            TextBox ctrl = (TextBox)sender;
            if (Operators.CompareString(ctrl.Text, "", false) == 0)
            {
                return;
            }

            string strMsg = "";
            if (global::w.EtcFunction.CheckDate(ctrl.Text, ref strMsg))
            {
                ctrl.Text = Conversions.ToDate(ctrl.Text).ToString((string)global::g.kk.ydn());
                EnteredDateText = "";
            }
            else
            {
                DialogDefault frm = new DialogDefault(strMsg, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                frm.ShowDialog(this);
                ctrl.Text = EnteredDateText;
                EnteredDateText = "";
                ctrl.Focus();
            }
        }

        private void txtP_KaiMDF_Enter(object sender, EventArgs e)
        {
            EnteredDateText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// The same CheckDate-based flow applies. An empty box returns before CheckDate is called,
        /// so no warning can appear for it.
        /// </summary>
        private void txtP_KaiMDF_Leave(object sender, EventArgs e)
        {
            TextBox ctrl = (TextBox)sender;
            if (Operators.CompareString(ctrl.Text, "", false) == 0)
            {
                return;
            }

            string strMsg = "";
            if (global::w.EtcFunction.CheckDate(ctrl.Text, ref strMsg))
            {
                ctrl.Text = Conversions.ToDate(ctrl.Text).ToString((string)global::g.kk.ydn());
                EnteredDateText = "";
            }
            else
            {
                DialogDefault frm = new DialogDefault(strMsg, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                frm.ShowDialog(this);
                ctrl.Text = EnteredDateText;
                EnteredDateText = "";
                ctrl.Focus();
            }
        }

        /// <summary>
        /// The Nyuka boxes save to EnteredNyukaDateText rather than EnteredDateText, so they do not overwrite what the other
        /// date boxes saved.
        /// </summary>
        private void txtNyukaYMDF_Enter(object sender, EventArgs e)
        {
            EnteredNyukaDateText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// Only the carriage return, the Enter key, is acted on. Every other key passes through
        /// untouched.
        /// </summary>
        private void txtNyukaYMD_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                // SendWait blocks until the sent keys, the abos text, have been processed.
                // e.Handled is not set, so the original carriage return is not suppressed.
                SendKeys.SendWait((string)global::g.kk.abos());
            }
        }

        private void txtNyukaYMDT_Enter(object sender, EventArgs e)
        {
            EnteredNyukaDateText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// Joins Vac1MedicList and then Vac2MedicList into VacMedicLabel, separated by yyn. The aipz item from Vac2MedicList is skipped
        /// when Vac1MedicList already holds it, so it is not shown twice.
        /// </summary>
        private void ShowSelectedKinds(object sender, EventArgs e)
        {
            // Example: with Vac1MedicList = [A, aipz] and Vac2MedicList = [aipz, B], the label
            // becomes A, aipz, B joined by yyn. The second aipz is skipped.
            string strText = "";
            for (int i = 0; i <= Vac1MedicList.Count - 1; i++)
            {
                // The separator is added only once strText is non-empty, so the result never
                // starts with yyn. An empty first item also gets no separator after it.
                string strSeparator = Operators.CompareString(strText, "", false) != 0 ? (string)global::g.kk.yyn() : "";
                strText = strText + strSeparator + Vac1MedicList[i];
            }

            for (int i = 0; i <= Vac2MedicList.Count - 1; i++)
            {
                string strItem = Vac2MedicList[i];
                // Only the aipz item gets this duplicate check. Any other item found in both
                // lists, or aipz repeated within Vac2MedicList while Vac1MedicList lacks it,
                // appears more than once.
                if (Operators.CompareString(strItem, (string)global::g.kk.aipz(), false) == 0 && Vac1MedicList.Contains((string)global::g.kk.aipz()))
                {
                    continue;
                }

                string strSeparator = Operators.CompareString(strText, "", false) != 0 ? (string)global::g.kk.yyn() : "";
                strText = strText + strSeparator + strItem;
            }

            VacMedicLabel.Text = strText;
        }

        /// <summary>
        /// The string is encoded with the zcx encoding, and at most byteLength bytes are kept.
        /// Example with bytes [0x82,0xA0,0x82,0xA2] and byteLength 3: the walk stops at pos 2,
        /// which is a lead byte, so byteLength drops to 2 and exactly one whole two-byte character
        /// is decoded.
        /// </summary>
        private string LeftB(string value, int byteLength)
        {
            Encoding encoding = Encoding.GetEncoding((string)global::g.kk.zcx());
            byte[] bytes = encoding.GetBytes(value);
            int pos = 0;
            // The walk moves one character at a time: two bytes after a lead byte, one otherwise.
            // This keeps pos on character starts and never in the middle of a pair.
            while (pos < byteLength - 1)
            {
                pos += IsLeadByte(bytes[pos]) ? 2 : 1;
            }

            // The loop ends either at byteLength or one past it (pos 2 or 4 for byteLength 3).
            // Only a stop at byteLength - 1 on a lead byte would cut a pair in half, so that byte
            // is dropped.
            if (pos == byteLength - 1 && IsLeadByte(bytes[pos]))
            {
                byteLength = byteLength - 1;
            }

            List<byte> result = new List<byte>();
            for (int i = 0; i <= byteLength - 1; i++)
            {
                result.Add(bytes[i]);
            }

            // The copied prefix is decoded with the same encoding, so the result is the original
            // text cut at a character boundary.
            return encoding.GetString(result.ToArray());
        }

        /// <summary>
        /// The byte counts as a lead byte when it falls in 129 to 159 or in 225 to 251, as compared
        /// through Strings.Chr. Note that 224 and 252 are excluded by the strict comparisons.
        /// </summary>
        private bool IsLeadByte(byte value)
        {
            return Strings.Chr(value) >= Strings.Chr(129) & Strings.Chr(value) <= Strings.Chr(159) | Strings.Chr(value) > Strings.Chr(224) & Strings.Chr(value) < Strings.Chr(252);
        }

        /// <summary>
        /// Builds ImportTable from a sheet whose row 0 holds the headers. Returns false and warns when
        /// there is only one header column or only a header row.
        /// </summary>
        private bool LoadExcelSheet(string fileName, XLSheet sheet)
        {
            // The header row is scanned from the right for its last non-empty cell. Example:
            // headers No, Name and an empty cell give lastCol 1. If no header is filled, lastCol
            // keeps its starting value of Columns.Count - 1.
            int lastCol = sheet.Columns.Count - 1;
            for (int col = sheet.Columns.Count - 1; col >= 0; col--)
            {
                string strHeader = sheet.GetCell(0, col) != null ? sheet.GetCell(0, col).Text : "";
                if (Operators.CompareString(strHeader, "", false) != 0)
                {
                    lastCol = col;
                    break;
                }
            }

            // lastCol is 0 when the only filled header is in column 0, or when the sheet has a
            // single column. That case shows aipu and imports nothing.
            if (lastCol == 0)
            {
                MessageBox.Show((string)global::g.kk.aipu(), (string)global::g.kk.acio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return false;
            }

            // ImportTable is replaced only after the header check passes, so an early return leaves the
            // previous table in place.
            ImportTable = new DataTable();
            for (int col = 0; col <= lastCol; col++)
            {
                string strColumnName = sheet.GetCell(0, col) != null ? sheet.GetCell(0, col).Text : "";
                // Column types come from Type.GetType(aayp), and the cells stored below are Text
                // strings. A repeated header text makes Columns.Add throw, and this method does
                // not catch it.
                ImportTable.Columns.Add(strColumnName, Type.GetType((string)global::g.kk.aayp()));
            }

            int lastRow = sheet.Rows.Count - 1;
            // The last data row is the last row whose first cell is non-empty. Rows further down
            // that only have text in other columns are left out.
            for (int row = sheet.Rows.Count - 1; row >= 0; row--)
            {
                string strFirst = sheet.GetCell(row, 0) != null ? sheet.GetCell(row, 0).Text : "";
                if (Operators.CompareString(strFirst, "", false) != 0)
                {
                    lastRow = row;
                    break;
                }
            }

            // Unlike the header check, this return comes after ImportTable was replaced. The table
            // is left with its new columns and no rows.
            if (lastRow == 0)
            {
                MessageBox.Show((string)global::g.kk.aipv(), (string)global::g.kk.acio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return false;
            }

            // Row 0 holds the headers, so data starts at row 1. Rows before lastRow with an empty
            // first cell are still imported.
            for (int row = 1; row <= lastRow; row++)
            {
                DataRow dataRow = ImportTable.Rows.Add(new object[0]);
                for (int col = 0; col <= lastCol; col++)
                {
                    // A missing cell (null from GetCell) becomes an empty string, so every column
                    // of every row is filled.
                    dataRow[col] = sheet.GetCell(row, col) != null ? sheet.GetCell(row, col).Text : "";
                }
            }

            return true;
        }

        /// <summary>
        /// Loads a delimited text file into ImportTable, with line 0 as the header. Returns false on too
        /// few lines or any exception, and says nothing in the exception case.
        /// </summary>
        private bool LoadCsvFile(string fileName)
        {
            try
            {
                List<string> lines = new List<string>();
                // The file is decoded with the adnr encoding. The using block closes the reader
                // before any parsing starts.
                using (StreamReader reader = new StreamReader(fileName, Encoding.GetEncoding((string)global::g.kk.adnr())))
                {
                    while (!reader.EndOfStream)
                    {
                        // Each line is trimmed, and blank lines are dropped, so the line counts
                        // below refer only to lines with content.
                        string strLine = reader.ReadLine().Trim();
                        if (Operators.CompareString(strLine, "", false) != 0)
                        {
                            lines.Add(strLine);
                        }
                    }
                }

                if (lines.Count <= 1)
                {
                    string strMsg = (string)global::g.kk.aipr();
                    // Since blank lines were already dropped, a single remaining line is never
                    // empty. The aips text is therefore added whenever the file holds just the
                    // header.
                    if (lines.Count == 1 && Operators.CompareString(lines[0], "", false) != 0)
                    {
                        strMsg = strMsg + (string)global::g.kk.aips();
                    }

                    MessageBox.Show(strMsg, (string)global::g.kk.aipt(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    return false;
                }

                bool quoted = false;
                string strHeader = lines[0];
                // Quoting is decided from the header alone, and that choice then governs how every
                // data line is split.
                if (strHeader.StartsWith((string)global::g.kk.xua()) && strHeader.EndsWith((string)global::g.kk.xua()))
                {
                    quoted = true;
                }

                string[] headers;
                if (quoted)
                {
                    // Only a literal double quote is stripped at each end, whatever xua is. The
                    // split text ahys is then expected between the inner values.
                    if (strHeader.StartsWith("\""))
                    {
                        strHeader = strHeader.Substring(1);
                    }

                    if (strHeader.EndsWith("\""))
                    {
                        strHeader = strHeader.Substring(0, strHeader.Length - 1);
                    }
                    headers = Strings.Split(strHeader, (string)global::g.kk.ahys(), -1, CompareMethod.Binary);
                }
                else
                {
                    headers = Strings.Split(strHeader, (string)global::g.kk.zae(), -1, CompareMethod.Binary);
                }

                // Trailing empty header fields are dropped. Example: three fields whose last one
                // is empty give lastCol 1. When all fields are empty, lastCol stays at
                // headers.Length - 1.
                int lastCol = headers.Length - 1;
                for (int col = headers.Length - 1; col >= 0; col--)
                {
                    if (Operators.CompareString(headers[col], "", false) != 0)
                    {
                        lastCol = col;
                        break;
                    }
                }

                ImportTable = new DataTable();
                for (int col = 0; col <= lastCol; col++)
                {
                    // A header name repeated in the file makes Columns.Add throw. The catch below
                    // then turns that into a silent false return.
                    ImportTable.Columns.Add(headers[col], Type.GetType((string)global::g.kk.aayp()));
                }

                for (int i = 1; i <= lines.Count - 1; i++)
                {
                    string strLine = lines[i];
                    string[] values;
                    if (quoted)
                    {
                        if (strLine.StartsWith("\""))
                        {
                            strLine = strLine.Substring(1);
                        }

                        if (strLine.EndsWith("\""))
                        {
                            strLine = strLine.Substring(0, strLine.Length - 1);
                        }
                        values = Strings.Split(strLine, (string)global::g.kk.ahys(), -1, CompareMethod.Binary);
                    }
                    else
                    {
                        values = Strings.Split(strLine, (string)global::g.kk.zae(), -1, CompareMethod.Binary);
                    }

                    DataRow dataRow = ImportTable.Rows.Add(new object[0]);
                    // Each row gets exactly lastCol + 1 cells. Example with lastCol 1: a line with
                    // three values keeps the first two, and a line with one value gets "" as its
                    // second cell.
                    for (int col = 0; col <= lastCol; col++)
                    {
                        if (col <= values.Length - 1)
                        {
                            dataRow[col] = values[col];
                        }
                        else
                        {
                            dataRow[col] = "";
                        }
                    }
                }
            }
            catch (Exception)
            {
                // Any exception, such as a missing file or an encoding lookup failure, returns
                // false without a message. ImportTable may already hold a new, partly filled table
                // at that point.
                return false;
            }

            return true;
        }
    }
}
