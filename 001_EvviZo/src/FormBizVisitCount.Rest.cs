/*
 * A WinForms form counts, for each staff ID in staff_list, the distinct pets in staff_datatable
 * whose STAFF_ID matches it, over a date range set by typing, by preset buttons or by a calendar
 * popup. InitControl builds the table and opens on this month. btn_aggr_Click checks the range,
 * calls XmlSelect2 with the end day stretched to 23:59:59, then writes one grid row per staff
 * member and the grand total to the footer grid. result_table copies the grid's data rows into a
 * DataTable that the CSV, Excel and clipboard outputs all share.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    // The visit count per staff member: its handlers, the count and its output, and its controls
    // (InitializeComponent).
    public partial class FormBizVisitCount
    {
        // The visits table that XmlSelect2 fills, and this month as the first range.
        private void InitControl()
        {
            staff_datatable = new DataTable();
            // PETID is typed int to match the Conversions.ToInteger read in the count; STAFF_ID is
            // typed object and is compared as a string there.
            staff_datatable.Columns.Add("PETID", typeof(int));
            staff_datatable.Columns.Add("STAFF_ID", typeof(object));
            staff_datatable.Columns.Add("PET_NAME", typeof(string));
            staff_datatable.Columns.Add("FILTER_PET_NAME", typeof(object));
            staff_datatable.Columns.Add("FIRSTVISIT", typeof(object));
            staff_datatable.Columns.Add("KIND", typeof(object));
            // AddMonths(1).AddDays(-1) in set_range gives the month's last day, so a February
            // range ends on the 28th or 29th.
            set_range(new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, 1), 1);
            rbtn_new_cust_visit.Checked = true;
            lbl_date_warn.Visible = false;
            ProgressBar1.Visible = false;
            lbl_cust_count.Text = "";
            // Lets activate_process move focus only on the form's first activation.
            first_time_flag = true;
        }

        private void shown_process(object sender, EventArgs e)
        {
            dummy_button();
        }

        private void activate_process(object sender, EventArgs e)
        {
            // Clearing the flag first means later activations leave focus where the user left it.
            if (first_time_flag)
            {
                first_time_flag = false;
                dummy_button();
            }
        }

        private void dummy_button()
        {
            btn_dummy.Focus();
        }

        /// <summary>
        /// Writes the first day and the day before first plus months, both as yyyy/MM/dd; with
        /// months 12 from January 1 the end is December 31 of that year.
        /// </summary>
        private void set_range(DateTime first, int months)
        {
            tbx_begindate.Text = first.ToString("yyyy/MM/dd");
            tbx_enddate.Text = first.AddMonths(months).AddDays(-1).ToString("yyyy/MM/dd");
        }

        private void btn_this_month_Click(object sender, EventArgs e)
        {
            set_range(new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, 1), 1);
        }

        private void btn_last_month_Click(object sender, EventArgs e)
        {
            // Stepping back from the 1st of this month also crosses the year, so in January this
            // gives December of the year before.
            set_range(new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, 1).AddMonths(-1), 1);
        }

        private void btn_last_year_Click(object sender, EventArgs e)
        {
            set_range(new DateTime(DateAndTime.Today.Year - 1, 1, 1), 12);
        }

        private void btn_begindate_Click(object sender, EventArgs e)
        {
            TextBox tbx = tbx_begindate;
            // The calendar opens modally at the button's bottom-left corner in screen coordinates,
            // owned by this form, and gets the text box by ref.
            new FormCalendar(btn_begindate.PointToScreen(new Point(0, btn_begindate.Height)), ref tbx).ShowDialog(this);
        }

        private void btn_enddate_Click(object sender, EventArgs e)
        {
            TextBox tbx = tbx_enddate;
            new FormCalendar(btn_enddate.PointToScreen(new Point(0, btn_enddate.Height)), ref tbx).ShowDialog(this);
        }

        private void begindate_tb_textchanged(object sender, EventArgs e)
        {
            // Editing either date hides a warning left by a rejected count.
            lbl_date_warn.Visible = false;
        }

        private void tbx_enddate_textchanged(object sender, EventArgs e)
        {
            lbl_date_warn.Visible = false;
        }

        private void save_begindate_tb(object sender, EventArgs e)
        {
            // One field serves both boxes, so it holds the text of whichever box raised this
            // handler last.
            before_tb = tbx_begindate.Text;
        }

        private void save_enddate_tb(object sender, EventArgs e)
        {
            before_tb = tbx_enddate.Text;
        }

        // Enter moves on; only digits and the date separator are typed.
        private void beginday_edit(object sender, KeyPressEventArgs e)
        {
            change_day_kakutei(sender, e);
        }

        private void change_day_kakutei(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == (char)Keys.Enter)
            {
                // Moves forward in tab order over tab stops, into nested controls and wrapping at
                // the end; Handled stops the Enter key from reaching the box.
                SelectNextControl((Control)sender, true, true, true, true);
                e.Handled = true;
                return;
            }
            // Only digits, '/' and backspace get through; any other key, such as '-', is dropped.
            e.Handled = !char.IsDigit(e.KeyChar) && e.KeyChar != '/' && e.KeyChar != '\b';
        }

        /// <summary>
        /// The pets seen in the range (first visit, consultation, reception, sale) are counted for each staff member.
        /// </summary>
        private void btn_aggr_Click(object sender, EventArgs e)
        {
            // Equal dates pass and give a one-day range; a begin date after the end date is
            // rejected like a non-date.
            if (!Information.IsDate(tbx_begindate.Text) || !Information.IsDate(tbx_enddate.Text) || Conversions.ToDate(tbx_begindate.Text) > Conversions.ToDate(tbx_enddate.Text))
            {
                lbl_date_warn.Text = "集計期間を正しく入力してください";
                lbl_date_warn.Visible = true;
                return;
            }
            // The finally block restores the cursor even if the query or the grid throws.
            Cursor = Cursors.WaitCursor;
            try
            {
                // Emptied first so that lbl_cust_count reflects only this run's list.
                petid_list.Clear();
                XmlSelect2(tbx_begindate.Text, Conversions.ToDate(tbx_enddate.Text).ToString("yyyy/MM/dd") + " 23:59:59");
                lbl_aggr_range.Text = tbx_begindate.Text + " ～ " + tbx_enddate.Text;
                // Resets the grid to two columns and its fixed rows only, so each run starts
                // empty.
                c1fg_result.Cols.Count = 2;
                c1fg_result.Rows.Count = c1fg_result.Rows.Fixed;
                int total = 0;
                foreach (string staff_id in staff_list)
                {
                    // A set counts each pet once per staff member: rows for pets 5, 5 and 8 under
                    // one staff ID give 2.
                    HashSet<int> pets = new HashSet<int>();
                    foreach (DataRow row in staff_datatable.Rows)
                    {
                        // A DBNull staff ID is read as an empty ID.
                        string id = !Information.IsDBNull(row["STAFF_ID"]) ? Conversions.ToString(row["STAFF_ID"]) : "";
                        if (id == staff_id)
                        {
                            pets.Add(Conversions.ToInteger(row["PETID"]));
                        }
                    }
                    int r = c1fg_result.Rows.Count;
                    c1fg_result.Rows.Count = r + 1;
                    c1fg_result[r, 0] = staff_id;
                    c1fg_result[r, 1] = pets.Count;
                    // The total adds the per-staff counts, so a pet seen by two staff members
                    // counts twice here, unlike in lbl_cust_count.
                    total += pets.Count;
                }
                c1fg_result_footer.Cols.Count = 2;
                c1fg_result_footer.Rows.Count = 1;
                c1fg_result_footer[0, 1] = total;
                lbl_cust_count.Text = Conversions.ToString(petid_list.Count);
            }
            finally
            {
                Cursor = Cursors.Default;
            }
        }

        // The result grid as a table, one column per grid column.
        private DataTable result_table()
        {
            DataTable table = new DataTable();
            // Columns are named C0, C1 and so on; fixed header rows are skipped and null cells
            // become DBNull.
            for (int c = 0; c < c1fg_result.Cols.Count; c++)
            {
                table.Columns.Add("C" + c, typeof(object));
            }
            for (int r = c1fg_result.Rows.Fixed; r < c1fg_result.Rows.Count; r++)
            {
                DataRow row = table.NewRow();
                for (int c = 0; c < c1fg_result.Cols.Count; c++)
                {
                    row[c] = c1fg_result[r, c] ?? DBNull.Value;
                }
                table.Rows.Add(row);
            }
            return table;
        }

        private void btn_output_csv_Click(object sender, EventArgs e)
        {
            string path = global::w.EtcFunction.AskSavePath(this, Text + ".csv", "CSV (*.csv)|*.csv");
            // An empty path writes nothing; the suggested file name is the form's caption plus the
            // extension.
            if (path != "")
            {
                global::w.EtcFunction.SaveTableAsCsv(result_table(), path);
            }
        }

        private void btn_output_xls_Click(object sender, EventArgs e)
        {
            string path = global::w.EtcFunction.AskSavePath(this, Text + ".xls", "Excel (*.xls)|*.xls");
            if (path != "")
            {
                global::w.EtcFunction.SaveTableAsXls(result_table(), path);
            }
        }

        // The result as tab-separated lines on the clipboard.
        private void btn_copy_clipboard_Click(object sender, EventArgs e)
        {
            System.Text.StringBuilder text = new System.Text.StringBuilder();
            foreach (DataRow row in result_table().Rows)
            {
                // Convert.ToString turns DBNull cells into empty text, so each line keeps one tab
                // between every pair of columns.
                text.AppendLine(string.Join("\t", Array.ConvertAll(row.ItemArray, Convert.ToString)));
            }
            // Clipboard.SetText rejects empty text, so with no result rows the clipboard is left
            // as it was.
            if (text.Length > 0)
            {
                Clipboard.SetText(text.ToString());
            }
        }

        /// <summary>
        /// Builds every control, nests each into its container and sets the layout, with layout
        /// suspended until all are added; the debugger steps over it.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Label43 = new System.Windows.Forms.Label();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.lbl_date_warn = new System.Windows.Forms.Label();
            this.Label3 = new System.Windows.Forms.Label();
            this.btn_enddate = new System.Windows.Forms.Button();
            this.btn_begindate = new System.Windows.Forms.Button();
            this.c1fg_result = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.btn_back = new System.Windows.Forms.Button();
            this.rbtn_revisit = new System.Windows.Forms.RadioButton();
            this.rbtn_new_pet_visit = new System.Windows.Forms.RadioButton();
            this.Label5 = new System.Windows.Forms.Label();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.Panel2 = new System.Windows.Forms.Panel();
            this.lbl_aggr_range = new System.Windows.Forms.Label();
            this.btn_aggr = new System.Windows.Forms.Button();
            this.btn_this_month = new System.Windows.Forms.Button();
            this.btn_last_month = new System.Windows.Forms.Button();
            this.btn_last_year = new System.Windows.Forms.Button();
            this.btn_output_csv = new System.Windows.Forms.Button();
            this.Panel3 = new System.Windows.Forms.Panel();
            this.gbx_output = new System.Windows.Forms.GroupBox();
            this.Label1 = new System.Windows.Forms.Label();
            this.gbx_clipboard = new System.Windows.Forms.GroupBox();
            this.Label2 = new System.Windows.Forms.Label();
            this.btn_copy_clipboard = new System.Windows.Forms.Button();
            this.btn_output_xls = new System.Windows.Forms.Button();
            this.lbl_output_xls_warning = new System.Windows.Forms.Label();
            this.btn_dummy = new System.Windows.Forms.Button();
            this.rbtn_new_cust_visit = new System.Windows.Forms.RadioButton();
            this.lbl_cust_count = new System.Windows.Forms.Label();
            this.Label6 = new System.Windows.Forms.Label();
            this.Label4 = new System.Windows.Forms.Label();
            this.lbl_aggr_cond = new System.Windows.Forms.Label();
            this.pnl_pet_count = new System.Windows.Forms.Panel();
            this.lbl_pet_count_caption = new System.Windows.Forms.Label();
            this.c1fg_result_footer = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.Label8 = new System.Windows.Forms.Label();
            this.Label14 = new System.Windows.Forms.Label();
            this.Label11 = new System.Windows.Forms.Label();
            this.Label13 = new System.Windows.Forms.Label();
            this.Label10 = new System.Windows.Forms.Label();
            this.Label12 = new System.Windows.Forms.Label();
            this.Label9 = new System.Windows.Forms.Label();
            this.ProgressBar1 = new System.Windows.Forms.ProgressBar();
            this.C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight(this.components);
            this.tbx_begindate = new System.Windows.Forms.TextBox();
            this.tbx_enddate = new System.Windows.Forms.TextBox();
            this.Panel1.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.Panel2.SuspendLayout();
            this.Panel3.SuspendLayout();
            this.GroupBox2.SuspendLayout();
            this.gbx_output.SuspendLayout();
            this.gbx_clipboard.SuspendLayout();
            this.pnl_pet_count.SuspendLayout();
            this.SuspendLayout();
            //
            // GroupBox1
            //
            this.GroupBox1.Controls.Add(this.GroupBox2);
            this.GroupBox1.Controls.Add(this.Panel2);
            this.GroupBox1.Controls.Add(this.btn_aggr);
            this.GroupBox1.Location = new System.Drawing.Point(12, 12);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(1240, 150);
            this.GroupBox1.Text = "集計条件";
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.Label43);
            this.Panel1.Controls.Add(this.btn_back);
            this.Panel1.Location = new System.Drawing.Point(12, 170);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(1240, 50);
            //
            // Panel3
            //
            this.Panel3.Controls.Add(this.c1fg_result);
            this.Panel3.Controls.Add(this.lbl_aggr_range);
            this.Panel3.Controls.Add(this.lbl_aggr_cond);
            this.Panel3.Controls.Add(this.pnl_pet_count);
            this.Panel3.Controls.Add(this.c1fg_result_footer);
            this.Panel3.Controls.Add(this.ProgressBar1);
            this.Panel3.Location = new System.Drawing.Point(12, 228);
            this.Panel3.Name = "Panel3";
            this.Panel3.Size = new System.Drawing.Size(1240, 400);
            //
            // gbx_output
            //
            this.gbx_output.Controls.Add(this.btn_output_csv);
            this.gbx_output.Controls.Add(this.Label1);
            this.gbx_output.Controls.Add(this.btn_output_xls);
            this.gbx_output.Controls.Add(this.lbl_output_xls_warning);
            this.gbx_output.Location = new System.Drawing.Point(12, 636);
            this.gbx_output.Name = "gbx_output";
            this.gbx_output.Size = new System.Drawing.Size(500, 80);
            this.gbx_output.Text = "ファイル出力";
            //
            // gbx_clipboard
            //
            this.gbx_clipboard.Controls.Add(this.Label2);
            this.gbx_clipboard.Controls.Add(this.btn_copy_clipboard);
            this.gbx_clipboard.Location = new System.Drawing.Point(520, 636);
            this.gbx_clipboard.Name = "gbx_clipboard";
            this.gbx_clipboard.Size = new System.Drawing.Size(300, 80);
            this.gbx_clipboard.Text = "クリップボード";
            //
            // btn_dummy
            //
            this.btn_dummy.Location = new System.Drawing.Point(828, 636);
            this.btn_dummy.Name = "btn_dummy";
            this.btn_dummy.Size = new System.Drawing.Size(100, 30);
            this.btn_dummy.Text = "";
            //
            // Label8
            //
            this.Label8.Location = new System.Drawing.Point(936, 636);
            this.Label8.Name = "Label8";
            this.Label8.Size = new System.Drawing.Size(100, 20);
            this.Label8.Text = "";
            //
            // Label14
            //
            this.Label14.Location = new System.Drawing.Point(1044, 636);
            this.Label14.Name = "Label14";
            this.Label14.Size = new System.Drawing.Size(100, 20);
            this.Label14.Text = "";
            //
            // Label11
            //
            this.Label11.Location = new System.Drawing.Point(1152, 636);
            this.Label11.Name = "Label11";
            this.Label11.Size = new System.Drawing.Size(100, 20);
            this.Label11.Text = "";
            //
            // Label13
            //
            this.Label13.Location = new System.Drawing.Point(12, 724);
            this.Label13.Name = "Label13";
            this.Label13.Size = new System.Drawing.Size(100, 20);
            this.Label13.Text = "";
            //
            // Label10
            //
            this.Label10.Location = new System.Drawing.Point(120, 724);
            this.Label10.Name = "Label10";
            this.Label10.Size = new System.Drawing.Size(100, 20);
            this.Label10.Text = "";
            //
            // Label12
            //
            this.Label12.Location = new System.Drawing.Point(228, 724);
            this.Label12.Name = "Label12";
            this.Label12.Size = new System.Drawing.Size(100, 20);
            this.Label12.Text = "";
            //
            // Label9
            //
            this.Label9.Location = new System.Drawing.Point(336, 724);
            this.Label9.Name = "Label9";
            this.Label9.Size = new System.Drawing.Size(100, 20);
            this.Label9.Text = "";
            //
            // GroupBox2
            //
            this.GroupBox2.Controls.Add(this.rbtn_revisit);
            this.GroupBox2.Controls.Add(this.rbtn_new_pet_visit);
            this.GroupBox2.Controls.Add(this.Label5);
            this.GroupBox2.Controls.Add(this.rbtn_new_cust_visit);
            this.GroupBox2.Location = new System.Drawing.Point(12, 12);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(450, 60);
            this.GroupBox2.Text = "来院区分";
            //
            // Panel2
            //
            this.Panel2.Controls.Add(this.lbl_date_warn);
            this.Panel2.Controls.Add(this.Label3);
            this.Panel2.Controls.Add(this.btn_enddate);
            this.Panel2.Controls.Add(this.btn_begindate);
            this.Panel2.Controls.Add(this.btn_this_month);
            this.Panel2.Controls.Add(this.btn_last_month);
            this.Panel2.Controls.Add(this.btn_last_year);
            this.Panel2.Controls.Add(this.tbx_begindate);
            this.Panel2.Controls.Add(this.tbx_enddate);
            this.Panel2.Location = new System.Drawing.Point(12, 80);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new System.Drawing.Size(760, 70);
            //
            // btn_aggr
            //
            this.btn_aggr.Location = new System.Drawing.Point(780, 80);
            this.btn_aggr.Name = "btn_aggr";
            this.btn_aggr.Size = new System.Drawing.Size(100, 30);
            this.btn_aggr.Text = "集計";
            //
            // rbtn_revisit
            //
            this.rbtn_revisit.Location = new System.Drawing.Point(12, 12);
            this.rbtn_revisit.Name = "rbtn_revisit";
            this.rbtn_revisit.Size = new System.Drawing.Size(140, 22);
            this.rbtn_revisit.Text = "再来";
            //
            // rbtn_new_pet_visit
            //
            this.rbtn_new_pet_visit.Location = new System.Drawing.Point(160, 12);
            this.rbtn_new_pet_visit.Name = "rbtn_new_pet_visit";
            this.rbtn_new_pet_visit.Size = new System.Drawing.Size(140, 22);
            this.rbtn_new_pet_visit.Text = "新規ペット";
            //
            // Label5
            //
            this.Label5.Location = new System.Drawing.Point(308, 12);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(100, 20);
            this.Label5.Text = "";
            //
            // rbtn_new_cust_visit
            //
            this.rbtn_new_cust_visit.Location = new System.Drawing.Point(12, 42);
            this.rbtn_new_cust_visit.Name = "rbtn_new_cust_visit";
            this.rbtn_new_cust_visit.Size = new System.Drawing.Size(140, 22);
            this.rbtn_new_cust_visit.Text = "新規飼主";
            //
            // lbl_date_warn
            //
            this.lbl_date_warn.Location = new System.Drawing.Point(12, 12);
            this.lbl_date_warn.Name = "lbl_date_warn";
            this.lbl_date_warn.Size = new System.Drawing.Size(300, 20);
            this.lbl_date_warn.Text = "";
            //
            // Label3
            //
            this.Label3.Location = new System.Drawing.Point(320, 12);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(20, 20);
            this.Label3.Text = "～";
            //
            // btn_enddate
            //
            this.btn_enddate.Location = new System.Drawing.Point(348, 12);
            this.btn_enddate.Name = "btn_enddate";
            this.btn_enddate.Size = new System.Drawing.Size(30, 23);
            this.btn_enddate.Text = "...";
            //
            // btn_begindate
            //
            this.btn_begindate.Location = new System.Drawing.Point(386, 12);
            this.btn_begindate.Name = "btn_begindate";
            this.btn_begindate.Size = new System.Drawing.Size(30, 23);
            this.btn_begindate.Text = "...";
            //
            // btn_this_month
            //
            this.btn_this_month.Location = new System.Drawing.Point(424, 12);
            this.btn_this_month.Name = "btn_this_month";
            this.btn_this_month.Size = new System.Drawing.Size(100, 30);
            this.btn_this_month.Text = "今月";
            //
            // btn_last_month
            //
            this.btn_last_month.Location = new System.Drawing.Point(532, 12);
            this.btn_last_month.Name = "btn_last_month";
            this.btn_last_month.Size = new System.Drawing.Size(100, 30);
            this.btn_last_month.Text = "先月";
            //
            // btn_last_year
            //
            this.btn_last_year.Location = new System.Drawing.Point(640, 12);
            this.btn_last_year.Name = "btn_last_year";
            this.btn_last_year.Size = new System.Drawing.Size(100, 30);
            this.btn_last_year.Text = "昨年";
            //
            // tbx_begindate
            //
            this.tbx_begindate.Location = new System.Drawing.Point(12, 50);
            this.tbx_begindate.Name = "tbx_begindate";
            this.tbx_begindate.Size = new System.Drawing.Size(100, 23);
            //
            // tbx_enddate
            //
            this.tbx_enddate.Location = new System.Drawing.Point(120, 50);
            this.tbx_enddate.Name = "tbx_enddate";
            this.tbx_enddate.Size = new System.Drawing.Size(100, 23);
            //
            // Label43
            //
            this.Label43.Location = new System.Drawing.Point(12, 12);
            this.Label43.Name = "Label43";
            this.Label43.Size = new System.Drawing.Size(100, 20);
            this.Label43.Text = "来院数集計";
            //
            // btn_back
            //
            this.btn_back.Location = new System.Drawing.Point(120, 12);
            this.btn_back.Name = "btn_back";
            this.btn_back.Size = new System.Drawing.Size(100, 30);
            this.btn_back.Text = "戻る";
            //
            // c1fg_result
            //
            this.c1fg_result.Location = new System.Drawing.Point(12, 12);
            this.c1fg_result.Name = "c1fg_result";
            this.c1fg_result.Size = new System.Drawing.Size(1200, 260);
            //
            // lbl_aggr_range
            //
            this.lbl_aggr_range.Location = new System.Drawing.Point(12, 280);
            this.lbl_aggr_range.Name = "lbl_aggr_range";
            this.lbl_aggr_range.Size = new System.Drawing.Size(300, 20);
            this.lbl_aggr_range.Text = "";
            //
            // lbl_aggr_cond
            //
            this.lbl_aggr_cond.Location = new System.Drawing.Point(320, 280);
            this.lbl_aggr_cond.Name = "lbl_aggr_cond";
            this.lbl_aggr_cond.Size = new System.Drawing.Size(300, 20);
            this.lbl_aggr_cond.Text = "";
            //
            // pnl_pet_count
            //
            this.pnl_pet_count.Controls.Add(this.lbl_cust_count);
            this.pnl_pet_count.Controls.Add(this.Label6);
            this.pnl_pet_count.Controls.Add(this.Label4);
            this.pnl_pet_count.Controls.Add(this.lbl_pet_count_caption);
            this.pnl_pet_count.Location = new System.Drawing.Point(628, 280);
            this.pnl_pet_count.Name = "pnl_pet_count";
            this.pnl_pet_count.Size = new System.Drawing.Size(500, 40);
            //
            // c1fg_result_footer
            //
            this.c1fg_result_footer.Location = new System.Drawing.Point(12, 328);
            this.c1fg_result_footer.Name = "c1fg_result_footer";
            this.c1fg_result_footer.Size = new System.Drawing.Size(1200, 40);
            //
            // ProgressBar1
            //
            this.ProgressBar1.Location = new System.Drawing.Point(12, 376);
            this.ProgressBar1.Name = "ProgressBar1";
            this.ProgressBar1.Size = new System.Drawing.Size(300, 20);
            //
            // lbl_cust_count
            //
            this.lbl_cust_count.Location = new System.Drawing.Point(12, 12);
            this.lbl_cust_count.Name = "lbl_cust_count";
            this.lbl_cust_count.Size = new System.Drawing.Size(100, 20);
            this.lbl_cust_count.Text = "";
            //
            // Label6
            //
            this.Label6.Location = new System.Drawing.Point(120, 12);
            this.Label6.Name = "Label6";
            this.Label6.Size = new System.Drawing.Size(100, 20);
            this.Label6.Text = "";
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(228, 12);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(100, 20);
            this.Label4.Text = "";
            //
            // lbl_pet_count_caption
            //
            this.lbl_pet_count_caption.Location = new System.Drawing.Point(336, 12);
            this.lbl_pet_count_caption.Name = "lbl_pet_count_caption";
            this.lbl_pet_count_caption.Size = new System.Drawing.Size(100, 20);
            this.lbl_pet_count_caption.Text = "ペット数";
            //
            // btn_output_csv
            //
            this.btn_output_csv.Location = new System.Drawing.Point(12, 12);
            this.btn_output_csv.Name = "btn_output_csv";
            this.btn_output_csv.Size = new System.Drawing.Size(100, 30);
            this.btn_output_csv.Text = "CSV出力";
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(120, 12);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(100, 20);
            this.Label1.Text = "";
            //
            // btn_output_xls
            //
            this.btn_output_xls.Location = new System.Drawing.Point(228, 12);
            this.btn_output_xls.Name = "btn_output_xls";
            this.btn_output_xls.Size = new System.Drawing.Size(100, 30);
            this.btn_output_xls.Text = "Excel出力";
            //
            // lbl_output_xls_warning
            //
            this.lbl_output_xls_warning.Location = new System.Drawing.Point(12, 50);
            this.lbl_output_xls_warning.Name = "lbl_output_xls_warning";
            this.lbl_output_xls_warning.Size = new System.Drawing.Size(300, 20);
            this.lbl_output_xls_warning.Text = "";
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(12, 12);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(100, 20);
            this.Label2.Text = "";
            //
            // btn_copy_clipboard
            //
            this.btn_copy_clipboard.Location = new System.Drawing.Point(120, 12);
            this.btn_copy_clipboard.Name = "btn_copy_clipboard";
            this.btn_copy_clipboard.Size = new System.Drawing.Size(100, 30);
            this.btn_copy_clipboard.Text = "コピー";
            //
            // FormBizVisitCount
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1264, 760);
            this.Controls.Add(this.GroupBox1);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.Panel3);
            this.Controls.Add(this.gbx_output);
            this.Controls.Add(this.gbx_clipboard);
            this.Controls.Add(this.btn_dummy);
            this.Controls.Add(this.Label8);
            this.Controls.Add(this.Label14);
            this.Controls.Add(this.Label11);
            this.Controls.Add(this.Label13);
            this.Controls.Add(this.Label10);
            this.Controls.Add(this.Label12);
            this.Controls.Add(this.Label9);
            this.Name = "FormBizVisitCount";
            this.Text = "来院数集計";
            this.Panel1.ResumeLayout(false);
            this.GroupBox1.ResumeLayout(false);
            this.Panel2.ResumeLayout(false);
            this.Panel3.ResumeLayout(false);
            this.GroupBox2.ResumeLayout(false);
            this.gbx_output.ResumeLayout(false);
            this.gbx_clipboard.ResumeLayout(false);
            this.pnl_pet_count.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
