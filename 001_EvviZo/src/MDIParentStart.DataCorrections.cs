/*
 * Runs data corrections for the MDI parent form against SQL Server tables, each method opening its
 * own short-lived SqlConnection. The common pattern is to read rows into a DataTable, build a
 * batch of UPDATE statements joined by line feeds in a StringBuilder, and send the batch in one
 * ExecuteNonQuery. The two sales-code methods are gated: they look for a name value among the
 * MST_INS IDs and run a registration query. If both succeed the correction is skipped; otherwise
 * it runs and a marker row in the w.ac.w9 table is inserted or updated afterwards. Failures are
 * caught and end the current step without raising.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using VB = Microsoft.VisualBasic;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Data.SqlClient;
using System.Data;
using System.Text;
using EvviZo;
using C1.C1Excel;



namespace EvviZo {
    public partial class MDIParentStart : System.Windows.Forms.Form {

        #region fPolicy対応の製品登録削除チェック


        /// <summary>
        /// Loads every TBL_FILARIA row and rewrites ISSUE_DATE for each row whose first eight
        /// characters form a valid date on or after the date returned by g.kk.acex(). The new value
        /// depends on the row's MEMO text. Rows with an empty, short or unparsable ISSUE_DATE are
        /// left unchanged.
        /// </summary>
        void ResetFilariaIssueDates() {

            // Every update goes to the server in one batch at the end, so an exception raised
            // earlier leaves the table untouched.
            try {

                using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1)) {
                    cn.Open();
                    SqlCommand cm = cn.CreateCommand();

                    int count = 0;
                    // Counting first means the full table load is skipped entirely when the table
                    // is empty.
                    cm.CommandText = "SELECT COUNT(*) FROM " + global::w.ac.TBL_FILARIA + "";
                    count = Conversions.ToInteger(cm.ExecuteScalar());

                    if (count > 0) {

                        cm.CommandText = "SELECT * FROM " + global::w.ac.TBL_FILARIA + "";
                        SqlDataReader dr = cm.ExecuteReader();
                        DataTable dt = new DataTable();
                        // DataTable.Load reads the reader to the end, so the same command can
                        // later run the update batch on this connection.
                        dt.Load(dr);

                        StringBuilder del_sb = new StringBuilder();
                        foreach (DataRow dataRow in dt.Rows) {

                            string issue_date;

                            // A NULL issue date becomes an empty string so that the length test
                            // below skips the row.
                            if (!Information.IsDBNull(dataRow["ISSUE_DATE"]))
                            {
                                issue_date = Conversions.ToString(dataRow["ISSUE_DATE"]);
                            }
                            else
                            {
                                issue_date = "";
                            }

                            // At least eight characters are required for the three Substring
                            // calls; any characters past the eighth are ignored.
                            if (issue_date != "" && issue_date.Length >= 8)
                            {
                                // Splits the first eight characters as four, two and two digits
                                // joined by slashes, so the result can be parsed as
                                // year/month/day.
                                string start_day = issue_date.Substring(0, 4) + "/" + issue_date.Substring(4, 2) + "/" + issue_date.Substring(6, 2);

                                // IsDate is tested first, and && short-circuits, so ToDate never
                                // sees unparsable text. The DateDiff counts days from the acex()
                                // date to the issue date, so a result of zero or more means the
                                // same day or later. The week arguments have no effect for day
                                // intervals.
                                if (Information.IsDate(start_day) && DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate((string)global::g.kk.acex()), Conversions.ToDate(start_day), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) >= 0)
                                {
                                    int arg_id = Conversions.ToInteger(dataRow["ID"]);

                                    String issue_status;

                                    // A NULL memo becomes an empty string, which matches neither
                                    // test below, so the row gets the default flag.
                                    if (!Information.IsDBNull(dataRow["MEMO"]))
                                    {
                                        issue_status = Conversions.ToString(dataRow["MEMO"]);
                                    }
                                    else
                                    {
                                        issue_status = "";
                                    }

                                    // Converts the memo to narrow (half-width) characters and then
                                    // to upper case, so the checks below ignore full-width forms
                                    // and letter case.
                                    issue_status = Strings.StrConv(Strings.StrConv(issue_status, VbStrConv.Narrow, 0), VbStrConv.Uppercase, 0);
                                    // set_flag holds SQL literal text, quotes included, and is
                                    // spliced unchanged into the statement.
                                    string set_flag = "'1'";

                                    // A memo containing the zpu() value or the Japanese word for
                                    // "expired" selects zpu() as the new ISSUE_DATE text. Any
                                    // other memo keeps '1'.
                                    if (issue_status.Contains((string)global::g.kk.zpu()) || issue_status.Contains("期限切れ"))
                                    {
                                        set_flag = (string)global::g.kk.zpu();
                                    }
                                    else
                                    {
                                        set_flag = "'1'";
                                    }
                                    // One UPDATE per qualifying row, keyed by ID. Each statement
                                    // ends with a line feed so the batch stays one statement per
                                    // line.
                                    del_sb.Append("   UPDATE " + global::w.ac.TBL_FILARIA + "" 
                                        + " SET ISSUE_DATE=" + set_flag + "" 
                                        + " WHERE ID=" + Conversions.ToString(arg_id) + "")
                                        .Append(Constants.vbLf);
                                }
                            }
                        }

                        // Runs only when at least one row qualified, which avoids executing an
                        // empty command.
                        if (del_sb.Length > 0)
                        {
                            cm.CommandText = del_sb.ToString();
                            cm.ExecuteNonQuery();
                        }

                    }

                }
            }
            catch (Exception exx) {

            }

        }

        /// <summary>
        /// Uses the second connection string to read MST_INS and looks only at the first returned
        /// row. When that row's FILARIA_STATE text contains "Used On Fpolicy", it runs an UPDATE on
        /// MST_INS assembled around the value "V".
        /// </summary>
        void UpdateFpolicyInsState() {

            try
            {

                using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString2))
                {
                    cn.Open();
                    SqlCommand cm1 = cn.CreateCommand();

                    cm1.CommandText = "SELECT * FROM " + global::w.ac.MST_INS + "";
                    SqlDataReader dr1 = cm1.ExecuteReader();
                    DataTable dt1 = new DataTable();
                    dt1.Load(dr1);

                    if (dt1.Rows.Count > 0)
                    {

                        string fpolicy_flg;

                        // A NULL state becomes an empty string, so the Contains test below is
                        // false and nothing is updated.
                        if (!Information.IsDBNull(dt1.Rows[0]["FILARIA_STATE"]))
                        {
                            fpolicy_flg = Conversions.ToString(dt1.Rows[0]["FILARIA_STATE"]);
                        }
                        else
                        {
                            fpolicy_flg = "";
                        }

                        // String.Contains is ordinal and case-sensitive, so only this exact
                        // spelling and casing triggers the update.
                        if (fpolicy_flg.Contains("Used On Fpolicy"))
                        {
                            // The variable is reused to hold the value written into the statement.
                            fpolicy_flg = "V";
                            cm1.CommandText = "   UPDATE " + global::w.ac.MST_INS + (string)global::g.kk.aceu() + fpolicy_flg + (string)global::g.kk.accs();
                            cm1.ExecuteNonQuery();
                        }

                    }

                }

            }
            catch (Exception exx)
            {
            }


        }


        /// <summary>
        /// Gated correction of TBL_SALES_DETAIL codes, keyed on the name w.ac.A. If the corrections
        /// throw, the method returns before writing the w9 marker, so the whole correction is tried
        /// again on the next call.
        /// </summary>
        void UpdateSalesDetailCodes() {

            string N_place = global::w.ac.A;
            // Both flags start false, so a failure during the gate check leads to the correction
            // running.
            bool sameN = false;
            bool regis = false;

            using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
            {
                SqlCommand cm2 = cn.CreateCommand();
                cn.Open();

                try
                {
                    // A preparatory statement runs before the lookup on the same connection.
                    cm2.CommandText = (string)global::g.kk.abqo() + global::w.ac.d + Constants.vbLf;
                    cm2.ExecuteNonQuery();

                    List<string> this_N = new List<string>();
                    cm2.CommandText = "SELECT ID FROM MST_INS ";
                    SqlDataReader dr = cm2.ExecuteReader();

                    // Collects the distinct MST_INS IDs as strings; duplicates are skipped by the
                    // Contains check.
                    while (dr.Read())
                    {
                        string id = Conversions.ToString(dr["ID"]);
                        if (!this_N.Contains(id))
                        {
                            this_N.Add(id);
                        }
                    }
                    // The reader must be closed before cm2 runs another command on this
                    // connection.
                    dr.Close();

                    foreach (var elementsame in this_N)
                    {
                        // Passing false selects a binary, case-sensitive comparison; a result of 0
                        // means the two strings are equal.
                        if (VB.CompilerServices.Operators.CompareString(elementsame, N_place, false) == 0)
                        {
                            sameN = true;
                            break;
                        }
                    }
                    if (sameN)
                    {
                        // Has its own catch, so a failing registration query leaves regis false.
                        // The correction then runs and the marker row is updated.
                        try
                        {
                            cm2.CommandText = (string)global::g.kk.aakb() + EscapeSqlText(N_place) + (string)global::g.kk.yos() + global::w.ac.w9 + Constants.vbLf;
                            regis = Conversions.ToBoolean(cm2.ExecuteScalar());
                        }
                        catch (Exception ex)
                        {
                        }
                    }
                }
                catch (Exception ex)
                {

                }
                finally
                {
                    cn.Close();
                }
            }


            // Both conditions true means the correction is already recorded, so nothing is done.
            if (sameN && regis)
            {
            }
            else
            {
                try
                {
                    using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
                    {
                        cn.Open();
                        SqlCommand cm = cn.CreateCommand();

                        // Rows are read oldest UPDATE_DATETIME first, so the batch applies its
                        // updates in that order.
                        cm.CommandText = "SELECT K.* FROM " + global::w.ac.TBL_SALES_DETAIL + " AS K ORDER BY K.UPDATE_DATETIME";
                        DataTable dt = new DataTable();
                        dt.Load(cm.ExecuteReader());

                        StringBuilder upd_sb = new StringBuilder();
                        foreach (DataRow dataRow in dt.Rows)
                        {
                            string code_value;
                            // The code column is named by zid(). A NULL code becomes an empty
                            // string and the row is skipped.
                            if (!Information.IsDBNull(dataRow[(string)global::g.kk.zid()]))
                            {
                                code_value = Conversions.ToString(dataRow[(string)global::g.kk.zid()]);
                            }
                            else
                            {
                                code_value = "";
                            }

                            if (code_value.Length > 0)
                            {
                                string first_char = code_value.Substring(0, 1);
                                // Only rows whose code begins with a digit are changed.
                                if (Versioned.IsNumeric(first_char))
                                {
                                    int id_no = Conversions.ToInteger(dataRow[(string)global::g.kk.acem()]);
                                    // Writes the leading digit alone into a column for this row,
                                    // identified by the acem() value.
                                    upd_sb.Append("   UPDATE " + global::w.ac.TBL_SALES_DETAIL + (string)global::g.kk.acen() + first_char + (string)global::g.kk.aceo() + Conversions.ToString(id_no) + Constants.vbLf);

                                    // Codes shorter than five characters are also re-formatted
                                    // through an integer using the abtf() format string. A short
                                    // code that is not entirely numeric, such as "1A", makes
                                    // ToInteger throw, and the catch below then returns before
                                    // anything is executed.
                                    if (code_value.Length < 5)
                                    {
                                        int code_number = Conversions.ToInteger(code_value);
                                        code_value = code_number.ToString((string)global::g.kk.abtf());
                                        upd_sb.Append("   UPDATE " + global::w.ac.TBL_SALES_DETAIL + (string)global::g.kk.acep() + code_value + (string)global::g.kk.aceq() + Conversions.ToString(id_no) + Constants.vbLf);
                                    }
                                }
                            }
                        }

                        // Every update for the table goes out as one batch, so if any row throws
                        // while the batch is being built, none are applied.
                        if (upd_sb.Length > 0)
                        {
                            cm.CommandText = upd_sb.ToString();
                            cm.ExecuteNonQuery();
                        }
                    }
                }
                catch (Exception ex)
                {
                    // Returning here also skips the marker step, so the gate stays open for the
                    // next call.
                    return;
                }

                // When the name was not among the MST_INS IDs, one statement is run; when the name
                // was present but not registered, the existing w9 row is updated instead.
                if (!sameN)
                {
                    using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
                    {
                        try
                        {
                            SqlCommand cm = cn.CreateCommand();
                            cn.Open();
                            // The name is passed through EscapeSqlText because it is placed inside
                            // a quoted SQL literal.
                            cm.CommandText = (string)global::g.kk.abqg() + global::w.ac.w9 + (string)global::g.kk.abqh() + EscapeSqlText(N_place) + (string)global::g.kk.acbe();
                            cm.ExecuteNonQuery();
                        }
                        catch (Exception ex)
                        {
                        }
                        finally
                        {
                            cn.Close();
                        }
                    }
                }
                else if (!regis)
                {
                    using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
                    {
                        try
                        {
                            SqlCommand cm = cn.CreateCommand();
                            cn.Open();
                            cm.CommandText = "   UPDATE " + global::w.ac.w9 + (string)global::g.kk.absj() + EscapeSqlText(N_place) + (string)global::g.kk.acbf();
                            cm.ExecuteNonQuery();
                        }
                        catch (Exception ex)
                        {
                        }
                        finally
                        {
                            cn.Close();
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Uses the same gate as the detail-code method, keyed on w.ac.j. For each TBL_SALES ID_NO,
        /// it copies MEDICINE_CODE from the matching detail row that has the lowest APPLICATION_NO.
        /// The marker is written afterwards only if no step returned early.
        /// </summary>
        void UpdateSalesMedicineCodes()
        {

            string N_place = global::w.ac.j;
            bool sameN = false;
            bool regis = false;

            using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
            {
                try
                {
                    SqlCommand cm2 = cn.CreateCommand();
                    cn.Open();

                    cm2.CommandText = (string)global::g.kk.abqo() + global::w.ac.d + Constants.vbLf;
                    cm2.ExecuteNonQuery();

                    List<string> this_N = new List<string>();
                    cm2.CommandText = "SELECT ID FROM MST_INS ";
                    SqlDataReader dr = cm2.ExecuteReader();

                    while (dr.Read())
                    {
                        string id = Conversions.ToString(dr["ID"]);
                        if (!this_N.Contains(id))
                        {
                            this_N.Add(id);
                        }
                    }
                    dr.Close();

                    foreach (var elementsame in this_N)
                    {
                        if (VB.CompilerServices.Operators.CompareString(elementsame, N_place, false) == 0)
                        {
                            sameN = true;
                            break;
                        }
                    }
                    if (sameN)
                    {
                        try
                        {
                            cm2.CommandText = (string)global::g.kk.aakb() + EscapeSqlText(N_place) + (string)global::g.kk.yos() + global::w.ac.w9 + Constants.vbLf;
                            regis = Conversions.ToBoolean(cm2.ExecuteScalar());
                        }
                        catch (Exception ex)
                        {
                        }
                    }
                }
                catch (Exception ex)
                {

                }
            }


            if (sameN && regis)
            {
            }
            else
            {
                // Holds every ID_NO from TBL_SALES. It drives both the IN list of the detail query
                // and the update loop.
                List<Int32> eIDs1 = new List<Int32>();
                try
                {
                    using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
                    {
                        cn.Open();
                        SqlCommand cm = cn.CreateCommand();
                        cm.CommandText = "SELECT ID_NO FROM " + global::w.ac.TBL_SALES + "";
                        DataTable dtB = new DataTable();
                        dtB.Load(cm.ExecuteReader());

                        foreach (DataRow dataRow in dtB.Rows)
                            eIDs1.Add(Conversions.ToInteger(dataRow[0]));

                    }
                }
                catch (Exception ex7)
                {
                    // If the IDs cannot be read, the method returns before the marker is written.
                    return;
                }


                // With no sales rows, the correction is skipped but the marker step below still
                // runs.
                if (eIDs1.Count> 0 )
                { 
                    try
                    {

                        DataTable dt = new DataTable();

                        StringBuilder sb = new StringBuilder();
                        using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
                        {
                            cn.Open();
                            SqlCommand cm = cn.CreateCommand();

                            sb.Append((string)global::g.kk.aced() + global::w.ac.TBL_SALES + (string)global::g.kk.ypw());
                            sb.Append((string)global::g.kk.you() + global::w.ac.TBL_SALES_DETAIL + (string)global::g.kk.ypx());
                            sb.Append((string)global::g.kk.zdl());
                            sb.Append((string)global::g.kk.acee());

                            // Builds a comma-separated ID list; only the first ID has no leading
                            // comma. For example, IDs 3, 5 and 9 give "3,5,9", and the list is
                            // then closed with ")".
                            for (int i = 0, loopTo = eIDs1.Count - 1; i <= loopTo; i++)
                            {
                                sb.Append((i == 0 ? "" : ",") + Conversions.ToString(eIDs1[i]));
                            }
                            sb.Append(")");
                            cm.CommandText = sb.ToString();

                            dt.Load(cm.ExecuteReader());
                        }

                        if (dt.Rows.Count> 0 )
                        { 
                            StringBuilder sb_u = new StringBuilder();
                            for (int i = 0, loopTo1 = eIDs1.Count - 1; i <= loopTo1; i++)
                            {
                                int idNo = eIDs1[i];
                                // Picks the rows for this ID sorted by ascending APPLICATION_NO,
                                // so abc[0] is the row with the lowest value. For example, rows
                                // with APPLICATION_NO 2 and 1 give the row with 1.
                                DataRow[] abc = dt.Select("ID_NO=" + Conversions.ToString(idNo), "APPLICATION_NO");

                                // An ID with no matching detail row gets no UPDATE, so its
                                // MEDICINE_CODE is left as it was.
                                if (abc.Length> 0 )
                                {
                                    // A NULL detail code is written as an empty string rather than
                                    // as NULL.
                                    string code = Information.IsDBNull(abc[0]["MEDICINE_CODE"]) ? "" : Conversions.ToString(abc[0]["MEDICINE_CODE"]);
                                    sb_u.Append("   UPDATE " + global::w.ac.TBL_SALES + "" + "  SET MEDICINE_CODE='" + EscapeSqlText(code) + "'" + " WHERE ID_NO=" + Conversions.ToString(idNo) + Constants.vbLf);
                                }
                            }

                            if (sb_u.Length> 0 )
                            {
                                // The updates use a fresh connection because the read connection
                                // was already disposed when its using block ended.
                                using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
                                {
                                    cn.Open();
                                    SqlCommand cm = cn.CreateCommand();
                                    cm.CommandText = sb_u.ToString();
                                    cm.ExecuteNonQuery();
                                }
                            }

                        }

                    }
                    catch (Exception ex6)
                    {
                        // Returning here also skips the marker step, so the correction runs again
                        // on the next call.
                        return;
                    }



                }

                // Records the correction in the same way as the detail-code method: one statement
                // when the name was absent, or an update of the w9 row when it was present but not
                // registered.
                if (!sameN)
                {
                    try
                    {
                        using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
                        {
                            SqlCommand cm = cn.CreateCommand();
                            cn.Open();
                            cm.CommandText = (string)global::g.kk.abqg() + global::w.ac.w9 + (string)global::g.kk.abqh() + EscapeSqlText(N_place) + (string)global::g.kk.acbe();
                            cm.ExecuteNonQuery();
                        }
                    }
                    catch (Exception ex)
                    {
                    }
                }
                else if (!regis)
                {
                    try
                    {
                        using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
                        {
                            SqlCommand cm = cn.CreateCommand();
                            cn.Open();
                            cm.CommandText = "   UPDATE " + global::w.ac.w9 + (string)global::g.kk.absj() + EscapeSqlText(N_place) + (string)global::g.kk.acbf();
                            cm.ExecuteNonQuery();
                        }
                    }
                    catch (Exception ex)
                    {
                    }
                }
            }

        }

        /// <summary>
        /// Doubles each single quote so the value can sit inside a '...' SQL literal; for example,
        /// a'b becomes a''b. A null input returns null, which C# string concatenation treats as
        /// empty text.
        /// </summary>
        static string EscapeSqlText(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }

        #endregion

    }

}
