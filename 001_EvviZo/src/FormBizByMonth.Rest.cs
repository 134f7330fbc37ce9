/*
 * Builds a month-by-month sales report per fee item. The user picks a first month and a number of
 * months from 1 to 12. btn_aggr_Click then queries the sales and sales-detail tables for that span
 * and folds each detail line into one row per fee item, with a count and amount pair for each
 * month plus a total pair. It also sums all rows into a separate one-row footer table. The two
 * DataTables are shared form state that clear_result resets, and show_table copies them into the
 * list and footer grids, which are kept scrolled and sized together. The Excel and CSV buttons
 * read back from the grids, so they export whatever was last shown.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using C1.Win.C1SuperTooltip;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    // The monthly report of the fee items: its handlers, the aggregation and its Excel and CSV output, and its
    // controls (InitializeComponent).
    public partial class FormBizByMonth
    {
        // The screen opens on this month for a range of twelve months.
        private void FormBizByMonth_Load(object sender, EventArgs e)
        {
            InitializeTooltips();
            // The range is set before Value so that 12 lies within it; these changes raise
            // ValueChanged, which refreshes the end-month label.
            updown_rangemonth.Minimum = 1;
            updown_rangemonth.Maximum = 12;
            updown_rangemonth.Value = 12;
            tbx_beginmonth.Text = defaultBeginMonth;
            rbtn_by_item_num.Checked = true;
            pnl_DEBUG_multi_clinic.Visible = false;
            show_range();
            // Set last, so updown_beginmonth_ValueChanged ignores any change raised while the form
            // is still loading.
            isInitialized = true;
        }

        private void FormBizByMonth_Activated(object sender, EventArgs e)
        {
            // Focus goes to the blank button on each activation, so no input control holds it.
            btn_dummy.Focus();
        }

        private void FormBizByMonth_Shown(object sender, EventArgs e)
        {
            btn_dummy.Focus();
        }

        private void HideForm()
        {
            Hide();
        }

        // The last month of the range follows the first month and the number of months.
        private void show_range()
        {
            lbl_rangemonth.Text = Conversions.ToString(updown_rangemonth.Value);
            // If the text is not a date, the end-month label keeps its previous text.
            if (Information.IsDate(tbx_beginmonth.Text))
            {
                DateTime begin = Conversions.ToDate(tbx_beginmonth.Text);
                // The end is the first month plus n−1 months, e.g. April with 12 months gives
                // March of the next year.
                lbl_endmonth.Text = begin.AddMonths((int)updown_rangemonth.Value - 1).ToString((string)global::g.kk.abna());
            }
        }

        private void set_begin(DateTime month, int months)
        {
            tbx_beginmonth.Text = month.ToString((string)global::g.kk.abna());
            updown_rangemonth.Value = months;
            show_range();
        }

        private void btn_this_month_Click(object sender, EventArgs e)
        {
            set_begin(DateAndTime.Today, 1);
        }

        private void btn_last_month_Click(object sender, EventArgs e)
        {
            set_begin(DateAndTime.Today.AddMonths(-1), 1);
        }

        private void btn_last_year_Click(object sender, EventArgs e)
        {
            // January of the previous year, run for all twelve months.
            set_begin(new DateTime(DateAndTime.Today.Year - 1, 1, 1), 12);
        }

        private void lbl_rangemonth_TextChanged(object sender, EventArgs e)
        {
            show_range();
        }

        private void updown_rangemonth_ValueChanged(object sender, EventArgs e)
        {
            show_range();
        }

        // The up-down moves the first month forward or back by its steps from zero.
        private void updown_beginmonth_ValueChanged(object sender, EventArgs e)
        {
            // The check on zero also stops the handler from acting on its own reset below.
            if (!isInitialized || !Information.IsDate(tbx_beginmonth.Text) || updown_beginmonth.Value == 0)
            {
                return;
            }
            DateTime begin = Conversions.ToDate(tbx_beginmonth.Text).AddMonths((int)updown_beginmonth.Value);
            // Resetting to zero makes each click a relative step: a value of 1 adds one month,
            // then the control returns to 0, ready for the next step.
            updown_beginmonth.Value = 0;
            tbx_beginmonth.Text = begin.ToString((string)global::g.kk.abna());
            show_range();
        }

        private void tbx_beginmonth_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == (char)Keys.Enter)
            {
                // Enter moves to the next control and is swallowed, so the box gets no newline or
                // beep.
                SelectNextControl((Control)sender, true, true, true, true);
                e.Handled = true;
                return;
            }
            // Other keys are blocked unless they are digits, '/' or backspace; pasted text is not
            // filtered here.
            e.Handled = !char.IsDigit(e.KeyChar) && e.KeyChar != '/' && e.KeyChar != '\b';
        }

        private void tbx_beginmonth_Enter(object sender, EventArgs e)
        {
            ((TextBox)sender).SelectAll();
        }

        private void rbtn_by_item_num_CheckedChanged(object sender, EventArgs e)
        {
            // Switching between quantity and line counts discards the shown result, so numbers of
            // the other kind are never left on screen.
            clear_result();
        }

        private void rbtn_by_item_linenum_CheckedChanged(object sender, EventArgs e)
        {
            clear_result();
        }

        private void clear_result()
        {
            // The grids are cut back to their fixed rows, leaving the header rows in place.
            aggrListTable = new DataTable();
            aggrFooterTable = new DataTable();
            c1fg_aggr_list.Rows.Count = c1fg_aggr_list.Rows.Fixed;
            c1fg_aggr_footer.Rows.Count = c1fg_aggr_footer.Rows.Fixed;
        }

        private void btn_aggr_Click(object sender, EventArgs e)
        {
            // A non-date start month aborts the run and returns the user to the box.
            if (!Information.IsDate(tbx_beginmonth.Text))
            {
                tbx_beginmonth.Focus();
                return;
            }
            show_range();
            lbl_aggr_range.Text = tbx_beginmonth.Text + " ～ " + lbl_endmonth.Text;
            clear_result();
            DateTime begin = Conversions.ToDate(tbx_beginmonth.Text);
            // The start is normalized to the first of its month, and the end bound is exclusive:
            // 2023/04/15 with 3 months queries from 2023/04/01 up to but not including 2023/07/01.
            begin = new DateTime(begin.Year, begin.Month, 1);
            int months = (int)updown_rangemonth.Value;
            // Each fee item's count (its quantity, or its lines) and amount for every month of the range.
            string sql = "SELECT D.RYOKIN_NO, D.RYOKIN_NAME, S.SLIP_DATE, " + (rbtn_by_item_num.Checked ? "D.QUANTITY" : "1") + " AS CNT, D.AMOUNT"
                + " FROM " + global::w.ac.TBL_SALES_DETAIL + " D JOIN " + global::w.ac.TBL_SALES + " S ON (S.SALES_ID = D.SALES_ID)"
                + " WHERE S.SLIP_DATE >= @beginday AND S.SLIP_DATE < @endday" + (cbbx_category.Text != "" ? " AND D.RYOKIN_CATEGORY = @category" : "")
                + " ORDER BY D.RYOKIN_NO";
            DataTable sales = new DataTable();
            using (System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sql, global::w.ac.ConnectionString1))
            {
                adapter.SelectCommand.Parameters.AddWithValue("@beginday", begin.ToString("yyyy/MM/dd"));
                adapter.SelectCommand.Parameters.AddWithValue("@endday", begin.AddMonths(months).ToString("yyyy/MM/dd"));
                // Added in every case; the query text refers to it only when a category is chosen.
                adapter.SelectCommand.Parameters.AddWithValue("@category", cbbx_category.Text);
                adapter.Fill(sales);
            }
            // One row per fee item: its number and name, a count and an amount for each month, then their totals;
            // the footer row sums every column.
            aggrListTable.Columns.Add("RYOKIN_NO", typeof(string));
            aggrListTable.Columns.Add("RYOKIN_NAME", typeof(string));
            // Runs months+1 times: the last pass, with an empty month, adds the total count and
            // amount pair. The "#" plus index suffix keeps every column name distinct.
            for (int m = 0; m <= months; m++)
            {
                string month = m < months ? begin.AddMonths(m).ToString((string)global::g.kk.abna()) : "";
                // A default of zero lets new rows be summed into without null checks.
                aggrListTable.Columns.Add(month + "#" + m + "CNT", typeof(decimal)).DefaultValue = 0m;
                aggrListTable.Columns.Add(month + "#" + m + "AMOUNT", typeof(decimal)).DefaultValue = 0m;
            }
            // Maps a fee item number to its row, so rows appear in the query's number order. Each
            // row takes its name from that item's first detail line.
            Dictionary<string, DataRow> items = new Dictionary<string, DataRow>();
            foreach (DataRow sale in sales.Rows)
            {
                string no = Conversions.ToString(sale["RYOKIN_NO"]);
                DataRow item;
                if (!items.TryGetValue(no, out item))
                {
                    item = aggrListTable.Rows.Add(no, Conversions.ToString(sale["RYOKIN_NAME"]));
                    items.Add(no, item);
                }
                DateTime day = Conversions.ToDate(sale["SLIP_DATE"]);
                // Maps the slip date to its month's count column. For example, with a start of
                // 2023/04, a slip on 2023/06/15 gives 2 + 2·2 = 6; that is, columns 6 and 7. The
                // query's date bounds keep the month offset between 0 and months−1.
                int col = 2 + 2 * ((day.Year - begin.Year) * 12 + day.Month - begin.Month);
                // Each line is added twice: once to its month pair and once to the total pair at 2
                // + 2·months.
                foreach (int c in new int[] { col, 2 + 2 * months })
                {
                    item[c] = Conversions.ToDecimal(item[c]) + Conversions.ToDecimal(sale["CNT"]);
                    item[c + 1] = Conversions.ToDecimal(item[c + 1]) + Conversions.ToDecimal(sale["AMOUNT"]);
                }
            }
            // Clone copies the columns and their zero defaults but no rows, so the single footer
            // row starts at zero in every numeric column.
            aggrFooterTable = aggrListTable.Clone();
            DataRow total = aggrFooterTable.Rows.Add("", "");
            foreach (DataRow item in aggrListTable.Rows)
            {
                for (int c = 2; c < aggrListTable.Columns.Count; c++)
                {
                    total[c] = Conversions.ToDecimal(total[c]) + Conversions.ToDecimal(item[c]);
                }
            }
            show_table(c1fg_aggr_list, aggrListTable, true);
            show_table(c1fg_aggr_footer, aggrFooterTable, false);
        }

        // A table into a grid, with a header row of its column names when asked.
        private static void show_table(C1FlexGrid grid, DataTable table, bool header)
        {
            // Without a header, the first table row goes into grid row 0. This is why the footer's
            // totals sit at row 0, where the footer tip and the Excel export look for them.
            int top = header ? 1 : 0;
            grid.Cols.Count = table.Columns.Count;
            // The grid is resized to exactly the table's columns and rows, dropping anything shown
            // before.
            grid.Rows.Count = top + table.Rows.Count;
            for (int c = 0; c < table.Columns.Count; c++)
            {
                if (header)
                {
                    grid[0, c] = table.Columns[c].ColumnName;
                }
                for (int r = 0; r < table.Rows.Count; r++)
                {
                    grid[top + r, c] = table.Rows[r][c];
                }
            }
        }

        // The footer follows the list when it scrolls sideways or a column is resized.
        private void c1fg_aggr_list_AfterScroll(object sender, RangeEventArgs e)
        {
            // Only the horizontal offset is copied; the footer keeps its own vertical position.
            c1fg_aggr_footer.ScrollPosition = new Point(c1fg_aggr_list.ScrollPosition.X, c1fg_aggr_footer.ScrollPosition.Y);
        }

        private void c1fg_aggr_list_BeforeResizeColumn(object sender, RowColEventArgs e)
        {
            c_tip.Hide();
        }

        private void c1fg_aggr_list_AfterResizeColumn(object sender, RowColEventArgs e)
        {
            // Widths are copied by the same column index; the check skips indexes the footer does
            // not have.
            if (e.Col >= 0 && e.Col < c1fg_aggr_footer.Cols.Count)
            {
                c1fg_aggr_footer.Cols[e.Col].Width = c1fg_aggr_list.Cols[e.Col].Width;
            }
        }

        // The list's tip comes up only over a data cell, not over the header rows or the item-name column (as
        // MouseEnterCell sets it); the footer's only over its totals row.
        private void c_tip_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
        {
            e.Cancel = c1fg_aggr_list.MouseRow < c1fg_aggr_list.Rows.Fixed || c1fg_aggr_list.MouseCol == c1fg_aggr_list.Cols.IndexOf((string)global::g.kk.ariw());
        }

        private void c_footer_tip_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
        {
            // The footer tip shows only over row 0, the totals row.
            e.Cancel = c1fg_aggr_footer.MouseRow != 0;
        }

        // The rows of a grid, its header row and its totals row as the arrays ExportExcel takes.
        private static object[] grid_row(C1FlexGrid grid, int row)
        {
            object[] values = new object[grid.Cols.Count];
            for (int col = 0; col < values.Length; col++)
            {
                values[col] = grid[row, col];
            }
            return values;
        }

        private void btn_output_excel_Click(object sender, EventArgs e)
        {
            string path = global::w.EtcFunction.AskSavePath(this, Text + ".xls", "Excel (*.xls)|*.xls");
            // An empty path ends the handler without writing a file.
            if (path == "")
            {
                return;
            }
            List<object[]> rows = new List<object[]>();
            for (int row = c1fg_aggr_list.Rows.Fixed; row < c1fg_aggr_list.Rows.Count; row++)
            {
                rows.Add(grid_row(c1fg_aggr_list, row));
            }
            // Row 0 of the list is taken as the header, while the data rows start after all of its
            // fixed rows.
            object[] header = c1fg_aggr_list.Rows.Count > 0 ? grid_row(c1fg_aggr_list, 0) : new object[0];
            // A footer with no rows is passed as null, whereas a missing header is passed as an
            // empty array.
            object[] footer = c1fg_aggr_footer.Rows.Count > 0 ? grid_row(c1fg_aggr_footer, 0) : null;
            try
            {
                ExportExcel(path, rows, header, footer);
            }
            catch (Exception ex)
            {
                // Export errors are reported to the user instead of being thrown out of the
                // handler.
                MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        private void btn_output_csv_Click(object sender, EventArgs e)
        {
            string path = global::w.EtcFunction.AskSavePath(this, Text + ".csv", "CSV (*.csv)|*.csv");
            if (path == "")
            {
                return;
            }
            DataTable table = new DataTable();
            for (int col = 0; col < c1fg_aggr_list.Cols.Count; col++)
            {
                // The column index is appended because DataTable column names must be unique and
                // header texts can repeat; a grid with no rows gets plain names "C0", "C1" and so
                // on.
                table.Columns.Add(c1fg_aggr_list.Rows.Count > 0 ? Conversions.ToString(c1fg_aggr_list[0, col]) + "#" + col : "C" + col, typeof(object));
            }
            // Only the data rows are written; the footer's totals row is not part of the CSV.
            for (int row = c1fg_aggr_list.Rows.Fixed; row < c1fg_aggr_list.Rows.Count; row++)
            {
                table.Rows.Add(grid_row(c1fg_aggr_list, row));
            }
            global::w.EtcFunction.SaveTableAsCsv(table, path);
        }

        /// <summary>
        /// Creates the controls, nests them into their panels and group boxes, and sets their
        /// positions, sizes and texts. Layout is suspended on each container while controls are
        /// added and resumed at the end.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Label43 = new System.Windows.Forms.Label();
            this.btn_back = new System.Windows.Forms.Button();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.btn_output_csv = new System.Windows.Forms.Button();
            this.btn_this_month = new System.Windows.Forms.Button();
            this.btn_last_month = new System.Windows.Forms.Button();
            this.btn_last_year = new System.Windows.Forms.Button();
            this.btn_aggr = new System.Windows.Forms.Button();
            this.Panel4 = new System.Windows.Forms.Panel();
            this.pnl_rangemonth = new System.Windows.Forms.Panel();
            this.Label9 = new System.Windows.Forms.Label();
            this.pnl_daterange = new System.Windows.Forms.Panel();
            this.lbl_rangemonth = new System.Windows.Forms.Label();
            this.updown_rangemonth = new System.Windows.Forms.NumericUpDown();
            this.Label6 = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.pnl_beginmonth = new System.Windows.Forms.Panel();
            this.tbx_beginmonth = new System.Windows.Forms.TextBox();
            this.updown_beginmonth = new System.Windows.Forms.NumericUpDown();
            this.lbl_endmonth = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.Panel3 = new System.Windows.Forms.Panel();
            this.c1fg_aggr_list = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.line_2 = new System.Windows.Forms.Label();
            this.line_1 = new System.Windows.Forms.Label();
            this.lbl_aggr_range = new System.Windows.Forms.Label();
            this.gbx_aggr_range = new System.Windows.Forms.GroupBox();
            this.cbbx_category = new System.Windows.Forms.ComboBox();
            this.Label3 = new System.Windows.Forms.Label();
            this.Label4 = new System.Windows.Forms.Label();
            this.c1fg_aggr_footer = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.btn_output_excel = new System.Windows.Forms.Button();
            this.lbl_fileoutput_xls_warning = new System.Windows.Forms.Label();
            this.btn_dummy = new System.Windows.Forms.Button();
            this.C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight(this.components);
            this.pnl_DEBUG_multi_clinic = new System.Windows.Forms.Panel();
            this.cbx_DEBUG_multi_clinic = new System.Windows.Forms.CheckBox();
            this.Label30 = new System.Windows.Forms.Label();
            this.lbl_multi_clinic_no_anicom = new System.Windows.Forms.Label();
            this.rbtn_by_item_num = new System.Windows.Forms.RadioButton();
            this.rbtn_by_item_linenum = new System.Windows.Forms.RadioButton();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.Label5 = new System.Windows.Forms.Label();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.Label7 = new System.Windows.Forms.Label();
            this.Panel1.SuspendLayout();
            this.GroupBox2.SuspendLayout();
            this.Panel4.SuspendLayout();
            this.pnl_daterange.SuspendLayout();
            this.pnl_rangemonth.SuspendLayout();
            this.pnl_beginmonth.SuspendLayout();
            this.Panel3.SuspendLayout();
            this.gbx_aggr_range.SuspendLayout();
            this.pnl_DEBUG_multi_clinic.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.SuspendLayout();
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.Label43);
            this.Panel1.Controls.Add(this.btn_back);
            this.Panel1.Location = new System.Drawing.Point(12, 12);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(1240, 50);
            //
            // Panel4
            //
            this.Panel4.Controls.Add(this.btn_this_month);
            this.Panel4.Controls.Add(this.btn_last_month);
            this.Panel4.Controls.Add(this.btn_last_year);
            this.Panel4.Controls.Add(this.btn_aggr);
            this.Panel4.Controls.Add(this.pnl_rangemonth);
            this.Panel4.Controls.Add(this.pnl_daterange);
            this.Panel4.Controls.Add(this.pnl_beginmonth);
            this.Panel4.Location = new System.Drawing.Point(12, 70);
            this.Panel4.Name = "Panel4";
            this.Panel4.Size = new System.Drawing.Size(1240, 80);
            //
            // Panel3
            //
            this.Panel3.Controls.Add(this.c1fg_aggr_list);
            this.Panel3.Controls.Add(this.line_2);
            this.Panel3.Controls.Add(this.line_1);
            this.Panel3.Controls.Add(this.c1fg_aggr_footer);
            this.Panel3.Location = new System.Drawing.Point(12, 158);
            this.Panel3.Name = "Panel3";
            this.Panel3.Size = new System.Drawing.Size(1240, 420);
            //
            // gbx_aggr_range
            //
            this.gbx_aggr_range.Controls.Add(this.lbl_aggr_range);
            this.gbx_aggr_range.Controls.Add(this.cbbx_category);
            this.gbx_aggr_range.Controls.Add(this.Label3);
            this.gbx_aggr_range.Controls.Add(this.Label4);
            this.gbx_aggr_range.Location = new System.Drawing.Point(12, 586);
            this.gbx_aggr_range.Name = "gbx_aggr_range";
            this.gbx_aggr_range.Size = new System.Drawing.Size(600, 60);
            this.gbx_aggr_range.Text = "集計範囲";
            //
            // btn_dummy
            //
            this.btn_dummy.Location = new System.Drawing.Point(620, 586);
            this.btn_dummy.Name = "btn_dummy";
            this.btn_dummy.Size = new System.Drawing.Size(100, 30);
            this.btn_dummy.Text = "";
            //
            // pnl_DEBUG_multi_clinic
            //
            this.pnl_DEBUG_multi_clinic.Controls.Add(this.cbx_DEBUG_multi_clinic);
            this.pnl_DEBUG_multi_clinic.Controls.Add(this.Label30);
            this.pnl_DEBUG_multi_clinic.Controls.Add(this.lbl_multi_clinic_no_anicom);
            this.pnl_DEBUG_multi_clinic.Location = new System.Drawing.Point(728, 586);
            this.pnl_DEBUG_multi_clinic.Name = "pnl_DEBUG_multi_clinic";
            this.pnl_DEBUG_multi_clinic.Size = new System.Drawing.Size(400, 40);
            //
            // GroupBox1
            //
            this.GroupBox1.Controls.Add(this.rbtn_by_item_num);
            this.GroupBox1.Controls.Add(this.rbtn_by_item_linenum);
            this.GroupBox1.Controls.Add(this.Label5);
            this.GroupBox1.Location = new System.Drawing.Point(12, 654);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(400, 60);
            this.GroupBox1.Text = "集計方法";
            //
            // GroupBox2
            //
            this.GroupBox2.Controls.Add(this.btn_output_csv);
            this.GroupBox2.Controls.Add(this.btn_output_excel);
            this.GroupBox2.Controls.Add(this.lbl_fileoutput_xls_warning);
            this.GroupBox2.Controls.Add(this.Label7);
            this.GroupBox2.Location = new System.Drawing.Point(420, 654);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(600, 70);
            this.GroupBox2.Text = "ファイル出力";
            //
            // Label43
            //
            this.Label43.Location = new System.Drawing.Point(12, 12);
            this.Label43.Name = "Label43";
            this.Label43.Size = new System.Drawing.Size(100, 20);
            this.Label43.Text = "月別 項目別売上";
            //
            // btn_back
            //
            this.btn_back.Location = new System.Drawing.Point(120, 12);
            this.btn_back.Name = "btn_back";
            this.btn_back.Size = new System.Drawing.Size(100, 30);
            this.btn_back.Text = "戻る";
            //
            // btn_this_month
            //
            this.btn_this_month.Location = new System.Drawing.Point(12, 12);
            this.btn_this_month.Name = "btn_this_month";
            this.btn_this_month.Size = new System.Drawing.Size(100, 30);
            this.btn_this_month.Text = "今月";
            //
            // btn_last_month
            //
            this.btn_last_month.Location = new System.Drawing.Point(120, 12);
            this.btn_last_month.Name = "btn_last_month";
            this.btn_last_month.Size = new System.Drawing.Size(100, 30);
            this.btn_last_month.Text = "先月";
            //
            // btn_last_year
            //
            this.btn_last_year.Location = new System.Drawing.Point(228, 12);
            this.btn_last_year.Name = "btn_last_year";
            this.btn_last_year.Size = new System.Drawing.Size(100, 30);
            this.btn_last_year.Text = "昨年";
            //
            // btn_aggr
            //
            this.btn_aggr.Location = new System.Drawing.Point(336, 12);
            this.btn_aggr.Name = "btn_aggr";
            this.btn_aggr.Size = new System.Drawing.Size(100, 30);
            this.btn_aggr.Text = "集計";
            //
            // pnl_rangemonth
            //
            this.pnl_rangemonth.Controls.Add(this.lbl_rangemonth);
            this.pnl_rangemonth.Controls.Add(this.updown_rangemonth);
            this.pnl_rangemonth.Controls.Add(this.Label6);
            this.pnl_rangemonth.Location = new System.Drawing.Point(444, 12);
            this.pnl_rangemonth.Name = "pnl_rangemonth";
            this.pnl_rangemonth.Size = new System.Drawing.Size(220, 30);
            //
            // pnl_daterange
            //
            this.pnl_daterange.Controls.Add(this.Label9);
            this.pnl_daterange.Controls.Add(this.lbl_endmonth);
            this.pnl_daterange.Controls.Add(this.Label2);
            this.pnl_daterange.Location = new System.Drawing.Point(672, 12);
            this.pnl_daterange.Name = "pnl_daterange";
            this.pnl_daterange.Size = new System.Drawing.Size(260, 30);
            //
            // pnl_beginmonth
            //
            this.pnl_beginmonth.Controls.Add(this.Label1);
            this.pnl_beginmonth.Controls.Add(this.tbx_beginmonth);
            this.pnl_beginmonth.Controls.Add(this.updown_beginmonth);
            this.pnl_beginmonth.Location = new System.Drawing.Point(940, 12);
            this.pnl_beginmonth.Name = "pnl_beginmonth";
            this.pnl_beginmonth.Size = new System.Drawing.Size(260, 30);
            //
            // lbl_rangemonth
            //
            this.lbl_rangemonth.Location = new System.Drawing.Point(12, 12);
            this.lbl_rangemonth.Name = "lbl_rangemonth";
            this.lbl_rangemonth.Size = new System.Drawing.Size(100, 20);
            this.lbl_rangemonth.Text = "";
            //
            // updown_rangemonth
            //
            this.updown_rangemonth.Location = new System.Drawing.Point(120, 12);
            this.updown_rangemonth.Name = "updown_rangemonth";
            this.updown_rangemonth.Size = new System.Drawing.Size(60, 23);
            //
            // Label6
            //
            this.Label6.Location = new System.Drawing.Point(12, 43);
            this.Label6.Name = "Label6";
            this.Label6.Size = new System.Drawing.Size(100, 20);
            this.Label6.Text = "か月";
            //
            // Label9
            //
            this.Label9.Location = new System.Drawing.Point(12, 12);
            this.Label9.Name = "Label9";
            this.Label9.Size = new System.Drawing.Size(100, 20);
            this.Label9.Text = "～";
            //
            // lbl_endmonth
            //
            this.lbl_endmonth.Location = new System.Drawing.Point(120, 12);
            this.lbl_endmonth.Name = "lbl_endmonth";
            this.lbl_endmonth.Size = new System.Drawing.Size(100, 20);
            this.lbl_endmonth.Text = "";
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(12, 40);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(100, 20);
            this.Label2.Text = "";
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(12, 12);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(100, 20);
            this.Label1.Text = "開始月";
            //
            // tbx_beginmonth
            //
            this.tbx_beginmonth.Location = new System.Drawing.Point(120, 12);
            this.tbx_beginmonth.Name = "tbx_beginmonth";
            this.tbx_beginmonth.Size = new System.Drawing.Size(80, 23);
            //
            // updown_beginmonth
            //
            this.updown_beginmonth.Location = new System.Drawing.Point(12, 43);
            this.updown_beginmonth.Name = "updown_beginmonth";
            this.updown_beginmonth.Size = new System.Drawing.Size(60, 23);
            //
            // c1fg_aggr_list
            //
            this.c1fg_aggr_list.Location = new System.Drawing.Point(12, 12);
            this.c1fg_aggr_list.Name = "c1fg_aggr_list";
            this.c1fg_aggr_list.Size = new System.Drawing.Size(1220, 340);
            //
            // line_2
            //
            this.line_2.Location = new System.Drawing.Point(12, 360);
            this.line_2.Name = "line_2";
            this.line_2.Size = new System.Drawing.Size(100, 20);
            this.line_2.Text = "";
            //
            // line_1
            //
            this.line_1.Location = new System.Drawing.Point(120, 360);
            this.line_1.Name = "line_1";
            this.line_1.Size = new System.Drawing.Size(100, 20);
            this.line_1.Text = "";
            //
            // c1fg_aggr_footer
            //
            this.c1fg_aggr_footer.Location = new System.Drawing.Point(12, 388);
            this.c1fg_aggr_footer.Name = "c1fg_aggr_footer";
            this.c1fg_aggr_footer.Size = new System.Drawing.Size(1220, 40);
            //
            // lbl_aggr_range
            //
            this.lbl_aggr_range.Location = new System.Drawing.Point(12, 12);
            this.lbl_aggr_range.Name = "lbl_aggr_range";
            this.lbl_aggr_range.Size = new System.Drawing.Size(100, 20);
            this.lbl_aggr_range.Text = "";
            //
            // cbbx_category
            //
            this.cbbx_category.Location = new System.Drawing.Point(120, 12);
            this.cbbx_category.Name = "cbbx_category";
            this.cbbx_category.Size = new System.Drawing.Size(160, 23);
            //
            // Label3
            //
            this.Label3.Location = new System.Drawing.Point(288, 12);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(100, 20);
            this.Label3.Text = "";
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(396, 12);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(100, 20);
            this.Label4.Text = "";
            //
            // cbx_DEBUG_multi_clinic
            //
            this.cbx_DEBUG_multi_clinic.Location = new System.Drawing.Point(12, 12);
            this.cbx_DEBUG_multi_clinic.Name = "cbx_DEBUG_multi_clinic";
            this.cbx_DEBUG_multi_clinic.Size = new System.Drawing.Size(140, 22);
            this.cbx_DEBUG_multi_clinic.Text = "";
            //
            // Label30
            //
            this.Label30.Location = new System.Drawing.Point(160, 12);
            this.Label30.Name = "Label30";
            this.Label30.Size = new System.Drawing.Size(100, 20);
            this.Label30.Text = "";
            //
            // lbl_multi_clinic_no_anicom
            //
            this.lbl_multi_clinic_no_anicom.Location = new System.Drawing.Point(268, 12);
            this.lbl_multi_clinic_no_anicom.Name = "lbl_multi_clinic_no_anicom";
            this.lbl_multi_clinic_no_anicom.Size = new System.Drawing.Size(100, 20);
            this.lbl_multi_clinic_no_anicom.Text = "";
            //
            // rbtn_by_item_num
            //
            this.rbtn_by_item_num.Location = new System.Drawing.Point(12, 12);
            this.rbtn_by_item_num.Name = "rbtn_by_item_num";
            this.rbtn_by_item_num.Size = new System.Drawing.Size(140, 22);
            this.rbtn_by_item_num.Text = "数量";
            //
            // rbtn_by_item_linenum
            //
            this.rbtn_by_item_linenum.Location = new System.Drawing.Point(160, 12);
            this.rbtn_by_item_linenum.Name = "rbtn_by_item_linenum";
            this.rbtn_by_item_linenum.Size = new System.Drawing.Size(140, 22);
            this.rbtn_by_item_linenum.Text = "件数";
            //
            // Label5
            //
            this.Label5.Location = new System.Drawing.Point(12, 42);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(100, 20);
            this.Label5.Text = "";
            //
            // btn_output_csv
            //
            this.btn_output_csv.Location = new System.Drawing.Point(12, 12);
            this.btn_output_csv.Name = "btn_output_csv";
            this.btn_output_csv.Size = new System.Drawing.Size(100, 30);
            this.btn_output_csv.Text = "CSV出力";
            //
            // btn_output_excel
            //
            this.btn_output_excel.Location = new System.Drawing.Point(120, 12);
            this.btn_output_excel.Name = "btn_output_excel";
            this.btn_output_excel.Size = new System.Drawing.Size(100, 30);
            this.btn_output_excel.Text = "Excel出力";
            //
            // lbl_fileoutput_xls_warning
            //
            this.lbl_fileoutput_xls_warning.Location = new System.Drawing.Point(228, 12);
            this.lbl_fileoutput_xls_warning.Name = "lbl_fileoutput_xls_warning";
            this.lbl_fileoutput_xls_warning.Size = new System.Drawing.Size(300, 20);
            this.lbl_fileoutput_xls_warning.Text = "";
            //
            // Label7
            //
            this.Label7.Location = new System.Drawing.Point(12, 50);
            this.Label7.Name = "Label7";
            this.Label7.Size = new System.Drawing.Size(100, 20);
            this.Label7.Text = "";
            //
            // FormBizByMonth
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1264, 760);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.Panel4);
            this.Controls.Add(this.Panel3);
            this.Controls.Add(this.gbx_aggr_range);
            this.Controls.Add(this.btn_dummy);
            this.Controls.Add(this.pnl_DEBUG_multi_clinic);
            this.Controls.Add(this.GroupBox1);
            this.Controls.Add(this.GroupBox2);
            this.Name = "FormBizByMonth";
            this.Text = "月別 項目別売上";
            this.Panel1.ResumeLayout(false);
            this.GroupBox2.ResumeLayout(false);
            this.Panel4.ResumeLayout(false);
            this.pnl_daterange.ResumeLayout(false);
            this.pnl_rangemonth.ResumeLayout(false);
            this.pnl_beginmonth.ResumeLayout(false);
            this.Panel3.ResumeLayout(false);
            this.gbx_aggr_range.ResumeLayout(false);
            this.pnl_DEBUG_multi_clinic.ResumeLayout(false);
            this.GroupBox1.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
