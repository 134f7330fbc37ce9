/*
 * Lists the pets, or their owners, that had a sale of one fee number within a date range, then
 * lets the user save that list or register it for DM. The date boxes are filled by the range
 * buttons or the calendar, and typed dates are checked when focus leaves them. Pick-up validates
 * the conditions and runs one parameterized query into the shared DataTable dt, then copies dt
 * into the grid. The CSV, Excel and DM actions read dt, and clear_result replaces dt whenever the
 * grouping changes, so an output made before the next pick-up writes an empty table.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    // The list of pets or customers with a sale of a fee item: its handlers, the pick-up and its output and
    // registration, and its controls (InitializeComponent).
    public partial class FormBizCustDataByRyokinNo
    {
        private void FormBizCustDataByRyokinNo_Activated(object sender, EventArgs e)
        {
            // Moves focus onto btn_dummy whenever the form is activated.
            btn_dummy.Focus();
        }

        private void FormBizCustDataByRyokinNo_Shown(object sender, EventArgs e)
        {
            btn_dummy.Focus();
        }

        // The screen opens on this month, listing by pet, with the DM choices off until a list is picked up.
        private void load_select_mode()
        {
            // With months = 1 the range runs from the 1st to the last day of the current month.
            set_range(new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, 1), 1);
            rbtn_by_pet.Checked = true;
            lbl_date_warn.Visible = false;
            lbl_count.Text = "";
            cbx_dm.Checked = false;
            cbbx_dm.Enabled = false;
            cbbx_dm_ischeck.Enabled = false;
            Debug_hide_multishop_ui();
        }

        // The clinic choice is for a multi-clinic database only.
        private void Debug_hide_multishop_ui()
        {
            pnl_DEBUG_multi_clinic.Visible = is_multi_clinic;
        }

        /// <summary>
        /// The end date is the day before first plus months. For example, the 1st of March with
        /// months = 1 gives the 31st of March, and the 1st of January with months = 12 gives the
        /// 31st of December.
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
            // Taking a month off the 1st of this month carries January back to December of the
            // year before.
            set_range(new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, 1).AddMonths(-1), 1);
        }

        private void btn_last_year_Click(object sender, EventArgs e)
        {
            set_range(new DateTime(DateAndTime.Today.Year - 1, 1, 1), 12);
        }

        private void btn_begindate_Click(object sender, EventArgs e)
        {
            TextBox tbx = tbx_begindate;
            // Opens the calendar modally at the button's lower-left corner in screen coordinates,
            // with the date box passed by ref.
            new FormCalendar(btn_begindate.PointToScreen(new Point(0, btn_begindate.Height)), ref tbx).ShowDialog(this);
        }

        private void btn_enddate_Click(object sender, EventArgs e)
        {
            TextBox tbx = tbx_enddate;
            new FormCalendar(btn_enddate.PointToScreen(new Point(0, btn_enddate.Height)), ref tbx).ShowDialog(this);
        }

        private void tbx_begindate_TextChanged(object sender, EventArgs e)
        {
            lbl_date_warn.Visible = false;
        }

        private void tbx_enddate_TextChanged(object sender, EventArgs e)
        {
            lbl_date_warn.Visible = false;
        }

        private void tbx_enddate_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Key presses from the date boxes, radio buttons and DM controls all go to the shared
            // tbx_date_KeyPress handler.
            tbx_date_KeyPress(sender, e);
        }

        private void tbx_begindate_Leave(object sender, EventArgs e)
        {
            date_leave((TextBox)sender);
        }

        private void tbx_enddate_Leave(object sender, EventArgs e)
        {
            date_leave((TextBox)sender);
        }

        // A date typed in short is written out in full; text that is no date goes back to the last valid one.
        private void date_leave(TextBox tbx)
        {
            string err = "";
            // CheckDate reports whether the text is a date and fills err with the message shown in
            // the warning label.
            if (global::w.EtcFunction.CheckDate(tbx.Text, ref err))
            {
                tbx.Text = Conversions.ToDate(tbx.Text).ToString("yyyy/MM/dd");
            }
            else
            {
                lbl_date_warn.Text = err;
                lbl_date_warn.Visible = true;
                tbx.Text = old_tbx_date;
            }
        }

        private void tbx_ryokin_no_TextChanged(object sender, EventArgs e)
        {
            // Clears the fee name shown for an earlier number once the number is edited.
            lbl_ryokin_name.Text = "";
        }

        private void rbtn_KeyPress(object sender, KeyPressEventArgs e)
        {
            tbx_date_KeyPress(sender, e);
        }

        private void rbtn_by_pet_CheckedChanged(object sender, EventArgs e)
        {
            // A switch raises CheckedChanged on both radio buttons, so clear_result runs twice;
            // the second run finds the list already empty.
            clear_result();
        }

        private void rbtn_by_cust_CheckedChanged(object sender, EventArgs e)
        {
            clear_result();
        }

        private void cbx_dm_KeyPress(object sender, KeyPressEventArgs e)
        {
            tbx_date_KeyPress(sender, e);
        }

        private void cbbx_dm_KeyPress(object sender, KeyPressEventArgs e)
        {
            tbx_date_KeyPress(sender, e);
        }

        private void cbbx_dm_ischeck_KeyPress(object sender, KeyPressEventArgs e)
        {
            tbx_date_KeyPress(sender, e);
        }

        private void cbx_dm_CheckedChanged(object sender, EventArgs e)
        {
            // The DM combo boxes can be used only while the DM box is checked.
            cbbx_dm.Enabled = cbx_dm.Checked;
            cbbx_dm_ischeck.Enabled = cbx_dm.Checked;
        }

        private void cbbx_dm_SelectedIndexChanged(object sender, EventArgs e)
        {
            btn_dummy.Focus();
        }

        private void cbbx_dm_ischeck_SelectedIndexChanged(object sender, EventArgs e)
        {
            btn_dummy.Focus();
        }

        private void clear_result()
        {
            // A new DataTable is created rather than the old one cleared, so the previous
            // pick-up's columns are dropped too. The grid keeps only its fixed rows, and its
            // columns stay until the next pick-up resets them.
            dt = new System.Data.DataTable();
            c1fg_result.Rows.Count = c1fg_result.Rows.Fixed;
            lbl_count.Text = "";
        }

        // The fee number and the date range must be given, the range in order, before a list is picked up.
        private bool check_condition()
        {
            // Equal begin and end dates pass the check, while a begin date later than the end date
            // fails.
            if (tbx_ryokin_no.Text.Trim() == "" || !Information.IsDate(tbx_begindate.Text) || !Information.IsDate(tbx_enddate.Text)
                || Conversions.ToDate(tbx_begindate.Text) > Conversions.ToDate(tbx_enddate.Text))
            {
                // When the fee number is blank, that message is shown first, even if the dates are
                // also wrong.
                lbl_date_warn.Text = tbx_ryokin_no.Text.Trim() == "" ? "料金番号を入力してください" : "抽出期間を正しく入力してください";
                lbl_date_warn.Visible = true;
                return false;
            }
            return true;
        }

        // The pets (or their owners) with a sale of the fee item in the date range.
        private void btn_pickup_Click(object sender, EventArgs e)
        {
            if (!check_condition())
            {
                return;
            }
            clear_result();
            // DISTINCT collapses repeated sales. By pet, the pet columns give one row per pet; by
            // customer, only the customer columns are selected, so an owner with several pets
            // appears once.
            string sql = "SELECT DISTINCT C.customer_no, C.name_family, C.name_first"
                + (rbtn_by_pet.Checked ? ", P.PETID, P.PETNAME, P.KIND" : "")
                + " FROM " + global::w.ac.TBL_SALES_DETAIL + " D JOIN " + global::w.ac.TBL_SALES + " S ON (S.SALES_ID = D.SALES_ID)"
                + " JOIN " + global::w.ac.TBL_PETDATA + " P ON (S.PET_ID = P.PETID) JOIN " + global::w.ac.TBL_CUSTDATA + " C ON (C.customer_id = P.customer_id)"
                + " WHERE D.RYOKIN_NO = @ryokin_no AND S.SLIP_DATE >= @beginday AND S.SLIP_DATE <= @endday ORDER BY C.customer_no";
            using (System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sql, global::w.ac.ConnectionString1))
            {
                adapter.SelectCommand.Parameters.AddWithValue("@ryokin_no", tbx_ryokin_no.Text.Trim());
                adapter.SelectCommand.Parameters.AddWithValue("@beginday", tbx_begindate.Text);
                // The end bound is set to 23:59:59 so that slips timed during the last day still
                // fall inside the range.
                adapter.SelectCommand.Parameters.AddWithValue("@endday", tbx_enddate.Text + " 23:59:59");
                adapter.Fill(dt);
            }
            // Grid row 0 takes the column names as headers, and the data columns start after the
            // grid's fixed columns.
            c1fg_result.Cols.Count = c1fg_result.Cols.Fixed + dt.Columns.Count;
            for (int c = 0; c < dt.Columns.Count; c++)
            {
                c1fg_result[0, c1fg_result.Cols.Fixed + c] = dt.Columns[c].ColumnName;
            }
            // Each row of dt is copied into the grid, offset past the fixed rows and columns.
            c1fg_result.Rows.Count = c1fg_result.Rows.Fixed + dt.Rows.Count;
            for (int r = 0; r < dt.Rows.Count; r++)
            {
                for (int c = 0; c < dt.Columns.Count; c++)
                {
                    c1fg_result[c1fg_result.Rows.Fixed + r, c1fg_result.Cols.Fixed + c] = dt.Rows[r][c];
                }
            }
            lbl_count.Text = Conversions.ToString(dt.Rows.Count);
        }

        private void btn_output_csv_Click(object sender, EventArgs e)
        {
            // The form title is the default file name, and an empty path means no file was chosen.
            string path = global::w.EtcFunction.AskSavePath(this, Text + ".csv", "CSV (*.csv)|*.csv");
            if (path != "")
            {
                global::w.EtcFunction.SaveTableAsCsv(dt, path);
            }
        }

        private void btn_output_excel_Click(object sender, EventArgs e)
        {
            string path = global::w.EtcFunction.AskSavePath(this, Text + ".xls", "Excel (*.xls)|*.xls");
            if (path != "")
            {
                global::w.EtcFunction.SaveTableAsXls(dt, path);
            }
        }

        private void btn_db_regist_Click(object sender, EventArgs e)
        {
            // Nothing is registered when the last pick-up found no rows.
            if (dt.Rows.Count == 0)
            {
                return;
            }
            // The dialog receives the fee number and the form title, not dt itself.
            new DialogDmRegist(tbx_ryokin_no.Text, Text).ShowDialog(this);
        }

        /// <summary>
        /// Creates the form's controls, sets their positions and texts, and nests them in their
        /// panels and group boxes. Layout is suspended while this runs and resumed at the end, so
        /// the form is laid out once.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Label43 = new System.Windows.Forms.Label();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.c1fg_result = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.btn_back = new System.Windows.Forms.Button();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.Panel2 = new System.Windows.Forms.Panel();
            this.lbl_result_cap = new System.Windows.Forms.Label();
            this.btn_pickup = new System.Windows.Forms.Button();
            this.tbx_ryokin_no = new System.Windows.Forms.TextBox();
            this.Label1 = new System.Windows.Forms.Label();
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
            this.btn_output_csv = new System.Windows.Forms.Button();
            this.btn_db_regist = new System.Windows.Forms.Button();
            this.lbl_ryokin_name = new System.Windows.Forms.Label();
            this.Label5 = new System.Windows.Forms.Label();
            this.gbx_cond = new System.Windows.Forms.GroupBox();
            this.rbtn_by_pet = new System.Windows.Forms.RadioButton();
            this.rbtn_by_cust = new System.Windows.Forms.RadioButton();
            this.btn_output_excel = new System.Windows.Forms.Button();
            this.lbl_output_xls_warning = new System.Windows.Forms.Label();
            this.gbx_dm = new System.Windows.Forms.GroupBox();
            this.cbbx_dm_ischeck = new System.Windows.Forms.ComboBox();
            this.Label11 = new System.Windows.Forms.Label();
            this.cbbx_dm = new System.Windows.Forms.ComboBox();
            this.cbx_dm = new System.Windows.Forms.CheckBox();
            this.Label21 = new System.Windows.Forms.Label();
            this.lbl_count = new System.Windows.Forms.Label();
            this.lbl_info = new System.Windows.Forms.Label();
            this.btn_dummy = new System.Windows.Forms.Button();
            this.C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight(this.components);
            this.pnl_DEBUG_multi_clinic = new System.Windows.Forms.Panel();
            this.cbx_DEBUG_multi_clinic = new System.Windows.Forms.CheckBox();
            this.Label30 = new System.Windows.Forms.Label();
            this.lbl_multi_clinic_no_anicom = new System.Windows.Forms.Label();
            this.Panel1.SuspendLayout();
            this.GroupBox2.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.Panel3.SuspendLayout();
            this.Panel2.SuspendLayout();
            this.gbx_cond.SuspendLayout();
            this.gbx_dm.SuspendLayout();
            this.SuspendLayout();
            //
            // GroupBox2
            //
            this.GroupBox2.Controls.Add(this.c1fg_result);
            this.GroupBox2.Controls.Add(this.lbl_result_cap);
            this.GroupBox2.Controls.Add(this.lbl_count);
            this.GroupBox2.Location = new System.Drawing.Point(12, 12);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(1240, 380);
            this.GroupBox2.Text = "抽出結果";
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.Label43);
            this.Panel1.Controls.Add(this.btn_back);
            this.Panel1.Location = new System.Drawing.Point(12, 400);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(1240, 50);
            //
            // Panel2
            //
            this.Panel2.Controls.Add(this.btn_output_csv);
            this.Panel2.Controls.Add(this.btn_db_regist);
            this.Panel2.Controls.Add(this.btn_output_excel);
            this.Panel2.Controls.Add(this.lbl_output_xls_warning);
            this.Panel2.Controls.Add(this.gbx_dm);
            this.Panel2.Location = new System.Drawing.Point(12, 458);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new System.Drawing.Size(1240, 110);
            //
            // GroupBox1
            //
            this.GroupBox1.Controls.Add(this.btn_pickup);
            this.GroupBox1.Controls.Add(this.tbx_ryokin_no);
            this.GroupBox1.Controls.Add(this.Label1);
            this.GroupBox1.Controls.Add(this.Panel3);
            this.GroupBox1.Controls.Add(this.lbl_ryokin_name);
            this.GroupBox1.Controls.Add(this.gbx_cond);
            this.GroupBox1.Location = new System.Drawing.Point(12, 576);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(1240, 170);
            this.GroupBox1.Text = "抽出条件";
            //
            // Label5
            //
            this.Label5.Location = new System.Drawing.Point(12, 754);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(100, 20);
            this.Label5.Text = "";
            //
            // lbl_info
            //
            this.lbl_info.Location = new System.Drawing.Point(120, 754);
            this.lbl_info.Name = "lbl_info";
            this.lbl_info.Size = new System.Drawing.Size(100, 20);
            this.lbl_info.Text = "";
            //
            // btn_dummy
            //
            this.btn_dummy.Location = new System.Drawing.Point(228, 754);
            this.btn_dummy.Name = "btn_dummy";
            this.btn_dummy.Size = new System.Drawing.Size(100, 30);
            this.btn_dummy.Text = "";
            //
            // pnl_DEBUG_multi_clinic
            //
            this.pnl_DEBUG_multi_clinic.Location = new System.Drawing.Point(336, 754);
            this.pnl_DEBUG_multi_clinic.Name = "pnl_DEBUG_multi_clinic";
            this.pnl_DEBUG_multi_clinic.Size = new System.Drawing.Size(300, 200);
            //
            // cbx_DEBUG_multi_clinic
            //
            this.cbx_DEBUG_multi_clinic.Location = new System.Drawing.Point(644, 754);
            this.cbx_DEBUG_multi_clinic.Name = "cbx_DEBUG_multi_clinic";
            this.cbx_DEBUG_multi_clinic.Size = new System.Drawing.Size(140, 22);
            this.cbx_DEBUG_multi_clinic.Text = "";
            //
            // Label30
            //
            this.Label30.Location = new System.Drawing.Point(792, 754);
            this.Label30.Name = "Label30";
            this.Label30.Size = new System.Drawing.Size(100, 20);
            this.Label30.Text = "";
            //
            // lbl_multi_clinic_no_anicom
            //
            this.lbl_multi_clinic_no_anicom.Location = new System.Drawing.Point(900, 754);
            this.lbl_multi_clinic_no_anicom.Name = "lbl_multi_clinic_no_anicom";
            this.lbl_multi_clinic_no_anicom.Size = new System.Drawing.Size(100, 20);
            this.lbl_multi_clinic_no_anicom.Text = "";
            //
            // c1fg_result
            //
            this.c1fg_result.Location = new System.Drawing.Point(12, 12);
            this.c1fg_result.Name = "c1fg_result";
            this.c1fg_result.Size = new System.Drawing.Size(1220, 330);
            //
            // lbl_result_cap
            //
            this.lbl_result_cap.Location = new System.Drawing.Point(12, 350);
            this.lbl_result_cap.Name = "lbl_result_cap";
            this.lbl_result_cap.Size = new System.Drawing.Size(100, 20);
            this.lbl_result_cap.Text = "件数";
            //
            // lbl_count
            //
            this.lbl_count.Location = new System.Drawing.Point(120, 350);
            this.lbl_count.Name = "lbl_count";
            this.lbl_count.Size = new System.Drawing.Size(100, 20);
            this.lbl_count.Text = "";
            //
            // Label43
            //
            this.Label43.Location = new System.Drawing.Point(12, 12);
            this.Label43.Name = "Label43";
            this.Label43.Size = new System.Drawing.Size(100, 20);
            this.Label43.Text = "料金項目別 飼主・ペット一覧";
            //
            // btn_back
            //
            this.btn_back.Location = new System.Drawing.Point(120, 12);
            this.btn_back.Name = "btn_back";
            this.btn_back.Size = new System.Drawing.Size(100, 30);
            this.btn_back.Text = "戻る";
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
            // lbl_output_xls_warning
            //
            this.lbl_output_xls_warning.Location = new System.Drawing.Point(336, 12);
            this.lbl_output_xls_warning.Name = "lbl_output_xls_warning";
            this.lbl_output_xls_warning.Size = new System.Drawing.Size(300, 20);
            this.lbl_output_xls_warning.Text = "";
            //
            // gbx_dm
            //
            this.gbx_dm.Controls.Add(this.cbbx_dm_ischeck);
            this.gbx_dm.Controls.Add(this.Label11);
            this.gbx_dm.Controls.Add(this.cbbx_dm);
            this.gbx_dm.Controls.Add(this.cbx_dm);
            this.gbx_dm.Controls.Add(this.Label21);
            this.gbx_dm.Location = new System.Drawing.Point(12, 50);
            this.gbx_dm.Name = "gbx_dm";
            this.gbx_dm.Size = new System.Drawing.Size(700, 90);
            this.gbx_dm.Text = "DM";
            //
            // cbbx_dm_ischeck
            //
            this.cbbx_dm_ischeck.Location = new System.Drawing.Point(12, 12);
            this.cbbx_dm_ischeck.Name = "cbbx_dm_ischeck";
            this.cbbx_dm_ischeck.Size = new System.Drawing.Size(160, 23);
            //
            // Label11
            //
            this.Label11.Location = new System.Drawing.Point(180, 12);
            this.Label11.Name = "Label11";
            this.Label11.Size = new System.Drawing.Size(100, 20);
            this.Label11.Text = "";
            //
            // cbbx_dm
            //
            this.cbbx_dm.Location = new System.Drawing.Point(288, 12);
            this.cbbx_dm.Name = "cbbx_dm";
            this.cbbx_dm.Size = new System.Drawing.Size(160, 23);
            //
            // cbx_dm
            //
            this.cbx_dm.Location = new System.Drawing.Point(456, 12);
            this.cbx_dm.Name = "cbx_dm";
            this.cbx_dm.Size = new System.Drawing.Size(140, 22);
            this.cbx_dm.Text = "DM";
            //
            // Label21
            //
            this.Label21.Location = new System.Drawing.Point(12, 43);
            this.Label21.Name = "Label21";
            this.Label21.Size = new System.Drawing.Size(100, 20);
            this.Label21.Text = "";
            //
            // btn_pickup
            //
            this.btn_pickup.Location = new System.Drawing.Point(12, 12);
            this.btn_pickup.Name = "btn_pickup";
            this.btn_pickup.Size = new System.Drawing.Size(100, 30);
            this.btn_pickup.Text = "抽出";
            //
            // tbx_ryokin_no
            //
            this.tbx_ryokin_no.Location = new System.Drawing.Point(120, 12);
            this.tbx_ryokin_no.Name = "tbx_ryokin_no";
            this.tbx_ryokin_no.Size = new System.Drawing.Size(120, 23);
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(248, 12);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(100, 20);
            this.Label1.Text = "料金番号";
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
            this.Panel3.Location = new System.Drawing.Point(356, 12);
            this.Panel3.Name = "Panel3";
            this.Panel3.Size = new System.Drawing.Size(800, 70);
            //
            // lbl_ryokin_name
            //
            this.lbl_ryokin_name.Location = new System.Drawing.Point(12, 90);
            this.lbl_ryokin_name.Name = "lbl_ryokin_name";
            this.lbl_ryokin_name.Size = new System.Drawing.Size(300, 20);
            this.lbl_ryokin_name.Text = "";
            //
            // gbx_cond
            //
            this.gbx_cond.Controls.Add(this.rbtn_by_pet);
            this.gbx_cond.Controls.Add(this.rbtn_by_cust);
            this.gbx_cond.Location = new System.Drawing.Point(320, 90);
            this.gbx_cond.Name = "gbx_cond";
            this.gbx_cond.Size = new System.Drawing.Size(300, 60);
            this.gbx_cond.Text = "抽出単位";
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
            // rbtn_by_pet
            //
            this.rbtn_by_pet.Location = new System.Drawing.Point(12, 12);
            this.rbtn_by_pet.Name = "rbtn_by_pet";
            this.rbtn_by_pet.Size = new System.Drawing.Size(140, 22);
            this.rbtn_by_pet.Text = "ペット単位";
            //
            // rbtn_by_cust
            //
            this.rbtn_by_cust.Location = new System.Drawing.Point(12, 42);
            this.rbtn_by_cust.Name = "rbtn_by_cust";
            this.rbtn_by_cust.Size = new System.Drawing.Size(140, 22);
            this.rbtn_by_cust.Text = "飼主単位";
            //
            // FormBizCustDataByRyokinNo
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1264, 760);
            this.Controls.Add(this.GroupBox2);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.Panel2);
            this.Controls.Add(this.GroupBox1);
            this.Controls.Add(this.Label5);
            this.Controls.Add(this.lbl_info);
            this.Controls.Add(this.btn_dummy);
            this.Controls.Add(this.pnl_DEBUG_multi_clinic);
            this.Controls.Add(this.cbx_DEBUG_multi_clinic);
            this.Controls.Add(this.Label30);
            this.Controls.Add(this.lbl_multi_clinic_no_anicom);
            this.Name = "FormBizCustDataByRyokinNo";
            this.Text = "料金項目別 飼主・ペット一覧";
            this.Panel1.ResumeLayout(false);
            this.GroupBox2.ResumeLayout(false);
            this.GroupBox1.ResumeLayout(false);
            this.Panel3.ResumeLayout(false);
            this.Panel2.ResumeLayout(false);
            this.gbx_cond.ResumeLayout(false);
            this.gbx_dm.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
