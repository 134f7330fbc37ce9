/*
 * Five maintenance passes run against SQL Server from the MDI parent form. Four of them follow one
 * pattern. They first look up a sales row and a login row for one key and set two flags. When both
 * flags are set they return at once; otherwise they run their own table work on a second
 * connection and then delete or update the MST_IND_LOGIN row for that key. UpdateBloodFormat
 * instead renumbers ORDER_NO for blood exam rows whenever a BLOOD_NO repeats. Exceptions from the
 * database steps are caught and cleared through ProjectData, so they do not reach the caller.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using PCK7SYS1 = global::w;

namespace EvviZo
{
	public partial class MDIParentStart : Form
	{
        /// <summary>
        /// 血液検査情報テーブルのアップデートを実行します
        /// </summary>
        private void UpdateBloodExamInfoIDS()
        {
            // as2 keys the TBL_SALES lookup, the MST_IND_LOGIN lookup and the final MST_IND_LOGIN
            // delete or update. var2 records whether TBL_SALES has a TENPO_CD row for as2. var3
            // records whether the MST_IND_LOGIN value for as2 and w9 converts to true.
            var as2 = PCK7SYS1.ac.nx;
            // Both flags start false. If opening the connection or running the first query throws,
            // they stay false and the method goes on as if no sales row existed, which leads to
            // the DELETE branch further down.
            var var2 = false;
            var var3 = false;
            SqlConnection sqlConnection = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
            try
            {
                var sqlCommand = sqlConnection.CreateCommand();
                sqlConnection.Open();
                // The transaction is named after PCK7SYS1.ac.d, and the two lookups below run
                // after it on the same connection.
                sqlCommand.CommandText = "BEGIN TRANSACTION " + PCK7SYS1.ac.d + " ";
                sqlCommand.ExecuteNonQuery();
                sqlCommand.CommandText = "SELECT TENPO_CD FROM TBL_SALES WHERE TENPO_CD = " + as2 + " ";
                // ExecuteScalar gives null, not DBNull, when no row matches, so both null and
                // DBNull set var2 to false.
                object tenpoValue = sqlCommand.ExecuteScalar();
                if (tenpoValue == null || Information.IsDBNull(tenpoValue))
                {
                    var2 = false;
                }
                else
                {
                    var2 = true;
                }

                // The login lookup runs only when a sales row exists, so var3 can be true only
                // when var2 is true.
                if (var2)
                    try
                    {
                        string[] cVariable = new string[] { "SELECT RECV_EIGYOSHO_CODE FROM MST_IND_LOGIN WHERE EIGYOSHO_CODE = '", as2, "' AND RECV_USER_CODE  = ", PCK7SYS1.ac.w9, " " };
                        sqlCommand.CommandText = string.Concat(cVariable);
                        // Conversions.ToBoolean turns a missing row (null) into false and parses
                        // strings as Boolean or numeric text. A value of "0" gives false and "5"
                        // gives true. A DBNull or non-numeric text throws, and the inner catch
                        // leaves var3 false.
                        var3 = Conversions.ToBoolean(sqlCommand.ExecuteScalar());
                    }
                    catch (Exception ex)
                    {
                        // Setting and then clearing the project error records the exception in Err
                        // and discards it at once, so execution continues after the catch.
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
            }
            catch (Exception ex5)
            {
                ProjectData.SetProjectError(ex5);
                ProjectData.ClearProjectError();
            }
            finally
            {
                // The first connection is disposed here in every path, before the table work
                // starts on a separate connection.
                sqlConnection?.Dispose();
            }

            // Both operands are bool, so the non-short-circuit & gives the same result as &&. Only
            // a sales row plus a truthy login value skips all the work below.
            if (var2 & var3)
            {
                return;
            }

            try
            {
                // The table work uses ConnectionString2, so it runs against a different connection
                // from the lookups. Any exception in this block reaches the catch that returns,
                // which skips the MST_IND_LOGIN step.
                SqlConnection sqlConnection4 = new SqlConnection(PCK7SYS1.ac.ConnectionString2);
                try
                {
                    sqlConnection4.Open();
                    SqlCommand sqlCommand6 = sqlConnection4.CreateCommand();
                    // The transaction is attached to the command, so every command issued below
                    // runs inside it. If anything throws before Commit, disposing the connection
                    // rolls the uncommitted work back.
                    sqlCommand6.Transaction = sqlConnection4.BeginTransaction();
                    DataTable dataTable = new DataTable();
                    // The row count from this query only decides whether the following UPDATE
                    // runs. The rows themselves are not examined.
                    sqlCommand6.CommandText = "SELECT * FROM " + PCK7SYS1.ac.MST_BLOOD_EXAM_INFO + (string)global::g.kk.acdp();
                    dataTable.Load(sqlCommand6.ExecuteReader());
                    if (dataTable.Rows.Count > 0)
                    {
                        sqlCommand6.CommandText = "UPDATE " + PCK7SYS1.ac.MST_BLOOD_EXAM_INFO + (string)global::g.kk.acdq();
                        sqlCommand6.ExecuteNonQuery();
                    }
                    // A fresh DataTable keeps the second query's columns and rows from merging
                    // with those of the first.
                    dataTable = new DataTable();
                    sqlCommand6.CommandText = (string)global::g.kk.acdr() + PCK7SYS1.ac.MST_BLOOD_EXAM_INFO + (string)global::g.kk.acds();
                    dataTable.Load(sqlCommand6.ExecuteReader());
                    if (dataTable.Rows.Count > 0)
                    {
                        // Only the first row is inspected, and the comparison is binary, so case
                        // matters. A DBNull in that column makes Conversions.ToString throw, which
                        // ends in the catch and a rollback.
                        if (Operators.CompareString(Conversions.ToString(dataTable.Rows[0][(string)global::g.kk.acdt()]), (string)global::g.kk.acdu(), false) == 0)
                        {
                            sqlCommand6.CommandText = "UPDATE " + PCK7SYS1.ac.MST_BLOOD_EXAM_INFO + (string)global::g.kk.acdv();
                            sqlCommand6.ExecuteNonQuery();
                        }
                        // This check is independent of the one above, so both UPDATEs can run in
                        // one pass.
                        if (Operators.CompareString(Conversions.ToString(dataTable.Rows[0][(string)global::g.kk.acdw()]), (string)global::g.kk.acdx(), false) == 0)
                        {
                            sqlCommand6.CommandText = "UPDATE " + PCK7SYS1.ac.MST_BLOOD_EXAM_INFO + (string)global::g.kk.acdy();
                            sqlCommand6.ExecuteNonQuery();
                        }
                    }
                    // Both conditional UPDATEs and the earlier one become permanent together here.
                    sqlCommand6.Transaction.Commit();
                }
                finally
                {
                    sqlConnection4?.Dispose();
                }
            }
            catch (Exception ex6)
            {
                ProjectData.SetProjectError(ex6);
                ProjectData.ClearProjectError();
                // Returning here means a failed table update leaves the MST_IND_LOGIN row
                // untouched.
                return;
            }
            // The branch is chosen by the flags. With var2 false (no sales row) the login row is
            // deleted. With var2 true and var3 false it is updated instead. Both true never gets
            // this far because of the early return.
            if (!var2)
                try
                {
                    var x2 = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
                    try
                    {
                        var sqlCommand7 = x2.CreateCommand();
                        x2.Open();
                        // RECV_USER_CODE is compared unquoted and EIGYOSHO_CODE quoted, the same
                        // way as in the earlier MST_IND_LOGIN lookup.
                        string[] cVariable9 = new string[] { "DELETE FROM MST_IND_LOGIN WHERE RECV_USER_CODE=", PCK7SYS1.ac.w9, " AND EIGYOSHO_CODE = '", as2, "'" };
                        sqlCommand7.CommandText = string.Concat(cVariable9);
                        sqlCommand7.ExecuteNonQuery();
                    }
                    finally
                    {
                        x2?.Dispose();
                    }
                }
                catch (Exception ex7)
                {
                    ProjectData.SetProjectError(ex7);
                    ProjectData.ClearProjectError();
                }
            else if (!var3)
            {
                try
                {
                    var x4 = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
                    try
                    {
                        var sqlCommand9 = x4.CreateCommand();
                        x4.Open();
                        // The statement text is the word UPDATE, w9 and as2, with two fragments
                        // returned by g.kk spliced between them. The same text appears in every
                        // method of this pattern.
                        string[] cVariable11 = new string[] { "UPDATE ", PCK7SYS1.ac.w9, (string)global::g.kk.absj(), as2, (string)global::g.kk.acbf() };
                        sqlCommand9.CommandText = string.Concat(cVariable11);
                        sqlCommand9.ExecuteNonQuery();
                    }
                    finally
                    {
                        x4?.Dispose();
                    }
                }
                catch (Exception ex9)
                {
                    ProjectData.SetProjectError(ex9);
                    ProjectData.ClearProjectError();
                }
            }
        }

        /// <summary>
        /// 保険プランテーブルのアップデートを実行します
        /// </summary>
        private void UpdateInsPlanIDS()
        {
            // The flow matches UpdateBloodExamInfoIDS: lookups on ConnectionString1, table work on
            // ConnectionString2, then the login delete or update. Here the key is PCK7SYS1.ac.ny.
            var as2 = PCK7SYS1.ac.ny;
            var var2 = false;
            var var3 = false;
            SqlConnection sqlConnection = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
            try
            {
                var sqlCommand = sqlConnection.CreateCommand();
                sqlConnection.Open();
                sqlCommand.CommandText = "BEGIN TRANSACTION " + PCK7SYS1.ac.d + " ";
                sqlCommand.ExecuteNonQuery();
                sqlCommand.CommandText = "SELECT TENPO_CD FROM TBL_SALES WHERE TENPO_CD = " + as2 + " ";
                object tenpoValue = sqlCommand.ExecuteScalar();
                if (tenpoValue == null || Information.IsDBNull(tenpoValue))
                {
                    var2 = false;
                }
                else
                {
                    var2 = true;
                }

                if (var2)
                    try
                    {
                        string[] cVariable = new string[] { "SELECT RECV_EIGYOSHO_CODE FROM MST_IND_LOGIN WHERE EIGYOSHO_CODE = '", as2, "' AND RECV_USER_CODE  = ", PCK7SYS1.ac.w9, " " };
                        sqlCommand.CommandText = string.Concat(cVariable);
                        var3 = Conversions.ToBoolean(sqlCommand.ExecuteScalar());
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
            }
            catch (Exception ex5)
            {
                ProjectData.SetProjectError(ex5);
                ProjectData.ClearProjectError();
            }
            finally
            {
                sqlConnection?.Dispose();
            }

            if (var2 & var3)
            {
                return;
            }

            try
            {
                SqlConnection sqlConnection4 = new SqlConnection(PCK7SYS1.ac.ConnectionString2);
                try
                {
                    sqlConnection4.Open();
                    // No transaction is begun on this connection, so the UPDATE below stands on
                    // its own once it runs.
                    SqlCommand sqlCommand6 = sqlConnection4.CreateCommand();
                    DataTable dataTable = new DataTable();
                    sqlCommand6.CommandText = "SELECT * FROM " + PCK7SYS1.ac.MST_INS_PLAN + (string)global::g.kk.acdm();
                    dataTable.Load(sqlCommand6.ExecuteReader());
                    // An empty result skips the UPDATE, but the method still goes on to the
                    // MST_IND_LOGIN step.
                    if (dataTable.Rows.Count > 0)
                    {
                        sqlCommand6.CommandText = "UPDATE " + PCK7SYS1.ac.MST_INS_PLAN + (string)global::g.kk.acdn();
                        sqlCommand6.ExecuteNonQuery();
                    }
                }
                finally
                {
                    sqlConnection4?.Dispose();
                }
            }
            catch (Exception ex6)
            {
                ProjectData.SetProjectError(ex6);
                ProjectData.ClearProjectError();
                return;
            }
            // As in the blood exam pass, a missing sales row deletes the login row and a falsy
            // login value updates it.
            if (!var2)
                try
                {
                    var x2 = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
                    try
                    {
                        var sqlCommand7 = x2.CreateCommand();
                        x2.Open();
                        string[] cVariable9 = new string[] { "DELETE FROM MST_IND_LOGIN WHERE RECV_USER_CODE=", PCK7SYS1.ac.w9, " AND EIGYOSHO_CODE = '", as2, "'" };
                        sqlCommand7.CommandText = string.Concat(cVariable9);
                        sqlCommand7.ExecuteNonQuery();
                    }
                    finally
                    {
                        x2?.Dispose();
                    }
                }
                catch (Exception ex7)
                {
                    ProjectData.SetProjectError(ex7);
                    ProjectData.ClearProjectError();
                }
            else if (!var3)
            {
                try
                {
                    var x4 = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
                    try
                    {
                        var sqlCommand9 = x4.CreateCommand();
                        x4.Open();
                        string[] cVariable11 = new string[] { "UPDATE ", PCK7SYS1.ac.w9, (string)global::g.kk.absj(), as2, (string)global::g.kk.acbf() };
                        sqlCommand9.CommandText = string.Concat(cVariable11);
                        sqlCommand9.ExecuteNonQuery();
                    }
                    finally
                    {
                        x4?.Dispose();
                    }
                }
                catch (Exception ex9)
                {
                    ProjectData.SetProjectError(ex9);
                    ProjectData.ClearProjectError();
                }
            }
        }

        /// <summary>
        /// 顧客データ更新処理
        /// </summary>
        private void UpdateCustIDS()
        {
            // CustIDList holds one "CUST_ID,DATA_KBN" string per TBL_CUSTDATA row. i is the
            // 1-based counter shown in the splash progress text.
            List<String> CustIDList;
            Int32 i;
            //
            var as2 = PCK7SYS1.ac.J;
            var var2 = false;
            var var3 = false;
            SqlConnection sqlConnection = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
            try
            {
                var sqlCommand = sqlConnection.CreateCommand();
                sqlConnection.Open();
                sqlCommand.CommandText = "BEGIN TRANSACTION " + PCK7SYS1.ac.d + " ";
                sqlCommand.ExecuteNonQuery();
                sqlCommand.CommandText = "SELECT TENPO_CD FROM TBL_SALES WHERE TENPO_CD = " + as2 + " ";
                object tenpoValue = sqlCommand.ExecuteScalar();
                if (tenpoValue == null || Information.IsDBNull(tenpoValue))
                {
                    var2 = false;
                }
                else
                {
                    var2 = true;
                }
                if (var2)
                    try
                    {
                        string[] cVariable = new string[] { "SELECT RECV_EIGYOSHO_CODE FROM MST_IND_LOGIN WHERE EIGYOSHO_CODE = '", as2, "' AND RECV_USER_CODE  = ", PCK7SYS1.ac.w9, " " };
                        sqlCommand.CommandText = string.Concat(cVariable);
                        var3 = Conversions.ToBoolean(sqlCommand.ExecuteScalar());
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
            }
            catch (Exception ex5)
            {
                ProjectData.SetProjectError(ex5);
                ProjectData.ClearProjectError();
            }
            finally
            {
                sqlConnection?.Dispose();
            }

            if (var2 & var3)
            {
                return;
            }

            try
            {
                // Unlike the other passes, the customer work runs on ConnectionString1.
                SqlConnection sqlConnection4 = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
                try
                {
                    sqlConnection4.Open();
                    SqlCommand sqlCommand6 = sqlConnection4.CreateCommand();
                    CustIDList = new List<string>();

                    //全CustIDを退避
                    sqlCommand6.CommandText = "SELECT CUST_ID,DATA_KBN FROM " + PCK7SYS1.ac.TBL_CUSTDATA + " ";
                    // The reader is disposed before BeginTransaction and the loop's commands,
                    // because the connection cannot run another command while a reader is still
                    // open on it.
                    SqlDataReader sqlDataReader = sqlCommand6.ExecuteReader();
                    try
                    {
                        while (sqlDataReader.Read())
                        {
                            //trim考えていない
                            CustIDList.Add(Conversions.ToString(sqlDataReader["CUST_ID"]) + "," + Conversions.ToString(sqlDataReader["DATA_KBN"]));
                        }
                    }
                    finally
                    {
                        sqlDataReader?.Dispose();
                    }

                    // The Serializable transaction begins only after the full ID list has been
                    // read, so the initial SELECT is not part of it.
                    sqlCommand6.Transaction = sqlConnection4.BeginTransaction(System.Data.IsolationLevel.Serializable);

                    i = 1;

                    // An empty CustIDList skips the loop, and the empty transaction is committed.
                    foreach (var item in CustIDList)
                    {
                        // Splitting on "," restores the pair, so "A12,3" gives custId "A12" and
                        // dataKbn "3".
                        string[] strArray = Strings.Split(item, ",", -1, CompareMethod.Binary);
                        string custId = strArray[0];
                        string dataKbn = strArray[1];

                        //DB更新状況表示
                        Splash.SetUpMsg("動物マスタデータ更新 " + Conversions.ToString(i) + "/" + Conversions.ToString(CustIDList.Count) + "件");
                        //
                        sqlCommand6.Parameters.Clear();
                        // The count query binds both values as parameters. Parameters are cleared
                        // first so the two names are not added twice on the second row.
                        sqlCommand6.CommandText = "SELECT COUNT(*) FROM " + PCK7SYS1.ac.TBL_SALES + " WHERE CUST_ID = @CustId and SALES_DATE = @DataKbn";
                        sqlCommand6.Parameters.AddWithValue("@CustId", custId);
                        sqlCommand6.Parameters.AddWithValue("@DataKbn", dataKbn);
                        var custExistCheck = Conversions.ToInteger(sqlCommand6.ExecuteScalar());
                        // The DELETE below is built as text with no placeholders, so the bound
                        // values are cleared before it runs.
                        sqlCommand6.Parameters.Clear();
                        if (custExistCheck > 0)
                        {
                            // Single quotes are doubled so each value stays inside its quoted
                            // literal in the concatenated DELETE, for example O'Neil becomes
                            // O''Neil.
                            string custIdLiteral = custId.Replace("'", "''");
                            string dataKbnLiteral = dataKbn.Replace("'", "''");
                            string[] cVariable = new string[] { "DELETE FROM ", PCK7SYS1.ac.TBL_SALES, (string)global::g.kk.acdi(), dataKbnLiteral, (string)global::g.kk.acdj(), dataKbnLiteral, (string)global::g.kk.acdk(), custIdLiteral, "' and SALES_DATE = '", dataKbnLiteral, "'" };
                            sqlCommand6.CommandText = string.Concat(cVariable);
                            sqlCommand6.ExecuteNonQuery();
                        }

                        // The checked increment throws OverflowException past Int32.MaxValue,
                        // which ends in the outer catch.
                        i = checked(i + 1);
                        // DoEvents lets the splash message repaint between rows. Other queued UI
                        // events can also run at this point, while the transaction is still open.
                        System.Windows.Forms.Application.DoEvents();
                    }

                    // All deletes commit together. If any row throws first, the catch returns and
                    // disposing the connection rolls them all back.
                    sqlCommand6.Transaction.Commit();
                    //トランザクション終了
                }
                finally
                {
                    sqlConnection4?.Dispose();
                }
            }
            catch (Exception ex6)
            {
                ProjectData.SetProjectError(ex6);
                ProjectData.ClearProjectError();
                return;
            }
            // The sales row check above decides between deleting and updating the login row,
            // exactly as in the other passes.
            if (!var2)
                try
                {
                    var x2 = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
                    try
                    {
                        var sqlCommand7 = x2.CreateCommand();
                        x2.Open();
                        string[] cVariable9 = new string[] { "DELETE FROM MST_IND_LOGIN WHERE RECV_USER_CODE=", PCK7SYS1.ac.w9, " AND EIGYOSHO_CODE = '", as2, "'" };
                        sqlCommand7.CommandText = string.Concat(cVariable9);
                        sqlCommand7.ExecuteNonQuery();
                    }
                    finally
                    {
                        x2?.Dispose();
                    }
                }
                catch (Exception ex7)
                {
                    ProjectData.SetProjectError(ex7);
                    ProjectData.ClearProjectError();
                }
            else if (!var3)
            {
                try
                {
                    var x4 = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
                    try
                    {
                        var sqlCommand9 = x4.CreateCommand();
                        x4.Open();
                        string[] cVariable11 = new string[] { "UPDATE ", PCK7SYS1.ac.w9, (string)global::g.kk.absj(), as2, (string)global::g.kk.acbf() };
                        sqlCommand9.CommandText = string.Concat(cVariable11);
                        sqlCommand9.ExecuteNonQuery();
                    }
                    finally
                    {
                        x4?.Dispose();
                    }
                }
                catch (Exception ex9)
                {
                    ProjectData.SetProjectError(ex9);
                    ProjectData.ClearProjectError();
                }
            }
        }

        /// <summary>
        /// 血液検査フォーマットの表示順を更新します
        /// </summary>
        private void UpdateBloodFormat()
        {
            // dataTable is declared outside the try so the finally can dispose it even when the
            // query fails.
            DataTable dataTable = default;
            String as1;

            try
            {
                dataTable = new DataTable();
                try
                {
                    as1 = "";
                    // The query is built in pieces. Its WHERE clause matches EIGYOSHO_CODE and
                    // INSPECTION_CD against the tables named by MST_BLOOD_EXAM_FORMAT and
                    // PCK6_BLD_EXAM_FRMT, with fragments from g.kk spliced in between.
                    as1 = as1 + "Select * " + " From " + PCK7SYS1.ac.MST_BLOOD_EXAM_NAME + "";
                    as1 = as1 + " WHERE MST_BLOOD_EXAM_NAME.EIGYOSHO_CODE = " + PCK7SYS1.ac.MST_BLOOD_EXAM_FORMAT + ".EIGYOSHO_CODE ";
                    as1 = as1 + (string)global::g.kk.accv();
                    as1 = as1 + " AND MST_BLOOD_EXAM_NAME.INSPECTION_CD =" + PCK7SYS1.ac.PCK6_BLD_EXAM_FRMT + ".INSPECTION_CD";
                    as1 = as1 + (string)global::g.kk.accx();
                    as1 = as1 + " ";
                    var uSownUpdata = new SqlConnection(PCK7SYS1.ac.ConnectionString2);
                    try
                    {
                        uSownUpdata.Open();
                        SqlCommand command = uSownUpdata.CreateCommand();

                        command.CommandText = as1;
                        dataTable.Load(command.ExecuteReader());
                        if (dataTable.Rows.Count > 0)
                        {
                            // The flag is set as soon as any BLOOD_NO appears a second time. For
                            // BLOOD_NO values 3, 5, 3 it turns true at the third row. For 3, 5, 7
                            // it stays false and nothing is renumbered.
                            var allDataHaveSameBloodInfo = false;
                            List<int> list = new List<int>();
                            foreach (DataRow dataRow in dataTable.Rows)
                            {
                                int bloodNo = Conversions.ToInteger(dataRow["BLOOD_NO"]);
                                if (!list.Contains(bloodNo))
                                {
                                    list.Add(bloodNo);
                                }
                                else
                                {
                                    allDataHaveSameBloodInfo = true;
                                    // Breaking at the first repeat is enough, because only the
                                    // existence of a duplicate matters.
                                    break;
                                }
                            }

                            if (allDataHaveSameBloodInfo)
                            {
                                // One batch holds an UPDATE for every returned row. ORDER_NO runs
                                // 1, 2, 3 in the order the rows came back, so row order decides
                                // the new display order.
                                StringBuilder stringBuilder = new StringBuilder();
                                // index does two jobs: it is the new ORDER_NO and the suffix that
                                // keeps each parameter name unique. Rows with INSPECTION_CD 10 and
                                // 20 give ORDER_NO 1 with @EIGYOSHO_CODE1, then ORDER_NO 2 with
                                // @EIGYOSHO_CODE2.
                                var index = 1;
                                foreach (DataRow dataRow2 in dataTable.Rows)
                                {
                                    int InspCD = Conversions.ToInteger(dataRow2["INSPECTION_CD"]);
                                    stringBuilder.Append("UPDATE " + PCK7SYS1.ac.MST_BLOOD_EXAM_FORMAT + "");
                                    stringBuilder.Append(" SET ORDER_NO = " + Conversions.ToString(index) + "");
                                    // INSPECTION_CD and the branch code are both filtered on, so
                                    // each statement touches only that branch's row.
                                    stringBuilder.Append(" WHERE INSPECTION_CD = " + Conversions.ToString(InspCD));
                                    stringBuilder.Append(" AND EIGYOSHO_CODE = @EIGYOSHO_CODE" + Conversions.ToString(index));
                                    // The branch code is bound from the row's own EIGYOSHO_CODE,
                                    // while INSPECTION_CD is inlined as an integer after
                                    // conversion.
                                    command.Parameters.AddWithValue("@EIGYOSHO_CODE" + Conversions.ToString(index), dataRow2["EIGYOSHO_CODE"]);
                                    // The trailing space separates this UPDATE from the next one
                                    // in the batch.
                                    stringBuilder.Append(" ");
                                    index = checked(index + 1);
                                }
                                command.CommandText = stringBuilder.ToString();
                                // The whole batch goes to the server in one call. No transaction
                                // is begun for it on this connection.
                                command.ExecuteNonQuery();
                            }
                        }
                    }
                    finally
                    {
                        uSownUpdata?.Dispose();
                    }
                }
                finally
                {
                    if (dataTable != null)
                    {
                        dataTable.Dispose();
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// 保険テーブルのアップデートを実行します
        /// </summary>
        private void UpdateInsIDS()
        {
            // This pass is keyed by PCK7SYS1.ac.V. Unlike the others it tests the flags with &&,
            // which gives the same result for bool operands.
            var as2 = PCK7SYS1.ac.V;
            var var2 = false;
            var var3 = false;
            SqlConnection sqlConnection = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
            try
            {
                var sqlCommand = sqlConnection.CreateCommand();
                sqlConnection.Open();
                sqlCommand.CommandText = "BEGIN TRANSACTION " + PCK7SYS1.ac.d + " ";
                sqlCommand.ExecuteNonQuery();
                sqlCommand.CommandText = "SELECT TENPO_CD FROM TBL_SALES WHERE TENPO_CD = " + as2 + " ";
                object tenpoValue = sqlCommand.ExecuteScalar();
                if (tenpoValue == null || Information.IsDBNull(tenpoValue))
                {
                    var2 = false;
                }
                else
                {
                    var2 = true;
                }

                if (var2)
                    try
                    {
                        string[] cVariable = new string[] { "SELECT RECV_EIGYOSHO_CODE FROM MST_IND_LOGIN WHERE EIGYOSHO_CODE = '", as2, "' AND RECV_USER_CODE  = ", PCK7SYS1.ac.w9, " " };
                        sqlCommand.CommandText = string.Concat(cVariable);
                        var3 = Conversions.ToBoolean(sqlCommand.ExecuteScalar());
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
            }
            catch (Exception ex5)
            {
                ProjectData.SetProjectError(ex5);
                ProjectData.ClearProjectError();
            }
            finally
            {
                sqlConnection?.Dispose();
            }

            if (var2 && var3)
            {
                return;
            }

            try
            {
                // The insurance work runs on ConnectionString2 with no explicit transaction, so
                // the UPDATE commits as soon as it executes.
                SqlConnection sqlConnection4 = new SqlConnection(PCK7SYS1.ac.ConnectionString2);
                try
                {
                    sqlConnection4.Open();
                    SqlCommand sqlCommand6 = sqlConnection4.CreateCommand();
                    sqlCommand6.CommandText = (string)global::g.kk.acco() + PCK7SYS1.ac.MST_INS + (string)global::g.kk.acaw();
                    object insValue = sqlCommand6.ExecuteScalar();
                    // A DBNull scalar skips the UPDATE, but the method still continues to the
                    // MST_IND_LOGIN step.
                    if (!Information.IsDBNull(insValue))
                    {
                        // The scalar is read as text, and one g.kk fragment is replaced by another
                        // before the result is spliced into the UPDATE text.
                        string replacedValue = Conversions.ToString(insValue).Replace((string)global::g.kk.accp(), (string)global::g.kk.accq());
                        string[] cVariable5 = new string[] { "UPDATE ", PCK7SYS1.ac.MST_INS, (string)global::g.kk.accr(), replacedValue, (string)global::g.kk.accs() };
                        sqlCommand6.CommandText = string.Concat(cVariable5);
                        sqlCommand6.ExecuteNonQuery();
                    }
                }
                finally
                {
                    sqlConnection4?.Dispose();
                }
            }
            catch (Exception ex6)
            {
                ProjectData.SetProjectError(ex6);
                ProjectData.ClearProjectError();
                // As in the other passes, a failure in the table work returns before the login row
                // is deleted or updated.
                return;
            }
            // A missing sales row deletes the login row, and a falsy login value updates it. The
            // case with both flags true returned earlier.
            if (!var2)
                try
                {
                    var x2 = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
                    try
                    {
                        var sqlCommand7 = x2.CreateCommand();
                        x2.Open();
                        string[] cVariable9 = new string[] { "DELETE FROM MST_IND_LOGIN WHERE RECV_USER_CODE=", PCK7SYS1.ac.w9, " AND EIGYOSHO_CODE = '", as2, "'" };
                        sqlCommand7.CommandText = string.Concat(cVariable9);
                        sqlCommand7.ExecuteNonQuery();
                    }
                    finally
                    {
                        x2?.Dispose();
                    }
                }
                catch (Exception ex7)
                {
                    ProjectData.SetProjectError(ex7);
                    ProjectData.ClearProjectError();
                }
            else if (!var3)
            {
                try
                {
                    var x4 = new SqlConnection(PCK7SYS1.ac.ConnectionString1);
                    try
                    {
                        var sqlCommand9 = x4.CreateCommand();
                        x4.Open();
                        string[] cVariable11 = new string[] { "UPDATE ", PCK7SYS1.ac.w9, (string)global::g.kk.absj(), as2, (string)global::g.kk.acbf() };
                        sqlCommand9.CommandText = string.Concat(cVariable11);
                        sqlCommand9.ExecuteNonQuery();
                    }
                    finally
                    {
                        x4?.Dispose();
                    }
                }
                catch (Exception ex9)
                {
                    ProjectData.SetProjectError(ex9);
                    ProjectData.ClearProjectError();
                }
            }
        }
	}
}
