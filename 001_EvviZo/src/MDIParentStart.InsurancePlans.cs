/*
 * Runs startup maintenance on the MDI parent form: migrating insurance plan master rows, writing a
 * one-time marker table, clearing sentinel values, syncing species data and preparing the monitor
 * folder. ApplySetuyakuUpdate checks a configured start date and the marker table, then calls
 * UpdateInsMasterData, which seeds plan rows through InsertInsPlanRows and InsertDefaultInsPlan on
 * one shared SqlCommand before the marker is written. The helpers that receive a SqlCommand reuse
 * its CommandText and Parameters, so each step resets them before the next statement. Some methods
 * swallow errors through ProjectData, while the insert helpers and ReplaceInsPlanWithTemp rethrow
 * a plain Exception carrying only the message.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Gs5_data = global::w.ac;

namespace EvviZo
{
    public partial class MDIParentStart : Form
    {
        #region Methods

        /// <summary>
        /// Expects an open command already switched to the database holding the plan table. It
        /// first adds a named plan row for a level-1 group that has a blank-name row and a zero-max
        /// row with that name. It then checks six plans against fixed values and replaces the table
        /// from the temp table only if every check passes.
        /// </summary>
        private void ReplaceInsPlanWithTemp(SqlCommand sqlCmd)
        {
            try
            {
                using (var dtMaster = new DataTable())
                {
                    // The subquery picks level-1 IDs that own a row with the fixed plan name and a
                    // zero level-1 maximum; the outer query keeps only those IDs' blank-name rows.
                    sqlCmd.CommandText = "select * from " + Gs5_data.MST_INS_PLAN + " where BASE_LV2_NAME = '' and BASE_LV1_ID in(select BASE_LV1_ID from MST_INS_PLAN where BASE_LV2_NAME='さくら' and BASE_LV1_MAX_AMT = 0)";
                    dtMaster.Load(sqlCmd.ExecuteReader());
                    if (dtMaster.Rows.Count > 0)
                    {
                        sqlCmd.CommandText = "INSERT INTO " + Gs5_data.MST_INS_PLAN + "(BASE_LV1_ID,BASE_LV2_NAME,BASE_LV1_MAX_AMT,BASE_LV2_MAX_AMT,BASE_LV3_MAX_AMT,BASE_LV4_MAX_AMT,INS_EDITION,TankaKbn,INS_USE_FLG,SERVICE_NO) VALUES(@BASE_LV1_ID,'さくら',0,10000,10000,100000,1,0,1,1)";
                        // Only the first matched row's BASE_LV1_ID is used, so one row is inserted
                        // even when several groups match.
                        sqlCmd.Parameters.AddWithValue("@BASE_LV1_ID", Conversions.ToString(dtMaster.Rows[0]["BASE_LV1_ID"]));
                        sqlCmd.ExecuteNonQuery();
                        // The command object is reused below, so the parameter is cleared before
                        // any later statement on it could see @BASE_LV1_ID.
                        sqlCmd.Parameters.Clear();
                    }
                }

                // The flag starts true and is only ever set to false, so one failed check anywhere
                // decides the result.
                bool blnMatch = true;
                using (var dtPlan = new DataTable())
                {
                    sqlCmd.CommandText = "select * from " + Gs5_data.MST_INS_PLAN + " where INS_USE_FLG=1 Order By BASE_LV2_NO,INS_EDITION Desc";
                    dtPlan.Load(sqlCmd.ExecuteReader());
                    int i = 0;
                    do
                    {
                        // With i from 0 to 5 this looks up BASE_LV2_NO 1 through 6; for example, i
                        // = 0 builds the filter "BASE_LV2_NO=1". If a number has no row, indexing
                        // [0] throws, and the catch below rethrows it.
                        var dRow = dtPlan.Select("BASE_LV2_NO=" + Conversions.ToString(i + 1) + "")[0];
                        bool dblSelected_Base = Conversions.ToBoolean(dRow["SELECTED_BASE"]);
                        string strBase_Lv2_Name = Conversions.ToString(dRow["BASE_LV2_NAME"]);
                        int intBase_Lv2_AMT = Conversions.ToInteger(dRow["BASE_LV2_AMT"]);
                        int intBase_Lv1_Max_AMT = Conversions.ToInteger(dRow["BASE_LV1_MAX_AMT"]);
                        int intBase_Lv2_Max_AMT = Conversions.ToInteger(dRow["BASE_LV2_MAX_AMT"]);
                        int intBase_Lv3_Max_AMT = Conversions.ToInteger(dRow["BASE_LV3_MAX_AMT"]);
                        int intBase_Lv1_No = Conversions.ToInteger(dRow["BASE_LV1_NO"]);
                        // Position decides the expected shape: the first two plan numbers must be
                        // selected, named plans with set amounts, and numbers 3 to 6 must be
                        // unselected blanks with zero amounts.
                        switch (i)
                        {
                            // Plan number 1 must carry the fixed name, LV2 amount 50 and maxima
                            // 10000 / 10000 / 100000.
                            case 0:
                                {
                                    if (dblSelected_Base == false)
                                        blnMatch = false;
                                    if (Operators.CompareString(strBase_Lv2_Name, "さくら", false) != 0)
                                        blnMatch = false;
                                    if (intBase_Lv2_AMT != 50)
                                        blnMatch = false;
                                    if (intBase_Lv1_Max_AMT != 10000)
                                        blnMatch = false;
                                    if (intBase_Lv2_Max_AMT != 10000)
                                        blnMatch = false;
                                    if (intBase_Lv3_Max_AMT != 100000)
                                        blnMatch = false;
                                    break;
                                }
                            // Plan number 2 uses the second fixed name, with every value 1.4 times
                            // plan 1: 70 against 50, 14000 against 10000, 140000 against 100000.
                            case 1:
                                {
                                    if (dblSelected_Base == false)
                                        blnMatch = false;
                                    if (Operators.CompareString(strBase_Lv2_Name, "さくらプラスα", false) != 0)
                                        blnMatch = false;
                                    if (intBase_Lv2_AMT != 70)
                                        blnMatch = false;
                                    if (intBase_Lv1_Max_AMT != 14000)
                                        blnMatch = false;
                                    if (intBase_Lv2_Max_AMT != 14000)
                                        blnMatch = false;
                                    if (intBase_Lv3_Max_AMT != 140000)
                                        blnMatch = false;
                                    break;
                                }
                            // Plan numbers 3 to 6 must be empty placeholders: not selected, blank
                            // name and every amount zero.
                            default:
                                {
                                    if (dblSelected_Base == true)
                                        blnMatch = false;
                                    if (Operators.CompareString(strBase_Lv2_Name, "", false) != 0)
                                        blnMatch = false;
                                    if (intBase_Lv2_AMT != 0)
                                        blnMatch = false;
                                    if (intBase_Lv1_Max_AMT != 0)
                                        blnMatch = false;
                                    if (intBase_Lv2_Max_AMT != 0)
                                        blnMatch = false;
                                    if (intBase_Lv3_Max_AMT != 0)
                                        blnMatch = false;
                                    break;
                                }
                        }

                        // Every one of the six rows must also belong to level-1 number 1, whatever
                        // its position.
                        if (intBase_Lv1_No != 1)
                            blnMatch = false;
                        // Stops at the first mismatch, so later rows are not read once the outcome
                        // is known.
                        if (blnMatch == false)
                            break;
                        i += 1;
                    }
                    while (i <= 5);
                }

                // Runs only when all six rows matched; the table is emptied first so the temp
                // table's rows replace the current ones instead of being added to them.
                if (blnMatch == true)
                {
                    sqlCmd.CommandText = "truncate table " + Gs5_data.MST_INS_PLAN + ";";
                    sqlCmd.ExecuteNonQuery();
                    // SELECT * into an INSERT without a column list relies on both tables having
                    // the same columns in the same order.
                    sqlCmd.CommandText = "insert into " + Gs5_data.MST_INS_PLAN + " Select * from MST_INS_PLAN_TEMP";
                    sqlCmd.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                // Callers receive a plain Exception with only the message text; the original
                // exception type and stack trace are not passed on.
                ProjectData.SetProjectError(ex);
                string message = ex.Message;
                throw new Exception(message);
            }
        }

        /// <summary>
        /// Starting from the configured date, runs the insurance master migration once, using a
        /// marker table in the operational database. It skips the migration when the marker exists
        /// with its flag set. Otherwise it migrates and then creates or updates the marker. If the
        /// migration throws, no marker is written, so the next start tries again.
        /// </summary>
        private void ApplySetuyakuUpdate()
        {
            long lngDiffDay;
            // The stored date string in NdConfigName2 is the start date; a zero or positive day count means
            // today is on or after it, so the migration runs from that day on.
            lngDiffDay = DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(NdConfigName2), DateAndTime.Today, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1);
            // If NdConfigName2 cannot be converted to a date, Conversions.ToDate throws here,
            // outside any try, and the exception reaches the caller.
            if (lngDiffDay >= 0L)
            {
                string strTable = Gs5_data.Tbl_Setuyaku_Luwon;
                bool blnExistTable = false;
                bool blnSetuyaku = false;
                // The connection string is for the record database; the USE statement then
                // switches the session to the operational database, where the marker table is
                // looked up.
                using (var sqlConnection3 = new SqlConnection(Gs5_data.db_kuraudo_kiroku))
                {
                    SqlCommand sqlCmd;
                    try
                    {
                        sqlCmd = sqlConnection3.CreateCommand();
                        sqlConnection3.Open();
                        sqlCmd.CommandText = "USE " + Gs5_data.db + ";";
                        sqlCmd.ExecuteNonQuery();
                        sqlCmd.CommandText = "SELECT * FROM sysobjects WHERE name='" + strTable + "' ";
                        // ExecuteScalar gives null, not DBNull, when sysobjects has no matching
                        // row, so both are treated as a missing table.
                        object objExist = RuntimeHelpers.GetObjectValue(sqlCmd.ExecuteScalar());
                        if (objExist != null && !Information.IsDBNull(objExist))
                            blnExistTable = true;
                        else
                            blnExistTable = false;
                        if (blnExistTable)
                        {
                            try
                            {
                                // ORDER BY defaults to ascending, so the earliest row's flag
                                // decides. An empty table gives a null scalar, which
                                // Conversions.ToBoolean turns into false.
                                sqlCmd.CommandText = "SELECT TOP 1 setuyaku_flag FROM " + strTable + " Order By " + Gs5_data.Row_Setuyaku_Luwon_Date + ";";
                                object setuyaku = RuntimeHelpers.GetObjectValue(sqlCmd.ExecuteScalar());
                                blnSetuyaku = Conversions.ToBoolean(setuyaku);
                            }
                            catch (Exception ex)
                            {
                                // Any read failure leaves blnSetuyaku false, so the method goes on
                                // to migrate as if the marker were unset.
                                ProjectData.SetProjectError(ex);
                                ProjectData.ClearProjectError();
                            }
                        }
                    }
                    catch (Exception ex)
                    {
                        // A failed connection or existence query leaves blnExistTable false, so
                        // the method migrates and then tries to create the marker table.
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
                }

                // The method skips its work only when the marker table exists and its earliest
                // flag is true.
                if (blnExistTable == true && blnSetuyaku == true)
                {
                    return;
                }

                try
                {
                    // A migration failure ends the method before the marker is written, so the
                    // same migration runs again on the next start.
                    UpdateInsMasterData();
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    ProjectData.ClearProjectError();
                    return;
                }

                if (blnExistTable == false)
                {
                    try
                    {
                        using (var sqlConnection5 = new SqlConnection(Gs5_data.db_kuraudo_kiroku))
                        {
                            SqlCommand sqlCmd = sqlConnection5.CreateCommand();
                            sqlConnection5.Open();
                            // SELECT ... INTO creates the marker table and fills it with one row
                            // holding the current server time and flag 1.
                            sqlCmd.CommandText = "SELECT GETDATE() AS [" + Gs5_data.Row_Setuyaku_Luwon_Date + "], CONVERT(bit, 1) AS setuyaku_flag INTO [" + strTable + "]";
                            sqlCmd.ExecuteNonQuery();
                        }
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
                }
                else if (blnSetuyaku == false)
                {
                    try
                    {
                        using (var sqlConnection6 = new SqlConnection(Gs5_data.db_kuraudo_kiroku))
                        {
                            SqlCommand sqlCmd = sqlConnection6.CreateCommand();
                            sqlConnection6.Open();
                            // There is no WHERE clause, so every row in the marker table gets the
                            // current time and flag 1.
                            sqlCmd.CommandText = "UPDATE T1 SET [" + Gs5_data.Row_Setuyaku_Luwon_Date + "] = GETDATE(), setuyaku_flag = 1 FROM [" + strTable + "] T1";
                            sqlCmd.ExecuteNonQuery();
                        }
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
                }
            }
        }

        /// <summary>
        /// Opens the information database and switches to the master database. When the insurer
        /// table has fewer than two rows, it seeds plan rows, restores the fee table from its
        /// backup and sets the insurer flag column. It then switches the same connection to the
        /// operational database and rewrites pet species names. Failures are rethrown so
        /// ApplySetuyakuUpdate can skip writing its marker.
        /// </summary>
        private void UpdateInsMasterData()
        {
            try
            {
                using (var sqlConnection2 = new SqlConnection(Gs5_data.db_kuraudo_jouhou))
                {
                    sqlConnection2.Open();
                    SqlCommand sqlCmd = sqlConnection2.CreateCommand();
                    sqlCmd.CommandText = "USE " + Gs5_data.db_master + ";";
                    sqlCmd.ExecuteNonQuery();
                    sqlCmd.CommandText = "select count(*) from [" + Gs5_data.MST_INS + "]";
                    double dblH = Conversions.ToDouble(sqlCmd.ExecuteScalar());
                    // A count of 0 or 1 counts as an unmigrated master and triggers seeding.
                    if (dblH < 2d)
                    {
                        // InsertInsPlanRows reads the selected plan rows before
                        // InsertDefaultInsPlan adds its blank row. Both use this command, so they
                        // run against the master database chosen above.
                        InsertInsPlanRows(sqlCmd);
                        InsertDefaultInsPlan(sqlCmd);
                        // The fee table is emptied and refilled from MST_RYOKIN_BACK. INSERT ...
                        // SELECT * needs both tables to have matching column order.
                        sqlCmd.CommandText = "TRUNCATE TABLE " + Gs5_data.MST_RYOKIN + ";";
                        sqlCmd.ExecuteNonQuery();
                        sqlCmd.CommandText = "INSERT INTO " + Gs5_data.MST_RYOKIN + " Select * from MST_RYOKIN_BACK";
                        sqlCmd.ExecuteNonQuery();
                        // Writes the same fixed value into the flag column of every insurer row,
                        // since there is no WHERE clause.
                        sqlCmd.CommandText = "UPDATE " + Gs5_data.MST_INS + " SET [保険会社_使用FLG] = 0xFFFF00";
                        sqlCmd.ExecuteNonQuery();
                    }

                    // Switches this same connection to the operational database, because the pet
                    // data update below targets tables there.
                    sqlCmd.CommandText = "USE " + Gs5_data.db + ";";
                    sqlCmd.ExecuteNonQuery();
                    var sb = new StringBuilder();
                    int i = 0;
                    // Three UPDATE statements go into one batch. i = 0 compares SPECIES_JPN with
                    // '1' and '4', i = 1 with '2' and '5', and i = 2 with '3' and '6'.
                    do
                    {
                        // Each matching row gets the SPEC_JPN of the first TBL_SPEC row with its
                        // SPECIES_ID. If there is no such row, the subquery yields NULL.
                        sb.Append("UPDATE " + Gs5_data.TBL_PETDATA + " SET [SPECIES_JPN] = (SELECT TOP(1) SPEC_JPN FROM TBL_SPEC WHERE TBL_SPEC.SPEC_ID = SPECIES_ID) WHERE [DEL_FLG] = 0 AND [SPECIES_JPN] = '" + Conversions.ToString(i + 1) + "' OR [SPECIES_JPN] = '" + Conversions.ToString(i + 4) + "'; ");
                        i += 1;
                    }
                    while (i <= 2);
                    sqlCmd.CommandText = sb.ToString();
                    sqlCmd.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                string message = ex.Message;
                throw new Exception(message);
            }
        }

        /// <summary>
        /// Copies three selected plan rows into new plan rows. For i = 0 it reads the row with
        /// SERVICE_NO 4 and inserts a copy with SERVICE_NO 1; i = 1 maps 5 to 2 and i = 2 maps 6 to
        /// 3. Each copy keeps the name, BASE_LV1_ID, edition and LV2 amount, with all four maxima
        /// set to 0.
        /// </summary>
        private void InsertInsPlanRows(SqlCommand sqlCmd)
        {
            try
            {
                var dt = new DataTable();
                // Only rows with at least one SELECTED_* flag set are loaded, so the SERVICE_NO
                // lookups below search this subset.
                sqlCmd.CommandText = "select * from " + Gs5_data.MST_INS_PLAN + " where SELECTED_BASE = 1 OR SELECTED_LV2 = 1 OR SELECTED_LV3 = 1 OR SELECTED_RIDER = 1 Order By BASE_LV2_NO,INS_EDITION Desc";
                dt.Load(sqlCmd.ExecuteReader());

                var sb = new StringBuilder();
                int i = 0;
                do
                {
                    string lv2No = "" + Conversions.ToString(i + 4);
                    string lv1No = "" + Conversions.ToString(i + 1);
                    // If no loaded row has the requested SERVICE_NO, indexing [0] throws, and the
                    // catch rethrows it.
                    DataRow dRow = dt.Select("SERVICE_NO=" + lv2No + "")[0];
                    sb.Append("INSERT INTO " + Gs5_data.MST_INS_PLAN + "([BASE_LV2_NAME],[BASE_LV1_MAX_AMT],[BASE_LV2_MAX_AMT],[BASE_LV3_MAX_AMT],[BASE_LV4_MAX_AMT],[BASE_LV1_ID],[INS_EDITION],[BASE_LV2_AMT],[INS_USE_FLG],[SERVICE_NO]) VALUES(");
                    // The name is the only value sent as a parameter. The index suffix gives
                    // @BASE_LV2_NAME0, 1 and 2, so the three statements in one batch do not clash
                    // in the shared parameter collection.
                    sb.Append("@BASE_LV2_NAME" + Conversions.ToString(i));
                    sqlCmd.Parameters.AddWithValue("@BASE_LV2_NAME" + Conversions.ToString(i), Conversions.ToString(dRow["BASE_LV2_NAME"]));
                    sb.Append(",0");
                    sb.Append(",0");
                    sb.Append(",0");
                    sb.Append(",0");
                    // The remaining copied values are written into the SQL text as strings, so
                    // each must convert to a literal SQL accepts.
                    sb.Append("," + Conversions.ToString(dRow["BASE_LV1_ID"]));
                    sb.Append("," + Conversions.ToString(dRow["INS_EDITION"]));
                    sb.Append("," + Conversions.ToString(dRow["BASE_LV2_AMT"]));
                    sb.Append(",1");
                    sb.Append("," + lv1No + "");
                    sb.Append(");");
                    i += 1;
                }
                while (i <= 2);
                // All three INSERTs run as one batch in a single ExecuteNonQuery call.
                sqlCmd.CommandText = sb.ToString();
                sqlCmd.ExecuteNonQuery();
                // Clearing the parameters keeps them from reaching InsertDefaultInsPlan and later
                // statements on this same command.
                sqlCmd.Parameters.Clear();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                string message = ex.Message;
                throw new Exception(message);
            }
        }

        /// <summary>
        /// Inserts one placeholder plan row with a blank name and zero maxima and LV2 amount. It
        /// uses BASE_LV1_ID 1, edition 1, INS_USE_FLG 1 and SERVICE_NO 1. The caller's command must
        /// already be on the master database.
        /// </summary>
        private void InsertDefaultInsPlan(SqlCommand sqlCmd)
        {
            try
            {
                var sqlString = new StringBuilder();
                sqlString.Append("INSERT INTO " + Gs5_data.MST_INS_PLAN + "([BASE_LV2_NAME],[BASE_LV1_MAX_AMT],[BASE_LV2_MAX_AMT],[BASE_LV3_MAX_AMT],[BASE_LV4_MAX_AMT],[BASE_LV1_ID],[INS_EDITION],[BASE_LV2_AMT],[INS_USE_FLG],[SERVICE_NO]) VALUES(");
                sqlString.Append("''");
                sqlString.Append(",0");
                sqlString.Append(",0");
                sqlString.Append(",0");
                sqlString.Append(",0");
                sqlString.Append(",1");
                sqlString.Append(",1");
                sqlString.Append(",0");
                sqlString.Append(",1");
                sqlString.Append(",1");
                sqlString.Append(");");
                sqlCmd.CommandText = sqlString.ToString();
                sqlCmd.ExecuteNonQuery();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                string message = ex.Message;
                throw new Exception(message);
            }
        }

        /// <summary>
        /// Replaces the sentinel YOUBI value 99 with NULL in both the customer and pet tables
        /// inside one transaction. If either update fails, nothing is committed, and the open
        /// transaction is rolled back when the connection is disposed. The error is swallowed.
        /// </summary>
        private void ClearYoubiValue()
        {
            try
            {
                using (var sqlConnection2 = new SqlConnection(Gs5_data.db_kuraudo_kiroku))
                {
                    sqlConnection2.Open();
                    SqlCommand sqlCmd = sqlConnection2.CreateCommand();
                    // A command on a connection with a pending local transaction must carry that
                    // transaction, so it is assigned before either update runs.
                    sqlCmd.Transaction = sqlConnection2.BeginTransaction();
                    sqlCmd.CommandText = "UPDATE " + Gs5_data.TBL_CUSTDATA + " SET [YOUBI] = NULL WHERE [YOUBI] = 99";
                    sqlCmd.ExecuteNonQuery();
                    sqlCmd.CommandText = "UPDATE " + Gs5_data.TBL_PETDATA + " SET [YOUBI] = NULL WHERE [YOUBI] = 99";
                    sqlCmd.ExecuteNonQuery();
                    sqlCmd.Transaction.Commit();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Does nothing and returns at once.
        /// </summary>
        private void EmptyUpdate()
        {
            return;
        }

        /// <summary>
        /// Looks up the newest TBL_SPEC row dated on or before today whose content is one of the
        /// four listed values. If one is found, it runs a second statement built from that row's
        /// UPDATE_DATE. Any failure is swallowed.
        /// </summary>
        private void SyncSpecData()
        {
            try
            {
                var sb = new StringBuilder();
                sb.Append("SELECT TOP(1) SPEC_KIND, CONVERT(VARCHAR(10),UPDATE_DATE,111) AS [UPDATE_DATE] FROM " + Gs5_data.TBL_SPEC + " ");
                sb.Append("WHERE SPEC_KIND LIKE " + Gs5_data.TBL_SPEC_DETAIL + ".SPEC_KIND ");
                sb.Append("AND SPEC_CONTENT IN('3','2','犬','猫') ");
                sb.Append("AND SPEC_ID > 0 ");
                // Today is formatted as yyyy/MM/dd to match CONVERT style 111, which also renders
                // UPDATE_DATE as yyyy/mm/dd.
                sb.Append("AND UPDATE_DATE <= '" + DateAndTime.Today.ToString("yyyy/MM/dd") + "' ORDER BY UPDATE_DATE DESC");
                sb.Append(";");
                var dtSynchro = new DataTable();
                // Given a connection string, the adapter opens and closes its own connection
                // around Fill.
                using (var sqlAdapter = new SqlDataAdapter(sb.ToString(), Gs5_data.db_kuraudo_kiroku))
                {
                    sqlAdapter.Fill(dtSynchro);
                }

                if (dtSynchro.Rows.Count > 0)
                {
                    sb.Clear();
                    sb.Append("SELECT SPEC_KIND,UPDATE_DATE FROM " + Gs5_data.TBL_SPEC);
                    sb.Append(" WHERE SPEC_ID < 3 AND SPEC_ID > 0 AND UPDATE_DATE = ");
                    int k = 0;
                    int l = dtSynchro.Rows.Count - 1;
                    // TOP(1) returns at most one row, so in practice the loop runs once. The first
                    // value gets no prefix, and any later ones would be joined with " OR ".
                    for (int j = k; j <= l; j += 1)
                    {
                        {
                            var withBlock1 = sb;
                            object objprefix;
                            if (j != 0)
                            {
                                objprefix = " OR ";
                            }
                            else
                            {
                                objprefix = "";
                            }

                            withBlock1.Append(objprefix + Conversions.ToString(Conversions.ToInteger(dtSynchro.Rows[j]["UPDATE_DATE"])));
                        }
                    }

                    sb.Append(";");
                    using (var sqlConnection3 = new SqlConnection(Gs5_data.db_kuraudo_kiroku))
                    {
                        sqlConnection3.Open();
                        var cmd = new SqlCommand(sb.ToString(), sqlConnection3);
                        cmd.ExecuteNonQuery();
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
        /// Follows the same two-step pattern as SyncSpecData, but on the pet data table. It finds
        /// the newest row whose SPEC_KIND matches its own SPECIES_JPN, then builds and runs a
        /// second statement from the result. Any failure is swallowed.
        /// </summary>
        private void SyncPetSpecData()
        {
            try
            {
                var sb = new StringBuilder();
                sb.Append("SELECT TOP(1) SPEC_KIND, CONVERT(VARCHAR(10),UPDATE_DATE,111) AS [UPDATE_DATE] FROM " + Gs5_data.TBL_PETDATA);
                // LIKE uses each row's own SPECIES_JPN value as the pattern, so % or _ in that
                // column act as wildcards.
                sb.Append(" WHERE SPEC_KIND LIKE SPECIES_JPN ");
                sb.Append("ORDER BY UPDATE_DATE DESC");
                sb.Append(";");
                var dtSynchro = new DataTable();
                using (var sqlAdapter = new SqlDataAdapter(sb.ToString(), Gs5_data.db_kuraudo_kiroku))
                {
                    sqlAdapter.Fill(dtSynchro);
                }

                if (dtSynchro.Rows.Count > 0)
                {
                    sb.Clear();
                    sb.Append("SELECT SPEC_KIND,UPDATE_DATE FROM " + Gs5_data.TBL_PETDATA);
                    sb.Append(" WHERE ");
                    int k = 0;
                    int l = dtSynchro.Rows.Count - 1;
                    // The first value gets no prefix and any later ones are joined with " OR ".
                    // With TOP(1) above, there is at most one.
                    for (int j = k; j <= l; j += 1)
                    {
                        {
                            var withBlock1 = sb;
                            object objprefix;
                            if (j != 0)
                            {
                                objprefix = " OR ";
                            }
                            else
                            {
                                objprefix = "";
                            }

                            withBlock1.Append(objprefix + Conversions.ToString(Conversions.ToInteger(dtSynchro.Rows[j]["SPECIES_ID"])));
                        }
                    }

                    sb.Append(";");
                    using (var sqlConnection2 = new SqlConnection(Gs5_data.db_kuraudo_kiroku))
                    {
                        sqlConnection2.Open();
                        var cmd = new SqlCommand(sb.ToString(), sqlConnection2);
                        cmd.ExecuteNonQuery();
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
        /// Makes sure the monitor folder exists, and on a server promotes an old backup folder if
        /// one is present. Then it initialises and starts monitoring on that folder, in that order.
        /// If the folder cannot be created, it shows a message and returns before monitoring
        /// starts.
        /// </summary>
        private void InitPetSysMonitor()
        {
            if (Directory.Exists(Gs5_data.PetSys_Mon) == false)
            {
                try
                {
                    Directory.CreateDirectory(Gs5_data.PetSys_Mon);
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    // The error message is shown to the user with the exception text appended, and
                    // the method returns without starting the monitor.
                    MessageBox.Show("モニター実績集計ファイルの保存場所を作成できませんでした。" + ex.Message, "起動時エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    ProjectData.ClearProjectError();
                    return;
                }
            }

            if (IsServer)
            {
                // The old-backup folder is a fixed subfolder of the monitor path, joined with a
                // backslash.
                string backupOld = Gs5_data.PetSys_Mon + @"\Backup_bk_old\";
                if (Directory.Exists(backupOld))
                {
                    try
                    {
                        bool blnBackupAndReplace = true;
                        // Both steps run even if the first returns false, because each result is
                        // checked in its own if.
                        if (CopyMonitorBackup(backupOld) == false)
                            blnBackupAndReplace = false;
                        if (ReplaceMonitorFiles() == false)
                            blnBackupAndReplace = false;
                        // The old backup folder is deleted with its contents only when both steps
                        // report success, so a failed run keeps it for the next start.
                        if (blnBackupAndReplace)
                        {
                            Directory.Delete(backupOld, true);
                        }
                    }
                    catch (Exception ex)
                    {
                        // An exception from either step or from the delete is swallowed, and
                        // monitoring still starts below.
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
                }
            }

            // Initialisation runs before start. Both are reached whenever the folder exists or was
            // just created.
            PetSysMonInit(Gs5_data.PetSys_Mon);
            PetSysMonStart(Gs5_data.PetSys_Mon);
        }

        #endregion Methods
    }
}
