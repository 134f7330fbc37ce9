/*
 * Runs the fee item aggregation screen: a condition page for the date range, fee item, grouping
 * and order, and a result page with the grid, its footer of totals and the export buttons. The
 * aggregate button checks the dates, builds one grouped SQL query from the choices, fills the
 * result grid from it, sums the count and amount columns into the footer, and then turns to the
 * result page. show_page sets __flg_analyzing only around each tab change. The CSV, Excel and DM
 * buttons all read what the last aggregation left in c1fg_result and lbl_ryokin.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    // The fee item aggregation screen (its other piece is FormBizRyokinAggr.cs): its handlers, the output of
    // its result, and its controls (InitializeComponent).
    public partial class FormBizRyokinAggr
    {
        // The screen opens on the condition page, for this month, by pet.
        private void FormBizRyokinAggr_Load(object sender, EventArgs e)
        {
            // The range runs from the first of the current month to its last day.
            set_range(new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, 1), 1);
            rbtn_aggr_by_pet.Checked = true;
            rbtn_order_by_number.Checked = true;
            lbl_date_warn.Visible = false;
            show_page(0);
        }

        private void FormBizRyokinAggr_Shown(object sender, EventArgs e)
        {
            // Focus is set here rather than in Load, because a control does not take focus until
            // the form is visible.
            tbx_begindate.Focus();
        }

        // Leaving the screen: the common step, then the host is told.
        private void __btn_back_Click(object sender, EventArgs e)
        {
            global::w.EtcFunction.BeforeModeChange();
            // The delegate is copied to a local first, so the null check and the call see the same
            // handler.
            FormHidingEventHandler handler = FormHiding;
            if (handler != null)
            {
                handler(sender, e);
            }
        }

        // Tabs change only from the buttons: the flag lets this one change through.
        private void show_page(int index)
        {
            __flg_analyzing = true;
            C1DockingTab1.SelectedIndex = index;
            // The flag is set only for this one assignment and is false again once the index has
            // changed.
            __flg_analyzing = false;
        }

        private void set_range(DateTime first, int months)
        {
            tbx_begindate.Text = first.ToString("yyyy/MM/dd");
            // The end date is the day before the first of the month that comes months later. From
            // the first of a month with months 1, AddMonths(1) gives the first of the next month,
            // and minus one day gives this month's last day. From 1 January with 12, the result is
            // 31 December of the same year.
            tbx_enddate.Text = first.AddMonths(months).AddDays(-1).ToString("yyyy/MM/dd");
        }

        private void btn_this_month_Click(object sender, EventArgs e)
        {
            set_range(new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, 1), 1);
        }

        private void btn_last_month_Click(object sender, EventArgs e)
        {
            set_range(new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, 1).AddMonths(-1), 1);
        }

        private void btn_last_year_Click(object sender, EventArgs e)
        {
            set_range(new DateTime(DateAndTime.Today.Year - 1, 1, 1), 12);
        }

        private void btn_begindate_Click(object sender, EventArgs e)
        {
            TextBox tbx = tbx_begindate;
            // The calendar opens at the button's lower-left corner, in screen coordinates.
            new FormCalendar(btn_begindate.PointToScreen(new Point(0, btn_begindate.Height)), ref tbx).ShowDialog(this);
        }

        private void btn_enddate_Click(object sender, EventArgs e)
        {
            TextBox tbx = tbx_enddate;
            new FormCalendar(btn_enddate.PointToScreen(new Point(0, btn_enddate.Height)), ref tbx).ShowDialog(this);
        }

        private void tbx_begindate_KeyPress(object sender, KeyPressEventArgs e)
        {
            date_key_press(sender, e);
        }

        private void tbx_enddate_KeyPress(object sender, KeyPressEventArgs e)
        {
            date_key_press(sender, e);
        }

        private void date_key_press(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == (char)Keys.Enter)
            {
                // Enter moves focus to the next tab stop, wrapping around, and is swallowed so the
                // box does not beep.
                SelectNextControl((Control)sender, true, true, true, true);
                e.Handled = true;
                return;
            }
            // Setting Handled discards the key. Only digits, '/' and backspace get through.
            e.Handled = !char.IsDigit(e.KeyChar) && e.KeyChar != '/' && e.KeyChar != '\b';
        }

        // The fee item chosen in the list is named above the result.
        private void c1fg_ryokin_RowColChange(object sender, EventArgs e)
        {
            int row = c1fg_ryokin.Row;
            // Column 0 is read as the fee item number and column 1 as its name. The label is
            // cleared when the cursor is on a fixed row or the grid has fewer than two columns.
            lbl_ryokin.Text = row >= c1fg_ryokin.Rows.Fixed && row < c1fg_ryokin.Rows.Count && c1fg_ryokin.Cols.Count > 1
                ? Conversions.ToString(c1fg_ryokin[row, 0]) + " " + Conversions.ToString(c1fg_ryokin[row, 1])
                : "";
        }

        private void c1fg_category_SelChange(object sender, EventArgs e)
        {
            lbl_ryokin.Text = "";
        }

        private void btn_aggr_Click(object sender, EventArgs e)
        {
            // Both texts must parse as dates and the begin date must not be after the end date.
            // Otherwise nothing is queried and the earlier result stays.
            if (!Information.IsDate(tbx_begindate.Text) || !Information.IsDate(tbx_enddate.Text) || Conversions.ToDate(tbx_begindate.Text) > Conversions.ToDate(tbx_enddate.Text))
            {
                lbl_date_warn.Text = "集計期間を正しく入力してください";
                lbl_date_warn.Visible = true;
                return;
            }
            lbl_date_warn.Visible = false;
            lbl_result_cap.Text = tbx_begindate.Text + " ～ " + tbx_enddate.Text;
            // Cutting the row counts to Fixed drops the previous result while keeping the header
            // rows.
            c1fg_result.Rows.Count = c1fg_result.Rows.Fixed;
            c1fg_result_footer.Rows.Count = c1fg_result_footer.Rows.Fixed;
            // The sales of the range, of the fee item chosen in the list (of every item when none is), counted and summed
            // per pet or per owner, in the order of the owner's number or kana (as FormBizCustDataByRyokinNo picks them).
            int row = c1fg_ryokin.Row;
            // An empty number leaves out the fee item filter, so every item is summed.
            string ryokin_no = row >= c1fg_ryokin.Rows.Fixed && row < c1fg_ryokin.Rows.Count ? Conversions.ToString(c1fg_ryokin[row, 0]) : "";
            // The same keys go into SELECT and GROUP BY. By pet, each pet of an owner gets its own
            // row.
            string keys = "C.customer_no, C.name_family, C.name_first" + (rbtn_aggr_by_pet.Checked ? ", P.PETID, P.PETNAME" : "");
            // The kana columns are not grouping keys, so the ORDER BY wraps them in MIN.
            string sql = "SELECT " + keys + ", SUM(D.QUANTITY) AS CNT, SUM(D.AMOUNT) AS AMOUNT"
                + " FROM " + global::w.ac.TBL_SALES_DETAIL + " D JOIN " + global::w.ac.TBL_SALES + " S ON (S.SALES_ID = D.SALES_ID)"
                + " JOIN " + global::w.ac.TBL_PETDATA + " P ON (S.PET_ID = P.PETID) JOIN " + global::w.ac.TBL_CUSTDATA + " C ON (C.customer_id = P.customer_id)"
                + " WHERE S.SLIP_DATE >= @beginday AND S.SLIP_DATE <= @endday" + (ryokin_no != "" ? " AND D.RYOKIN_NO = @ryokin_no" : "")
                + " GROUP BY " + keys
                + " ORDER BY " + (rbtn_order_by_kana.Checked ? "MIN(C.name_family_kana), MIN(C.name_first_kana)" : "C.customer_no");
            DataTable result = new DataTable();
            using (System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sql, global::w.ac.ConnectionString1))
            {
                adapter.SelectCommand.Parameters.AddWithValue("@beginday", tbx_begindate.Text);
                // Adding 23:59:59 takes in slips timed at any point of the end day.
                adapter.SelectCommand.Parameters.AddWithValue("@endday", tbx_enddate.Text + " 23:59:59");
                adapter.SelectCommand.Parameters.AddWithValue("@ryokin_no", ryokin_no);
                adapter.Fill(result);
            }
            // One row per pet or owner; the footer sums the counts and the amounts.
            c1fg_result.Cols.Count = result.Columns.Count;
            c1fg_result_footer.Cols.Count = result.Columns.Count;
            // The footer has exactly one data row, under its fixed rows.
            c1fg_result_footer.Rows.Count = c1fg_result_footer.Rows.Fixed + 1;
            for (int c = 0; c < result.Columns.Count; c++)
            {
                c1fg_result.Cols[c].Name = result.Columns[c].ColumnName;
                // The header row shows the query's column names.
                c1fg_result[0, c] = result.Columns[c].ColumnName;
            }
            decimal count = 0m;
            decimal amount = 0m;
            foreach (DataRow sale in result.Rows)
            {
                // Each row is appended after the last one, starting at column 0.
                c1fg_result.AddItem(sale.ItemArray, c1fg_result.Rows.Count, 0);
                count += Conversions.ToDecimal(sale["CNT"]);
                amount += Conversions.ToDecimal(sale["AMOUNT"]);
            }
            // CNT and AMOUNT are the last two query columns. By pet there are 7 columns, so CNT is
            // at 5 and AMOUNT at 6. By owner there are 5, so they are at 3 and 4. With no rows,
            // both footer totals are 0.
            c1fg_result_footer[c1fg_result_footer.Rows.Fixed, result.Columns.Count - 2] = count;
            c1fg_result_footer[c1fg_result_footer.Rows.Fixed, result.Columns.Count - 1] = amount;
            show_page(1);
        }

        private void btn_prev_Click(object sender, EventArgs e)
        {
            show_page(0);
        }

        // The result grid as a table, one column per grid column.
        private DataTable result_table()
        {
            DataTable table = new DataTable();
            for (int c = 0; c < c1fg_result.Cols.Count; c++)
            {
                // The columns are named C0, C1 and so on, and the grid's header text is not
                // carried over.
                table.Columns.Add("C" + c, typeof(object));
            }
            // Fixed rows are skipped, so only data rows are exported.
            for (int r = c1fg_result.Rows.Fixed; r < c1fg_result.Rows.Count; r++)
            {
                DataRow row = table.NewRow();
                for (int c = 0; c < c1fg_result.Cols.Count; c++)
                {
                    // Empty cells become DBNull.Value, the DataTable marker for a missing value.
                    row[c] = c1fg_result[r, c] ?? DBNull.Value;
                }
                table.Rows.Add(row);
            }
            return table;
        }

        private void btn_output_csv_Click(object sender, EventArgs e)
        {
            string path = global::w.EtcFunction.AskSavePath(this, Text + ".csv", "CSV (*.csv)|*.csv");
            // An empty path means no file was chosen, and nothing is written.
            if (path != "")
            {
                global::w.EtcFunction.SaveTableAsCsv(result_table(), path);
            }
        }

        private void btn_output_excel_Click(object sender, EventArgs e)
        {
            string path = global::w.EtcFunction.AskSavePath(this, Text + ".xls", "Excel (*.xls)|*.xls");
            if (path != "")
            {
                global::w.EtcFunction.SaveTableAsXls(result_table(), path);
            }
        }

        private void btn_db_regist_Click(object sender, EventArgs e)
        {
            // With no data rows there is nothing to register, and the dialog is not opened.
            if (c1fg_result.Rows.Count <= c1fg_result.Rows.Fixed)
            {
                return;
            }
            // The dialog gets the fee item label and the screen title.
            new DialogDmRegist(lbl_ryokin.Text, Text).ShowDialog(this);
        }

        /// <summary>
        /// Lays out the condition page, the result page and the bottom panel with the back button.
        /// Layout is suspended while they are added and resumed at the end.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Label43 = new System.Windows.Forms.Label();
            this.C1DockingTab1 = new C1.Win.C1Command.C1DockingTab();
            this.C1DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
            this.C1DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.btn_aggr = new System.Windows.Forms.Button();
            this.btn_prev = new System.Windows.Forms.Button();
            this.btn_back = new System.Windows.Forms.Button();
            this.c1fg_ryokin = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.c1fg_category = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.gbx_ryokin_no = new System.Windows.Forms.GroupBox();
            this.gbx_cond = new System.Windows.Forms.GroupBox();
            this.rbtn_aggr_by_pet = new System.Windows.Forms.RadioButton();
            this.rbtn_aggr_by_cust = new System.Windows.Forms.RadioButton();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.Panel3 = new System.Windows.Forms.Panel();
            this.lbl_date_warn = new System.Windows.Forms.Label();
            this.btn_this_month = new System.Windows.Forms.Button();
            this.tbx_begindate = new System.Windows.Forms.TextBox();
            this.btn_last_month = new System.Windows.Forms.Button();
            this.tbx_enddate = new System.Windows.Forms.TextBox();
            this.btn_last_year = new System.Windows.Forms.Button();
            this.Label3 = new System.Windows.Forms.Label();
            this.btn_enddate = new System.Windows.Forms.Button();
            this.btn_begindate = new System.Windows.Forms.Button();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.rbtn_order_by_kana = new System.Windows.Forms.RadioButton();
            this.rbtn_order_by_number = new System.Windows.Forms.RadioButton();
            this.c1fg_result = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.lbl_result_cap = new System.Windows.Forms.Label();
            this.lbl_ryokin = new System.Windows.Forms.Label();
            this.c1fg_result_footer = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.Panel2 = new System.Windows.Forms.Panel();
            this.Panel4 = new System.Windows.Forms.Panel();
            this.btn_output_csv = new System.Windows.Forms.Button();
            this.btn_db_regist = new System.Windows.Forms.Button();
            this.btn_output_excel = new System.Windows.Forms.Button();
            this.lbl_fileoutput_xls_warning = new System.Windows.Forms.Label();
            this.Label4 = new System.Windows.Forms.Label();
            this.Panel1.SuspendLayout();
            this.C1DockingTab1.SuspendLayout();
            this.C1DockingTabPage1.SuspendLayout();
            this.C1DockingTabPage2.SuspendLayout();
            this.gbx_ryokin_no.SuspendLayout();
            this.gbx_cond.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.Panel3.SuspendLayout();
            this.GroupBox2.SuspendLayout();
            this.Panel2.SuspendLayout();
            this.Panel4.SuspendLayout();
            this.SuspendLayout();
            //
            // C1DockingTab1
            //
            this.C1DockingTab1.Controls.Add(this.C1DockingTabPage1);
            this.C1DockingTab1.Controls.Add(this.C1DockingTabPage2);
            this.C1DockingTab1.Location = new System.Drawing.Point(12, 12);
            this.C1DockingTab1.Name = "C1DockingTab1";
            this.C1DockingTab1.Size = new System.Drawing.Size(1240, 650);
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.Label43);
            this.Panel1.Controls.Add(this.btn_back);
            this.Panel1.Location = new System.Drawing.Point(12, 670);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(1240, 50);
            //
            // C1DockingTabPage1
            //
            this.C1DockingTabPage1.Controls.Add(this.btn_aggr);
            this.C1DockingTabPage1.Controls.Add(this.gbx_ryokin_no);
            this.C1DockingTabPage1.Controls.Add(this.gbx_cond);
            this.C1DockingTabPage1.Controls.Add(this.GroupBox1);
            this.C1DockingTabPage1.Name = "C1DockingTabPage1";
            this.C1DockingTabPage1.Size = new System.Drawing.Size(1230, 620);
            this.C1DockingTabPage1.Text = "条件";
            //
            // C1DockingTabPage2
            //
            this.C1DockingTabPage2.Controls.Add(this.btn_prev);
            this.C1DockingTabPage2.Controls.Add(this.GroupBox2);
            this.C1DockingTabPage2.Controls.Add(this.lbl_result_cap);
            this.C1DockingTabPage2.Controls.Add(this.lbl_ryokin);
            this.C1DockingTabPage2.Controls.Add(this.Panel2);
            this.C1DockingTabPage2.Controls.Add(this.Panel4);
            this.C1DockingTabPage2.Name = "C1DockingTabPage2";
            this.C1DockingTabPage2.Size = new System.Drawing.Size(1230, 620);
            this.C1DockingTabPage2.Text = "結果";
            //
            // btn_aggr
            //
            this.btn_aggr.Location = new System.Drawing.Point(12, 12);
            this.btn_aggr.Name = "btn_aggr";
            this.btn_aggr.Size = new System.Drawing.Size(100, 30);
            this.btn_aggr.Text = "集計";
            //
            // gbx_ryokin_no
            //
            this.gbx_ryokin_no.Controls.Add(this.c1fg_ryokin);
            this.gbx_ryokin_no.Controls.Add(this.c1fg_category);
            this.gbx_ryokin_no.Location = new System.Drawing.Point(12, 50);
            this.gbx_ryokin_no.Name = "gbx_ryokin_no";
            this.gbx_ryokin_no.Size = new System.Drawing.Size(1200, 300);
            this.gbx_ryokin_no.Text = "料金項目";
            //
            // gbx_cond
            //
            this.gbx_cond.Controls.Add(this.rbtn_aggr_by_pet);
            this.gbx_cond.Controls.Add(this.rbtn_aggr_by_cust);
            this.gbx_cond.Location = new System.Drawing.Point(12, 358);
            this.gbx_cond.Name = "gbx_cond";
            this.gbx_cond.Size = new System.Drawing.Size(300, 60);
            this.gbx_cond.Text = "集計単位";
            //
            // GroupBox1
            //
            this.GroupBox1.Controls.Add(this.Panel3);
            this.GroupBox1.Location = new System.Drawing.Point(320, 358);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(800, 100);
            this.GroupBox1.Text = "集計期間";
            //
            // c1fg_ryokin
            //
            this.c1fg_ryokin.Location = new System.Drawing.Point(12, 12);
            this.c1fg_ryokin.Name = "c1fg_ryokin";
            this.c1fg_ryokin.Size = new System.Drawing.Size(760, 270);
            //
            // c1fg_category
            //
            this.c1fg_category.Location = new System.Drawing.Point(780, 12);
            this.c1fg_category.Name = "c1fg_category";
            this.c1fg_category.Size = new System.Drawing.Size(400, 270);
            //
            // rbtn_aggr_by_pet
            //
            this.rbtn_aggr_by_pet.Location = new System.Drawing.Point(12, 12);
            this.rbtn_aggr_by_pet.Name = "rbtn_aggr_by_pet";
            this.rbtn_aggr_by_pet.Size = new System.Drawing.Size(140, 22);
            this.rbtn_aggr_by_pet.Text = "ペット単位";
            //
            // rbtn_aggr_by_cust
            //
            this.rbtn_aggr_by_cust.Location = new System.Drawing.Point(12, 42);
            this.rbtn_aggr_by_cust.Name = "rbtn_aggr_by_cust";
            this.rbtn_aggr_by_cust.Size = new System.Drawing.Size(140, 22);
            this.rbtn_aggr_by_cust.Text = "飼主単位";
            //
            // Panel3
            //
            this.Panel3.Controls.Add(this.lbl_date_warn);
            this.Panel3.Controls.Add(this.btn_this_month);
            this.Panel3.Controls.Add(this.tbx_begindate);
            this.Panel3.Controls.Add(this.btn_last_month);
            this.Panel3.Controls.Add(this.tbx_enddate);
            this.Panel3.Controls.Add(this.btn_last_year);
            this.Panel3.Controls.Add(this.Label3);
            this.Panel3.Controls.Add(this.btn_enddate);
            this.Panel3.Controls.Add(this.btn_begindate);
            this.Panel3.Location = new System.Drawing.Point(12, 12);
            this.Panel3.Name = "Panel3";
            this.Panel3.Size = new System.Drawing.Size(780, 70);
            //
            // lbl_date_warn
            //
            this.lbl_date_warn.Location = new System.Drawing.Point(12, 12);
            this.lbl_date_warn.Name = "lbl_date_warn";
            this.lbl_date_warn.Size = new System.Drawing.Size(300, 20);
            this.lbl_date_warn.Text = "";
            //
            // btn_this_month
            //
            this.btn_this_month.Location = new System.Drawing.Point(320, 12);
            this.btn_this_month.Name = "btn_this_month";
            this.btn_this_month.Size = new System.Drawing.Size(100, 30);
            this.btn_this_month.Text = "今月";
            //
            // tbx_begindate
            //
            this.tbx_begindate.Location = new System.Drawing.Point(428, 12);
            this.tbx_begindate.Name = "tbx_begindate";
            this.tbx_begindate.Size = new System.Drawing.Size(100, 23);
            //
            // btn_last_month
            //
            this.btn_last_month.Location = new System.Drawing.Point(536, 12);
            this.btn_last_month.Name = "btn_last_month";
            this.btn_last_month.Size = new System.Drawing.Size(100, 30);
            this.btn_last_month.Text = "先月";
            //
            // tbx_enddate
            //
            this.tbx_enddate.Location = new System.Drawing.Point(644, 12);
            this.tbx_enddate.Name = "tbx_enddate";
            this.tbx_enddate.Size = new System.Drawing.Size(100, 23);
            //
            // btn_last_year
            //
            this.btn_last_year.Location = new System.Drawing.Point(12, 50);
            this.btn_last_year.Name = "btn_last_year";
            this.btn_last_year.Size = new System.Drawing.Size(100, 30);
            this.btn_last_year.Text = "昨年";
            //
            // Label3
            //
            this.Label3.Location = new System.Drawing.Point(120, 50);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(20, 20);
            this.Label3.Text = "～";
            //
            // btn_enddate
            //
            this.btn_enddate.Location = new System.Drawing.Point(148, 50);
            this.btn_enddate.Name = "btn_enddate";
            this.btn_enddate.Size = new System.Drawing.Size(30, 23);
            this.btn_enddate.Text = "...";
            //
            // btn_begindate
            //
            this.btn_begindate.Location = new System.Drawing.Point(186, 50);
            this.btn_begindate.Name = "btn_begindate";
            this.btn_begindate.Size = new System.Drawing.Size(30, 23);
            this.btn_begindate.Text = "...";
            //
            // btn_prev
            //
            this.btn_prev.Location = new System.Drawing.Point(12, 12);
            this.btn_prev.Name = "btn_prev";
            this.btn_prev.Size = new System.Drawing.Size(100, 30);
            this.btn_prev.Text = "条件に戻る";
            //
            // GroupBox2
            //
            this.GroupBox2.Controls.Add(this.rbtn_order_by_kana);
            this.GroupBox2.Controls.Add(this.rbtn_order_by_number);
            this.GroupBox2.Location = new System.Drawing.Point(120, 12);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(300, 60);
            this.GroupBox2.Text = "並び順";
            //
            // lbl_result_cap
            //
            this.lbl_result_cap.Location = new System.Drawing.Point(428, 12);
            this.lbl_result_cap.Name = "lbl_result_cap";
            this.lbl_result_cap.Size = new System.Drawing.Size(100, 20);
            this.lbl_result_cap.Text = "";
            //
            // lbl_ryokin
            //
            this.lbl_ryokin.Location = new System.Drawing.Point(536, 12);
            this.lbl_ryokin.Name = "lbl_ryokin";
            this.lbl_ryokin.Size = new System.Drawing.Size(400, 20);
            this.lbl_ryokin.Text = "";
            //
            // Panel2
            //
            this.Panel2.Controls.Add(this.c1fg_result);
            this.Panel2.Controls.Add(this.c1fg_result_footer);
            this.Panel2.Location = new System.Drawing.Point(12, 80);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new System.Drawing.Size(1200, 420);
            //
            // Panel4
            //
            this.Panel4.Controls.Add(this.btn_output_csv);
            this.Panel4.Controls.Add(this.btn_db_regist);
            this.Panel4.Controls.Add(this.btn_output_excel);
            this.Panel4.Controls.Add(this.lbl_fileoutput_xls_warning);
            this.Panel4.Controls.Add(this.Label4);
            this.Panel4.Location = new System.Drawing.Point(12, 508);
            this.Panel4.Name = "Panel4";
            this.Panel4.Size = new System.Drawing.Size(1200, 60);
            //
            // rbtn_order_by_kana
            //
            this.rbtn_order_by_kana.Location = new System.Drawing.Point(12, 12);
            this.rbtn_order_by_kana.Name = "rbtn_order_by_kana";
            this.rbtn_order_by_kana.Size = new System.Drawing.Size(140, 22);
            this.rbtn_order_by_kana.Text = "カナ順";
            //
            // rbtn_order_by_number
            //
            this.rbtn_order_by_number.Location = new System.Drawing.Point(12, 42);
            this.rbtn_order_by_number.Name = "rbtn_order_by_number";
            this.rbtn_order_by_number.Size = new System.Drawing.Size(140, 22);
            this.rbtn_order_by_number.Text = "番号順";
            //
            // c1fg_result
            //
            this.c1fg_result.Location = new System.Drawing.Point(12, 12);
            this.c1fg_result.Name = "c1fg_result";
            this.c1fg_result.Size = new System.Drawing.Size(1180, 350);
            //
            // c1fg_result_footer
            //
            this.c1fg_result_footer.Location = new System.Drawing.Point(12, 370);
            this.c1fg_result_footer.Name = "c1fg_result_footer";
            this.c1fg_result_footer.Size = new System.Drawing.Size(1180, 40);
            //
            // btn_output_csv
            //
            this.btn_output_csv.Location = new System.Drawing.Point(12, 12);
            this.btn_output_csv.Name = "btn_output_csv";
            this.btn_output_csv.Size = new System.Drawing.Size(100, 30);
            this.btn_output_csv.Text = "CSV出力";
            //
            // btn_db_regist
            //
            this.btn_db_regist.Location = new System.Drawing.Point(120, 12);
            this.btn_db_regist.Name = "btn_db_regist";
            this.btn_db_regist.Size = new System.Drawing.Size(100, 30);
            this.btn_db_regist.Text = "DM登録";
            //
            // btn_output_excel
            //
            this.btn_output_excel.Location = new System.Drawing.Point(228, 12);
            this.btn_output_excel.Name = "btn_output_excel";
            this.btn_output_excel.Size = new System.Drawing.Size(100, 30);
            this.btn_output_excel.Text = "Excel出力";
            //
            // lbl_fileoutput_xls_warning
            //
            this.lbl_fileoutput_xls_warning.Location = new System.Drawing.Point(336, 12);
            this.lbl_fileoutput_xls_warning.Name = "lbl_fileoutput_xls_warning";
            this.lbl_fileoutput_xls_warning.Size = new System.Drawing.Size(300, 20);
            this.lbl_fileoutput_xls_warning.Text = "";
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(644, 12);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(100, 20);
            this.Label4.Text = "";
            //
            // Label43
            //
            this.Label43.Location = new System.Drawing.Point(12, 12);
            this.Label43.Name = "Label43";
            this.Label43.Size = new System.Drawing.Size(100, 20);
            this.Label43.Text = "料金項目別集計";
            //
            // btn_back
            //
            this.btn_back.Location = new System.Drawing.Point(120, 12);
            this.btn_back.Name = "btn_back";
            this.btn_back.Size = new System.Drawing.Size(100, 30);
            this.btn_back.Text = "戻る";
            //
            // FormBizRyokinAggr
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1264, 760);
            this.Controls.Add(this.C1DockingTab1);
            this.Controls.Add(this.Panel1);
            this.Name = "FormBizRyokinAggr";
            this.Text = "料金項目別集計";
            this.Panel1.ResumeLayout(false);
            this.C1DockingTab1.ResumeLayout(false);
            this.C1DockingTabPage1.ResumeLayout(false);
            this.C1DockingTabPage2.ResumeLayout(false);
            this.gbx_ryokin_no.ResumeLayout(false);
            this.gbx_cond.ResumeLayout(false);
            this.GroupBox1.ResumeLayout(false);
            this.Panel3.ResumeLayout(false);
            this.GroupBox2.ResumeLayout(false);
            this.Panel2.ResumeLayout(false);
            this.Panel4.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
