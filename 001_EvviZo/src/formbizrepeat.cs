/*
 * Finds pets by how often they came back. Loading sets a one-year range and default choices, and
 * the calendar button picks the start date. The aggregate button reads sales joined to pets and
 * customers, then groups, filters and sorts the pets in memory and rebuilds the grid with a count.
 * The back button brings the sales screen forward.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class FormBizRepeat
    {
        public FormBizRepeat()
        {
            Load += new System.EventHandler(FormBizRepeat_Load);
            InitializeComponent();
        }

        // The screen opens on the year up to today, for the pets that came back, most visits first.
        private void FormBizRepeat_Load(object sender, System.EventArgs e)
        {
            // Starting the day after the same date last year makes the range exactly one year,
            // ending today.
            tbx_dm_lastvisit_begindate.Text = DateTime.Today.AddYears(-1).AddDays(1).ToString("yyyy/MM/dd");
            tbx_enddate.Text = DateTime.Today.ToString("yyyy/MM/dd");
            rbtn_visit.Checked = true;
            rbtn_order_visit_count.Checked = true;
            // Cutting the grid back to its fixed rows leaves only the header.
            c1fg_searchlist.Rows.Count = c1fg_searchlist.Rows.Fixed;
            lbl_search_msg.Text = "";
        }

        private void btn_begindate_Click(object sender, System.EventArgs e)
        {
            System.Windows.Forms.TextBox tbx = tbx_dm_lastvisit_begindate;
            // The calendar opens just below the button, at its bottom-left corner in screen
            // coordinates.
            new FormCalendar(btn_begindate.PointToScreen(new System.Drawing.Point(0, btn_begindate.Height)), ref tbx).ShowDialog(this);
        }

        // 集計: each pet's visits (its sales days, as FormBizVisitCount reads them) in the range, of the pet kind chosen;
        // kept are the pets with at least the visits given (来院), with fewer (未来院), or seen in each of the last months
        // given (連続来院), ordered by their visits or by their owner's number.
        private void btn_aggr_Click(object sender, System.EventArgs e)
        {
            // If either date cannot be parsed, the grid is left as it was.
            if (!Information.IsDate(tbx_dm_lastvisit_begindate.Text) || !Information.IsDate(tbx_enddate.Text))
            {
                tbx_dm_lastvisit_begindate.Focus();
                return;
            }
            DateTime begin = Conversions.ToDate(tbx_dm_lastvisit_begindate.Text);
            DateTime end = Conversions.ToDate(tbx_enddate.Text);
            // The kind filter is added only when a kind is chosen; otherwise @kind is bound but
            // unused.
            string sql = "SELECT DISTINCT C.customer_no, P.PETID, P.PETNAME, P.KIND, S.SLIP_DATE FROM " + global::w.ac.TBL_SALES + " S"
                + " JOIN " + global::w.ac.TBL_PETDATA + " P ON (S.PET_ID = P.PETID) JOIN " + global::w.ac.TBL_CUSTDATA + " C ON (C.customer_id = P.customer_id)"
                + " WHERE S.SLIP_DATE >= @beginday AND S.SLIP_DATE <= @endday" + (cbx_petkind.Text != "" ? " AND P.KIND = @kind" : "");
            DataTable sales = new DataTable();
            using (System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sql, global::w.ac.ConnectionString1))
            {
                adapter.SelectCommand.Parameters.AddWithValue("@beginday", begin.ToString("yyyy/MM/dd"));
                // The extra 23:59:59 keeps sales made later on the end day.
                adapter.SelectCommand.Parameters.AddWithValue("@endday", end.ToString("yyyy/MM/dd") + " 23:59:59");
                adapter.SelectCommand.Parameters.AddWithValue("@kind", cbx_petkind.Text);
                adapter.Fill(sales);
            }
            int visits = (int)NumericUpDown2.Value;
            int months = (int)NumericUpDown3.Value;
            // Days counts calendar dates, so two slips on one day count once. With months at 0,
            // every pet passes the consecutive test. Pets with no sales in the range are not in
            // the data, so 未来院 lists only pets with at least one visit.
            var pets = sales.Rows.Cast<DataRow>().GroupBy(row => row["PETID"]).Select(pet => new
            {
                Row = pet.First(),
                Days = pet.Select(row => Conversions.ToDate(row["SLIP_DATE"]).Date).Distinct().ToList()
            }).Where(pet => rbtn_visit.Checked ? pet.Days.Count >= visits
                : rbtn_none_visit.Checked ? pet.Days.Count < visits
                : Enumerable.Range(0, months).All(m => pet.Days.Any(day => day.Year == end.AddMonths(-m).Year && day.Month == end.AddMonths(-m).Month)));
            // Customer numbers sort as text, so "10" comes before "9".
            pets = rbtn_order_cust_no.Checked ? pets.OrderBy(pet => Conversions.ToString(pet.Row["customer_no"])) : pets.OrderByDescending(pet => pet.Days.Count);
            c1fg_searchlist.Rows.Count = c1fg_searchlist.Rows.Fixed;
            foreach (var pet in pets)
            {
                // Each pet goes below the last row, starting at the first non-fixed column; the
                // last value is its latest visit day.
                c1fg_searchlist.AddItem(new object[] { pet.Row["customer_no"], pet.Row["PETNAME"], pet.Row["KIND"], pet.Days.Count, pet.Days.Max().ToString("yyyy/MM/dd") }, c1fg_searchlist.Rows.Count, c1fg_searchlist.Cols.Fixed);
            }
            lbl_search_msg.Text = Conversions.ToString(c1fg_searchlist.Rows.Count - c1fg_searchlist.Rows.Fixed);
        }

        //[戻る]ボタン
            private void MDIChildUtilButton_Click(object sender, System.EventArgs e)
            {
                // This form is not closed; the sales child form is only brought to the front.
                global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormSales.Activate();
            }
    }
}
