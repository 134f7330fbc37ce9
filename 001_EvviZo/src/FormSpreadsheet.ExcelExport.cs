/*
 * Builds workbooks with the C1Excel library from the form's data, saves each one to fileName,
 * shows a notice on success and records problems through AppendErrorLog. Two of the methods write
 * the same grid for every DataRow: two leading columns from a date, then amount and count pairs,
 * then a final decimal and integer column. ExportSummaryToExcel also appends one block per entry
 * in sectionTitles, filled either from GetSectionTable or from GetSectionRows. A failure inside a
 * row loop is logged and that row is skipped, while any other failure, including the save, is
 * logged, shown in a message box and ends that export without saving. Every method resets the
 * builder field first, and only the first two finish with a FlushErrorLog call.
 */
namespace EvviZo {
    public partial class FormSpreadsheet {
        /// <summary>
        /// Writes rbx as the main grid, then a block per section title, where useItemList picks
        /// between the DataTable layout (false) and the string-array layout (true), and saves the
        /// book to fileName.
        /// </summary>
        private void ExportSummaryToExcel(string fileName, bool useItemList) {
            // With no rows in rbx, the user only gets a message. The method returns before the
            // cursor changes and before FlushErrorLog runs.
            if (rbx.Rows.Count == 0) {
                System.Windows.Forms.MessageBox.Show((string)global::g.kk.aedo(), (string)global::g.kk.aedp(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
                return;
            }
            // The wait cursor is set before the try so that the finally block restores it on both
            // success and failure.
            this.Cursor = System.Windows.Forms.Cursors.WaitCursor;
            try {
                // builder is cleared at the start of every export, even if the export later fails.
                builder = null;
                // A new book is made for each call, and only its first sheet is written.
                C1.C1Excel.C1XLBook book = new C1.C1Excel.C1XLBook();
                C1.C1Excel.XLSheet sheet = book.Sheets[0];
                // The two styles share the same font and size and differ only in their Format
                // string, and each cell that is written gets one of them.
                C1.C1Excel.XLStyle textStyle = new C1.C1Excel.XLStyle(book);
                textStyle.Format = (string)global::g.kk.abin();
                textStyle.Font = new System.Drawing.Font((string)global::g.kk.yge(), 10f);
                C1.C1Excel.XLStyle numberStyle = new C1.C1Excel.XLStyle(book);
                numberStyle.Format = (string)global::g.kk.ylh();
                numberStyle.Font = new System.Drawing.Font((string)global::g.kk.yge(), 10f);
                // row is the running sheet row for the whole method, so the section blocks
                // continue below the last main-grid row rather than restarting at 0.
                int row = 0;
                int columnCount = rbx.Columns.Count;
                // The title row gets text style across all columns, but a value only in column 0.
                sheet[row, 0].Value = global::g.kk.aedv();
                int titleFirst = 0;
                int titleLast = (columnCount - 1);
                for (int titleCol = titleFirst; (titleCol <= titleLast); titleCol = (titleCol + 1)) {
                    sheet[row, titleCol].Style = textStyle;
                }
                row = (row + 1);
                int headerFirst = 0;
                int headerLast = (columnCount - 1);
                for (int headerCol = headerFirst; (headerCol <= headerLast); headerCol = (headerCol + 1)) {
                    sheet[row, headerCol].Style = textStyle;
                }
                // Columns 0 and 1 of the header get fixed labels that are also used as column
                // names when the rows are read below.
                sheet[row, 0].Value = global::g.kk.aedq();
                sheet[row, 1].Value = global::g.kk.aedr();
                int pairFirst = 2;
                int pairLast = (rbx.Columns.Count - 3);
                // With 8 columns, pairLast is 5, so pairs start at 2 and 4 and fill columns 2 to
                // 5, and columns 6 and 7 are left for the two headers set after the loop.
                for (int pairCol = pairFirst; (pairCol <= pairLast); pairCol = (pairCol + 2)) {
                    sheet[row, pairCol].Value = rbx.Columns[pairCol].Caption;
                    sheet[row, (pairCol + 1)].Value = global::g.kk.aecj();
                }
                sheet[row, (columnCount - 2)].Value = global::g.kk.aeci();
                sheet[row, (columnCount - 1)].Value = global::g.kk.aeds();
                int rowFirst = 0;
                int rowLast = (rbx.Rows.Count - 1);
                // Each DataRow of rbx takes one sheet row, and row is advanced before the try, so
                // a row that fails still keeps its place, styled as text and partly filled.
                for (int rowIndex = rowFirst; (rowIndex <= rowLast); rowIndex = (rowIndex + 1)) {
                    row = (row + 1);
                    int cellFirst = 0;
                    int cellLast = (columnCount - 1);
                    for (int cellCol = cellFirst; (cellCol <= cellLast); cellCol = (cellCol + 1)) {
                        sheet[row, cellCol].Style = textStyle;
                    }
                    try {
                        System.Data.DataRow dataRow = rbx.Rows[rowIndex];
                        // Every row except the last has a date in its first column, while the last
                        // row's value is written as plain text and column 1 is left empty.
                        if ((rowIndex != (rbx.Rows.Count - 1))) {
                            // A value that can't be converted to a date throws here, and the catch
                            // below logs it and moves on to the next row.
                            System.DateTime date = Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(dataRow[(string)global::g.kk.aedq()]);
                            sheet[row, 0].Value = date.ToString((string)global::g.kk.ydn());
                            // The same date fills both columns 0 and 1, each through a different
                            // format string.
                            sheet[row, 1].Value = date.ToString((string)global::g.kk.aedt());
                        }
                        else {
                            sheet[row, 0].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[(string)global::g.kk.aedq()]);
                            sheet[row, 1].Value = "";
                        }
                        int valueFirst = 2;
                        int valueLast = (rbx.Columns.Count - 3);
                        for (int valueCol = valueFirst; (valueCol <= valueLast); valueCol = (valueCol + 2)) {
                            // The column's Caption is used both as a header and as the name passed
                            // to the DataRow indexer.
                            string amountColumn = rbx.Columns[valueCol].Caption;
                            string countColumn = rbx.Columns[(valueCol + 1)].Caption;
                            sheet[row, valueCol].Style = numberStyle;
                            sheet[row, (valueCol + 1)].Style = numberStyle;
                            // A value that ToDecimal or ToInteger can't convert throws, and the
                            // cells already written for this row stay in the sheet.
                            sheet[row, valueCol].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dataRow[amountColumn]);
                            sheet[row, (valueCol + 1)].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dataRow[countColumn]);
                        }
                        sheet[row, (columnCount - 2)].Style = numberStyle;
                        sheet[row, (columnCount - 1)].Style = numberStyle;
                        // The last two cells are read by fixed column names instead of by
                        // position.
                        sheet[row, (columnCount - 2)].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dataRow[(string)global::g.kk.aeci()]);
                        sheet[row, (columnCount - 1)].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dataRow[(string)global::g.kk.aecj()]);
                    }
                    catch (System.Exception ex) {
                        // SetProjectError and ClearProjectError bracket the handler so that the
                        // Visual Basic Err state is set only while the failure is being logged.
                        Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                        // rowIndex + 1 gives a one-based row number in the log, so the first
                        // DataRow is reported as 1.
                        string rowText = string.Concat((string)global::g.kk.zcy(), Microsoft.VisualBasic.CompilerServices.Conversions.ToString((rowIndex + 1)));
                        string[] errorParts = new string[] {
                                (string)global::g.kk.aedw(),
                                rowText,
                                (string)global::g.kk.ypq(),
                                ex.Message,
                                (string)global::g.kk.ypq(),
                                ex.StackTrace,
                                (string)global::g.kk.ypq()};
                        string errorText = string.Concat(errorParts);
                        // Logged rows don't stop the export, and the entries collected here are
                        // handled by the FlushErrorLog call at the end of the method.
                        AppendErrorLog(errorText);
                        Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                    }
                }
                row = (row + 1);
                // Advancing twice leaves one empty sheet row between the main grid and the section
                // label.
                row = (row + 1);
                sheet[row, 0].Value = global::g.kk.aedx();
                sheet[row, 0].Style = textStyle;
                int tableFirst = 0;
                // An empty sectionTitles array leaves only the label row below the grid.
                int tableLast = (sectionTitles.Length - 1);
                for (int tableIndex = tableFirst; (tableIndex <= tableLast); tableIndex = (tableIndex + 1)) {
                    this.Cursor = System.Windows.Forms.Cursors.WaitCursor;
                    // Section numbers passed to GetSectionTable and GetSectionRows start at 1, so that index 0 of sectionTitles maps to
                    // section 1.
                    int tableNo = (tableIndex + 1);
                    string tableTitle = sectionTitles[tableIndex];
                    if ((useItemList == false)) {
                        // The section table can have a different column count from rbx, so every
                        // loop in this branch uses tableColumnCount.
                        System.Data.DataTable table = this.GetSectionTable(tableNo);
                        int tableColumnCount = table.Columns.Count;
                        // Each section starts with a row holding only its title in column 0.
                        row = (row + 1);
                        sheet[row, 0].Style = textStyle;
                        sheet[row, 0].Value = tableTitle;
                        row = (row + 1);
                        int tableHeaderFirst = 0;
                        int tableHeaderLast = (tableColumnCount - 1);
                        for (int tableHeaderCol = tableHeaderFirst; (tableHeaderCol <= tableHeaderLast); tableHeaderCol = (tableHeaderCol + 1)) {
                            sheet[row, tableHeaderCol].Style = textStyle;
                        }
                        sheet[row, 0].Value = global::g.kk.aedq();
                        sheet[row, 1].Value = global::g.kk.aedr();
                        int tablePairFirst = 2;
                        int tablePairLast = (table.Columns.Count - 3);
                        for (int tablePairCol = tablePairFirst; (tablePairCol <= tablePairLast); tablePairCol = (tablePairCol + 2)) {
                            // The header drops the last three characters of the column name, so
                            // "abcdef" becomes "abc", and a name shorter than three characters
                            // throws to the outer catch, which means nothing is saved.
                            string caption = table.Columns[tablePairCol].ColumnName.Substring(0, (table.Columns[tablePairCol].ColumnName.Length - 3));
                            sheet[row, tablePairCol].Value = caption;
                            sheet[row, (tablePairCol + 1)].Value = global::g.kk.aecj();
                        }
                        sheet[row, (tableColumnCount - 2)].Value = global::g.kk.aeci();
                        sheet[row, (tableColumnCount - 1)].Value = global::g.kk.aeds();
                        int tableRowFirst = 0;
                        int tableRowLast = (table.Rows.Count - 1);
                        // Section rows follow the same layout as the main grid, including the last
                        // row being written as text and not as a date.
                        for (int tableRowIndex = tableRowFirst; (tableRowIndex <= tableRowLast); tableRowIndex = (tableRowIndex + 1)) {
                            row = (row + 1);
                            int tableCellFirst = 0;
                            int tableCellLast = (tableColumnCount - 1);
                            for (int tableCellCol = tableCellFirst; (tableCellCol <= tableCellLast); tableCellCol = (tableCellCol + 1)) {
                                sheet[row, tableCellCol].Style = textStyle;
                            }
                            try {
                                System.Data.DataRow tableRow = table.Rows[tableRowIndex];
                                if ((tableRowIndex != (table.Rows.Count - 1))) {
                                    System.DateTime tableDate = Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(tableRow[(string)global::g.kk.aedq()]);
                                    sheet[row, 0].Value = tableDate.ToString((string)global::g.kk.ydn());
                                    sheet[row, 1].Value = tableDate.ToString((string)global::g.kk.aedt());
                                }
                                else {
                                    sheet[row, 0].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(tableRow[(string)global::g.kk.aedq()]);
                                    sheet[row, 1].Value = "";
                                }
                                int tableValueFirst = 2;
                                int tableValueLast = (table.Columns.Count - 3);
                                for (int tableValueCol = tableValueFirst; (tableValueCol <= tableValueLast); tableValueCol = (tableValueCol + 2)) {
                                    // Lookups here use the untrimmed ColumnName, not the trimmed
                                    // header text.
                                    string amountName = table.Columns[tableValueCol].ColumnName;
                                    string countName = table.Columns[(tableValueCol + 1)].ColumnName;
                                    sheet[row, tableValueCol].Style = numberStyle;
                                    sheet[row, (tableValueCol + 1)].Style = numberStyle;
                                    sheet[row, tableValueCol].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(tableRow[amountName]);
                                    sheet[row, (tableValueCol + 1)].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(tableRow[countName]);
                                }
                                sheet[row, (tableColumnCount - 2)].Style = numberStyle;
                                sheet[row, (tableColumnCount - 1)].Style = numberStyle;
                                sheet[row, (tableColumnCount - 2)].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(tableRow[(string)global::g.kk.aeci()]);
                                sheet[row, (tableColumnCount - 1)].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(tableRow[(string)global::g.kk.aecj()]);
                            }
                            catch (System.Exception ex) {
                                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                                // This log entry puts the one-based row number straight after its
                                // prefix, without the extra text piece used in the main-grid
                                // handler.
                                string[] tableErrorParts = new string[] {
                                        (string)global::g.kk.aedy(),
                                        Microsoft.VisualBasic.CompilerServices.Conversions.ToString((tableRowIndex + 1)),
                                        (string)global::g.kk.ypq(),
                                        ex.Message,
                                        (string)global::g.kk.ypq(),
                                        ex.StackTrace,
                                        (string)global::g.kk.ypq()};
                                string tableErrorText = string.Concat(tableErrorParts);
                                AppendErrorLog(tableErrorText);
                                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                            }
                        }
                    }
                    else {
                        // In the item-list branch the title row gets no style, and lines come back
                        // as string arrays instead of a DataTable.
                        row = (row + 1);
                        sheet[row, 0].Value = tableTitle;
                        // The first array is written as a header, and each later array is written
                        // as one data row.
                        System.Collections.Generic.List<string[]> lines = this.GetSectionRows(tableNo, true);
                        int lineFirst = 0;
                        int lineLast = (lines.Count - 1);
                        for (int lineIndex = lineFirst; (lineIndex <= lineLast); lineIndex = (lineIndex + 1)) {
                            string[] line = lines[lineIndex];
                            row = (row + 1);
                            // Header cells are all written as text, one for each array element.
                            if ((lineIndex == 0)) {
                                int lineHeadFirst = 0;
                                int lineHeadLast = (line.Length - 1);
                                for (int lineHeadCol = lineHeadFirst; (lineHeadCol <= lineHeadLast); lineHeadCol = (lineHeadCol + 1)) {
                                    sheet[row, lineHeadCol].Style = textStyle;
                                    sheet[row, lineHeadCol].Value = line[lineHeadCol];
                                }
                            }
                            else {
                                // This branch has no per-line try, so an array with fewer than two
                                // elements or a failed conversion goes to the outer catch and the
                                // book is not saved.
                                sheet[row, 0].Style = textStyle;
                                sheet[row, 0].Value = line[0];
                                sheet[row, 1].Style = textStyle;
                                sheet[row, 1].Value = line[1];
                                int lineValueFirst = 2;
                                int lineValueLast = (line.Length - 1);
                                for (int lineValueCol = lineValueFirst; (lineValueCol <= lineValueLast); lineValueCol = (lineValueCol + 1)) {
                                    // Only strings that IsNumeric accepts become numbers, with
                                    // ToInteger rounding "2.7" to 3, while "abc" stays as text.
                                    if (Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(line[lineValueCol])) {
                                        sheet[row, lineValueCol].Style = numberStyle;
                                        sheet[row, lineValueCol].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(line[lineValueCol]);
                                    }
                                    else {
                                        sheet[row, lineValueCol].Style = textStyle;
                                        sheet[row, lineValueCol].Value = line[lineValueCol];
                                    }
                                }
                            }
                            // DoEvents runs once per line so the form can process pending window
                            // messages during long sections.
                            System.Windows.Forms.Application.DoEvents();
                        }
                    }
                    // One empty row is left after each section block.
                    row = (row + 1);
                }
                // Save is reached only when no exception escapes the row-level handlers.
                book.Save(fileName);
                // The notice appears only after Save has returned without an error.
                global::w.EtcFunction.ShowNotice((string)global::g.kk.aedz());
            }
            catch (System.Exception ex) {
                // Any failure outside the row handlers ends up here: the error is logged and
                // ex.Message is shown to the user.
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                string[] saveErrorParts = new string[] {
                        (string)global::g.kk.aeea(),
                        ex.Message,
                        (string)global::g.kk.ypq(),
                        ex.StackTrace,
                        (string)global::g.kk.ypq()};
                string saveErrorText = string.Concat(saveErrorParts);
                AppendErrorLog(saveErrorText);
                System.Windows.Forms.MessageBox.Show(ex.Message, (string)global::g.kk.aebw(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
            finally {
                // This runs after both success and the catch, but not after the early return,
                // which comes before the cursor is changed.
                this.Cursor = System.Windows.Forms.Cursors.Default;
            }
            // FlushErrorLog runs after both a successful and a failed export, but not when the early
            // empty-data return is taken.
            this.FlushErrorLog();
        }
        /// <summary>
        /// This exports the single table rca. It uses the summary layout without any sections, with
        /// the title taken from outputTitle.
        /// </summary>
        private void ExportTableToExcel(string fileName) {
            // Only rca is checked for rows here, and the message matches the one used by the
            // summary export.
            if ((rca.Rows.Count == 0)) {
                System.Windows.Forms.MessageBox.Show((string)global::g.kk.aedo(), (string)global::g.kk.aedp(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
                return;
            }
            // This method leaves the cursor unchanged while it writes.
            try {
                // builder is cleared before any work, as in the other exports.
                builder = null;
                C1.C1Excel.C1XLBook book = new C1.C1Excel.C1XLBook();
                C1.C1Excel.XLSheet sheet = book.Sheets[0];
                C1.C1Excel.XLStyle textStyle = new C1.C1Excel.XLStyle(book);
                textStyle.Format = (string)global::g.kk.abin();
                textStyle.Font = new System.Drawing.Font((string)global::g.kk.yge(), 10f);
                C1.C1Excel.XLStyle numberStyle = new C1.C1Excel.XLStyle(book);
                numberStyle.Format = (string)global::g.kk.ylh();
                numberStyle.Font = new System.Drawing.Font((string)global::g.kk.yge(), 10f);
                // All the column positions below are taken from rca's own column count.
                int columnCount = rca.Columns.Count;
                int row = 0;
                // Row 0 holds the title outputTitle, and only column 0 is styled.
                sheet[row, 0].Value = outputTitle;
                sheet[row, 0].Style = textStyle;
                row = (row + 1);
                int headerFirst = 0;
                int headerLast = (columnCount - 1);
                for (int headerCol = headerFirst; (headerCol <= headerLast); headerCol = (headerCol + 1)) {
                    sheet[row, headerCol].Style = textStyle;
                }
                // The header row uses the same fixed labels for columns 0 and 1 as the summary
                // export, because those names are also read from each DataRow.
                sheet[row, 0].Value = global::g.kk.aedq();
                sheet[row, 1].Value = global::g.kk.aedr();
                int pairFirst = 2;
                int pairLast = (rca.Columns.Count - 3);
                for (int pairCol = pairFirst; (pairCol <= pairLast); pairCol = (pairCol + 2)) {
                    string caption = rca.Columns[pairCol].Caption;
                    // Captions at column 20 and later lose two trailing characters and earlier
                    // ones lose one, so "abc" at column 4 becomes "ab" and "abcd" at column 20
                    // becomes "ab".
                    if ((pairCol >= 20)) {
                        caption = caption.Substring(0, (caption.Length - 2));
                    }
                    else {
                        // A one-character caption becomes empty, and an empty caption makes
                        // Substring throw, which sends control to the outer catch so no file is
                        // saved.
                        caption = caption.Substring(0, (caption.Length - 1));
                    }
                    sheet[row, pairCol].Value = caption;
                    sheet[row, (pairCol + 1)].Value = global::g.kk.aecj();
                }
                sheet[row, (columnCount - 2)].Value = global::g.kk.aeci();
                sheet[row, (columnCount - 1)].Value = global::g.kk.aeds();
                int rowFirst = 0;
                int rowLast = (rca.Rows.Count - 1);
                // The row loop matches the summary grid, and the untrimmed Caption is still used
                // for the value lookups.
                for (int rowIndex = rowFirst; (rowIndex <= rowLast); rowIndex = (rowIndex + 1)) {
                    row = (row + 1);
                    int cellFirst = 0;
                    int cellLast = (columnCount - 1);
                    for (int cellCol = cellFirst; (cellCol <= cellLast); cellCol = (cellCol + 1)) {
                        sheet[row, cellCol].Style = textStyle;
                    }
                    try {
                        System.Data.DataRow dataRow = rca.Rows[rowIndex];
                        // The last row is again written as text with an empty second column, while
                        // every other row is parsed as a date.
                        if ((rowIndex != (rca.Rows.Count - 1))) {
                            System.DateTime date = Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(dataRow[(string)global::g.kk.aedq()]);
                            sheet[row, 0].Value = date.ToString((string)global::g.kk.ydn());
                            sheet[row, 1].Value = date.ToString((string)global::g.kk.aedt());
                        }
                        else {
                            sheet[row, 0].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[(string)global::g.kk.aedq()]);
                            sheet[row, 1].Value = "";
                        }
                        int valueFirst = 2;
                        int valueLast = (rca.Columns.Count - 3);
                        for (int valueCol = valueFirst; (valueCol <= valueLast); valueCol = (valueCol + 2)) {
                            string amountColumn = rca.Columns[valueCol].Caption;
                            string countColumn = rca.Columns[(valueCol + 1)].Caption;
                            sheet[row, valueCol].Style = numberStyle;
                            sheet[row, (valueCol + 1)].Style = numberStyle;
                            sheet[row, valueCol].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dataRow[amountColumn]);
                            sheet[row, (valueCol + 1)].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dataRow[countColumn]);
                        }
                        sheet[row, (columnCount - 2)].Style = numberStyle;
                        sheet[row, (columnCount - 1)].Style = numberStyle;
                        sheet[row, (columnCount - 2)].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dataRow[(string)global::g.kk.aeci()]);
                        sheet[row, (columnCount - 1)].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dataRow[(string)global::g.kk.aecj()]);
                    }
                    catch (System.Exception ex) {
                        Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                        // This entry starts with the current method's name, obtained through
                        // reflection, followed by the one-based row number.
                        string[] errorParts = new string[] {
                                System.Reflection.MethodBase.GetCurrentMethod().Name,
                                (string)global::g.kk.aedl(),
                                Microsoft.VisualBasic.CompilerServices.Conversions.ToString((rowIndex + 1)),
                                (string)global::g.kk.ypq(),
                                ex.Message,
                                (string)global::g.kk.ypq(),
                                ex.StackTrace,
                                (string)global::g.kk.ypq()};
                        string errorText = string.Concat(errorParts);
                        AppendErrorLog(errorText);
                        Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                    }
                }
                // The book is saved only after all rows have been tried, and rows that failed are
                // logged rather than stopping the save.
                book.Save(fileName);
                global::w.EtcFunction.ShowNotice((string)global::g.kk.aedm());
            }
            catch (System.Exception ex) {
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                string[] saveErrorParts = new string[] {
                        (string)global::g.kk.aedu(),
                        ex.Message,
                        (string)global::g.kk.ypq(),
                        ex.StackTrace,
                        (string)global::g.kk.ypq()};
                string saveErrorText = string.Concat(saveErrorParts);
                AppendErrorLog(saveErrorText);
                System.Windows.Forms.MessageBox.Show(ex.Message, (string)global::g.kk.aebw(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
            // This runs after both a successful save and the outer catch, but not after the early
            // empty-table return.
            this.FlushErrorLog();
        }
        /// <summary>
        /// This writes a list of string arrays under the title outputTitle. There is no empty check: an
        /// empty list still saves a workbook containing only the title. A null list throws inside
        /// the try and is logged.
        /// </summary>
        private void ExportListToExcel(string fileName, System.Collections.Generic.List<string[]> lines) {
            // The whole body is inside one try, so a failure while setting up the book or styles
            // is logged and shown like a save error.
            try {
                builder = null;
                C1.C1Excel.C1XLBook book = new C1.C1Excel.C1XLBook();
                C1.C1Excel.XLSheet sheet = book.Sheets[0];
                C1.C1Excel.XLStyle textStyle = new C1.C1Excel.XLStyle(book);
                textStyle.Format = (string)global::g.kk.abin();
                textStyle.Font = new System.Drawing.Font((string)global::g.kk.yge(), 10f);
                C1.C1Excel.XLStyle numberStyle = new C1.C1Excel.XLStyle(book);
                numberStyle.Format = (string)global::g.kk.ylh();
                numberStyle.Font = new System.Drawing.Font((string)global::g.kk.yge(), 10f);
                int row = 0;
                // Row 0 holds only the title, and the lines start at sheet row 1.
                sheet[row, 0].Value = outputTitle;
                sheet[row, 0].Style = textStyle;
                int lineFirst = 0;
                int lineLast = (lines.Count - 1);
                // row is advanced before the per-line try, so a line that fails leaves its own row
                // in the sheet.
                for (int lineIndex = lineFirst; (lineIndex <= lineLast); lineIndex = (lineIndex + 1)) {
                    string[] line = lines[lineIndex];
                    row = (row + 1);
                    try {
                        // The first array is treated as the header and written entirely as text.
                        if ((lineIndex == 0)) {
                            int headFirst = 0;
                            int headLast = (line.Length - 1);
                            for (int headCol = headFirst; (headCol <= headLast); headCol = (headCol + 1)) {
                                sheet[row, headCol].Style = textStyle;
                                sheet[row, headCol].Value = line[headCol];
                            }
                        }
                        else {
                            // A later array with fewer than two elements throws once it reaches
                            // the missing index, and any cells written before that stay in the
                            // sheet.
                            sheet[row, 0].Style = textStyle;
                            sheet[row, 0].Value = line[0];
                            sheet[row, 1].Style = textStyle;
                            sheet[row, 1].Value = line[1];
                            int valueFirst = 2;
                            int valueLast = (line.Length - 1);
                            for (int valueCol = valueFirst; (valueCol <= valueLast); valueCol = (valueCol + 1)) {
                                // Numeric strings are stored as integers through ToInteger, so
                                // "12" becomes 12, while any other string stays as text.
                                if (Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(line[valueCol])) {
                                    sheet[row, valueCol].Style = numberStyle;
                                    sheet[row, valueCol].Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(line[valueCol]);
                                }
                                else {
                                    sheet[row, valueCol].Style = textStyle;
                                    sheet[row, valueCol].Value = line[valueCol];
                                }
                            }
                        }
                    }
                    catch (System.Exception ex) {
                        // A failing line is logged with its one-based index, and the loop then
                        // goes on to the next line.
                        Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                        string[] errorParts = new string[] {
                                System.Reflection.MethodBase.GetCurrentMethod().Name,
                                (string)global::g.kk.aedl(),
                                Microsoft.VisualBasic.CompilerServices.Conversions.ToString((lineIndex + 1)),
                                (string)global::g.kk.ypq(),
                                ex.Message,
                                (string)global::g.kk.ypq(),
                                ex.StackTrace,
                                (string)global::g.kk.ypq()};
                        string errorText = string.Concat(errorParts);
                        AppendErrorLog(errorText);
                        Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                    }
                }
                // Save runs after every line has been tried, even if some lines were logged.
                book.Save(fileName);
                global::w.EtcFunction.ShowNotice((string)global::g.kk.aedm());
            }
            catch (System.Exception ex) {
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                string[] saveErrorParts = new string[] {
                        (string)global::g.kk.aedn(),
                        ex.Message,
                        (string)global::g.kk.ypq(),
                        ex.StackTrace,
                        (string)global::g.kk.ypq()};
                string saveErrorText = string.Concat(saveErrorParts);
                AppendErrorLog(saveErrorText);
                System.Windows.Forms.MessageBox.Show(ex.Message, (string)global::g.kk.aebw(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
        }
    }
}
