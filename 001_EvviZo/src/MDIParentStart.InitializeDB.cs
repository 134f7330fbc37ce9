/*
 * Checks at startup whether a target database is listed on the server reached through
 * w.ac.ConnectionString1 and whether a version query against it returns true, and when either
 * check fails it rewrites rows of configured tables before sending one more command chosen by
 * which check failed. InitializeDB and InitializeDB_old follow the same path: a first connection
 * yields the flags found and foundversion, a repair phase reads, reorders or removes rows inside a
 * transaction, and a last phase acts on the flags. Most errors are recorded and cleared through
 * ProjectData, so they do not reach the caller. GetOtherVersionSetting copies a set of registry
 * values from one key to another when the destination key is absent.
 */
using System;
using System.Collections.Generic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class MDIParentStart : System.Windows.Forms.Form
    {
        /// <summary>
        /// Has three phases that hand work on through local state: the flags found and foundversion
        /// from the first connection decide whether anything else runs, and the id lists from the
        /// two queries decide how much of the transaction phase runs. An early return in the repair
        /// phases also skips the final command.
        /// </summary>
        void InitializeDB()
        {
            var TargetDBName = w.ac.S;
            // Both flags start false, so a failure anywhere in the first phase leaves the method
            // on the repair path rather than treating the database as current.
            var found = false;
            var foundversion = false;
            using (var dbConnection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
            {
                // The connection is opened before the try block, so a failure to connect leaves
                // the method as an exception instead of being cleared like the later errors.
                System.Data.SqlClient.SqlCommand dbCommand = dbConnection.CreateCommand();
                dbConnection.Open();
                try
                {
                    // The command text is w.ac.d between two fixed fragments; it runs only for its
                    // side effect, and its result is not read.
                    dbCommand.CommandText = (string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa();
                    dbCommand.ExecuteNonQuery();
                    //変数に存在するデータベース名を返す。
                    List<string> databaselist = new List<string>();
                    dbCommand.CommandText = (string)global::g.kk.acdz();
                    // The same dbCommand is reused for every query on this connection, so the
                    // reader has to be closed before the command runs again.
                    System.Data.SqlClient.SqlDataReader dbaccount = dbCommand.ExecuteReader();
                    while (dbaccount.Read())
                    {
                        var DBName = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dbaccount[(string)global::g.kk.acea()]);
                        // Each name is kept once; the list is only searched afterwards, so this
                        // changes the size of the list and not the outcome.
                        if (!databaselist.Contains(DBName))
                        {
                            databaselist.Add(DBName);
                        }
                    }
                    // Closing the reader here is required: the same command and connection run the
                    // version query next, and SqlClient refuses a new command while a reader is
                    // still open on the connection.
                    dbaccount.Close();
                    foreach (var item in databaselist)
                    {
                        // CompareString with TextCompare false is a binary comparison, so the
                        // match is case-sensitive: "Abc" does not match "abc". It also treats a
                        // null string as equal to an empty one.
                        if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(item, TargetDBName, false) == 0)
                        {
                            found = true;
                            break;
                        }
                    }
                    //基礎DBが存在する場合、バージョンチェックを行う。
                    if (found)
                    {
                        try
                        {
                            // TargetDBName and w.ac.w9 are both spliced into the text of this
                            // scalar query.
                            dbCommand.CommandText = (string)global::g.kk.aakb() + TargetDBName + (string)global::g.kk.yos() + global::w.ac.w9 + (string)global::g.kk.yqa();
                            var firstOrDefault = dbCommand.ExecuteScalar();
                            // ToBoolean turns a nonzero number into true and zero into false, and
                            // a null result (no row) into false, so a version query that finds
                            // nothing reads as a version mismatch.
                            foundversion = Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(firstOrDefault);
                        }
                        catch (Exception ex)
                        {
                            // Only foundversion is lost here; found stays true, so the final phase
                            // takes the !foundversion branch instead of the !found branch.
                            ProjectData.SetProjectError(ex);

                            ProjectData.ClearProjectError();
                        }
                    }
                }
                catch (Exception ex)
                {
                    // An error in the setup command or the listing leaves found false, which
                    // routes the method to the !found branch at the end.
                    ProjectData.SetProjectError(ex);

                    ProjectData.ClearProjectError();
                }

                finally
                {
                    dbConnection.Close();
                }
            }

            // Only when both flags are true does the method stop here; any other result runs every
            // later phase.
            if (found & foundversion)
            {
            }
            else
            {
                // Holds ids from the first TBL_VACCINE query; the second query narrows these, and
                // the transaction rewrites rows only for the ids that survive both queries.
                var updateVersionList = new List<int>();
                var dt = default(System.Data.DataTable);
                try
                {
                    var adapter = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.acgh() + global::w.ac.TBL_VACCINE + (string)global::g.kk.acgi(), global::w.ac.ConnectionString1);
                    dt = new System.Data.DataTable();
                    adapter.Fill(dt);

                    foreach (System.Data.DataRow row in dt.Rows)
                    {
                        // Each row's yha column is converted to int; a value that cannot be
                        // converted throws, and the catch below then ends the method.
                        updateVersionList.Add(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(row[(string)global::g.kk.yha()]));
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    ProjectData.ClearProjectError();
                    // Returning here skips both the row rewrite and the final command, so a failed
                    // read leaves the database untouched for this run.
                    return;
                }

                var updatedVersionList = new List<int>();
                // With no ids the second query is skipped, updatedVersionList stays empty and the
                // transaction is skipped too, but the final command still runs.
                if (updateVersionList.Count == 0)
                {
                }
                else
                {
                    try
                    {
                        // Builds the second query by hand: the table name and two fixed fragments,
                        // then every id as text, then two closing fragments.
                        var WhereStr = new System.Text.StringBuilder();
                        WhereStr.Append((string)global::g.kk.acgh() + global::w.ac.TBL_VACCINE);
                        WhereStr.Append((string)global::g.kk.acgj());
                        WhereStr.Append((string)global::g.kk.acgk());
                        int i = 0;
                        int loopTo = updateVersionList.Count - 1;
                        for (i = 0; i <= loopTo; i++)
                        {
                            var id = updateVersionList[i];
                            // The zae separator goes only before the second and later ids; for ids
                            // [3, 7, 9] the text gets 3, then separator and 7, then separator and
                            // 9, with no separator at the start or end.
                            WhereStr.Append((i > 0 ? (string)global::g.kk.zae() : "") + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(id));
                        }

                        WhereStr.Append((string)global::g.kk.ycw());
                        WhereStr.Append((string)global::g.kk.acgl());

                        var adapter = new System.Data.SqlClient.SqlDataAdapter(WhereStr.ToString(), w.ac.ConnectionString1);
                        var sqlDt = new System.Data.DataTable();
                        adapter.Fill(sqlDt);
                        foreach (System.Data.DataRow row in sqlDt.Rows)
                        {
                            // Only the ids returned by this second query are rewritten below; ids
                            // from the first query that it does not return are left as they are.
                            updatedVersionList.Add(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(row[(string)global::g.kk.yha()]));
                        }
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                        // As above, a failure here returns before the transaction and the final
                        // command.
                        return;
                    }
                }

                if (updatedVersionList.Count == 0)
                {
                }
                else
                {
                    // All ids are rewritten in one transaction on a separate connection, so an
                    // error for any id undoes the changes already made for the earlier ids.
                    using (var connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
                    {
                        var command = connection.CreateCommand();
                        try
                        {
                            connection.Open();
                            // SqlClient requires every command on a connection with a pending
                            // local transaction to carry that transaction, so it is set on the
                            // command before the first query.
                            command.Transaction = connection.BeginTransaction();
                            int loopTo2 = updatedVersionList.Count - 1;
                            for (int i = 0; i <= loopTo2; i++)
                            {
                                var TBLID = updatedVersionList[i];
                                // Reads all rows for one id; the id is added to the text as a
                                // number, not as a parameter.
                                command.CommandText = (string)global::g.kk.ypv() + global::w.ac.TBL_VACCINE + (string)global::g.kk.ypz() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(TBLID) + (string)global::g.kk.yqa();
                                var reader = command.ExecuteReader();
                                var firstOrDefault = new System.Data.DataTable();
                                // Loads the full result into memory so it can be filtered and
                                // sorted with DataTable.Select rather than by further queries.
                                firstOrDefault.Load(reader);
                                // Clone copies only the schema, so wkSqlDt starts empty and gets
                                // rows only in the order chosen below.
                                var wkSqlDt = firstOrDefault.Clone();
                                // The sort order depends on which filters match: if acgm matches
                                // no row, all rows are sorted by acgn; otherwise, if acgo matches
                                // none, they are sorted by acgp.
                                if (firstOrDefault.Select((string)global::g.kk.acgm()).Length == 0)
                                {
                                    // A null filter in Select returns every row, sorted by the
                                    // given sort expression.
                                    var fd = firstOrDefault.Select(null, (string)global::g.kk.acgn());
                                    foreach (var dr in fd)
                                        wkSqlDt.ImportRow(dr);
                                }
                                else if (firstOrDefault.Select((string)global::g.kk.acgo()).Length == 0)
                                {
                                    var fd = firstOrDefault.Select(null, (string)global::g.kk.acgp());
                                    foreach (var dr in fd)
                                        wkSqlDt.ImportRow(dr);
                                }
                                else if (firstOrDefault.Select((string)global::g.kk.acgm()).Length > 0 || firstOrDefault.Select((string)global::g.kk.acgo()).Length > 0)
                                {
                                    var fd = firstOrDefault.Select(null, (string)global::g.kk.acgq());
                                    foreach (var dr in fd)
                                        wkSqlDt.ImportRow(dr);
                                }
                                else
                                {
                                    wkSqlDt = firstOrDefault.Copy();
                                }

                                // Builds one batch with a statement per row, pairing the row's
                                // 1-based position with its acgr value; for sorted rows with acgr
                                // values 12, 5 and 9 the pairs are (1, 12), (2, 5) and (3, 9).
                                var sql = new System.Text.StringBuilder();
                                int loopTo3 = wkSqlDt.Rows.Count - 1;
                                for (int j = 0; j <= loopTo3; j++)
                                {
                                    var dr = wkSqlDt.Rows[j];
                                    var vaccineNo = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[(string)global::g.kk.acgr()]);
                                    // The position comes from j + 1, so the numbering follows the
                                    // sort order chosen above and not the order the server
                                    // returned.
                                    sql.Append((string)global::g.kk.yyj() + global::w.ac.TBL_VACCINE + (string)global::g.kk.acgs() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(j + 1) + (string)global::g.kk.acgt() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(vaccineNo) + (string)global::g.kk.yqa());
                                }

                                command.CommandText = sql.ToString();
                                // The whole batch for one id goes to the server in a single call;
                                // if an id returned no rows the text is empty, SqlClient throws
                                // for empty command text, and the catch rolls everything back.
                                command.ExecuteNonQuery();
                            }

                            // Commit runs only after every id has been rewritten, so all ids
                            // change together or none do.
                            command.Transaction.Commit();
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            // Rollback undoes the work for all ids, and the return also skips the
                            // final command.
                            command.Transaction.Rollback();
                            ProjectData.ClearProjectError();
                            return;
                        }
                        finally
                        {
                            connection.Close();
                        }
                    }
                }

                // The final command depends on which check failed: a missing database gets the
                // command ending in acgu, and a database whose version query returned false or
                // failed gets the command ending in acbf. Both include w.ac.w9 and TargetDBName.
                if (!found)
                {
                    using (var dbConnection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
                    {
                        try
                        {
                            System.Data.SqlClient.SqlCommand dbCommand = dbConnection.CreateCommand();
                            dbConnection.Open();
                            dbCommand.CommandText = (string)global::g.kk.abqg() + w.ac.w9 + (string)global::g.kk.abqh() + TargetDBName + (string)global::g.kk.acgu();
                            dbCommand.ExecuteNonQuery();
                        }
                        catch (Exception ex)
                        {
                            // An error in the final command is cleared and the method ends
                            // normally either way.
                            ProjectData.SetProjectError(ex);
                            ProjectData.ClearProjectError();
                        }

                        finally
                        {
                            dbConnection.Close();
                        }
                    }
                }
                else if (!foundversion)
                {
                    using (var dbConnection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
                    {
                        try
                        {
                            System.Data.SqlClient.SqlCommand dbCommand = dbConnection.CreateCommand();
                            dbConnection.Open();
                            dbCommand.CommandText = (string)global::g.kk.yyj() + w.ac.w9 + (string)global::g.kk.absj() + TargetDBName + (string)global::g.kk.acbf();
                            dbCommand.ExecuteNonQuery();
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            ProjectData.ClearProjectError();
                        }

                        finally
                        {
                            dbConnection.Close();
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Shares the first phase and final phase with InitializeDB but targets w.ac.X. Its repair
        /// phase works on TBL_BLOOD_EXAM_DATA: within each table id it groups rows by exam id and,
        /// where a group has more than one row, keeps one row and collects the acgb ids of the
        /// others.
        /// </summary>
        void InitializeDB_old()
        {
            var TargetDBName = w.ac.X;
            var found = false;
            var foundversion = false;
            using (var dbConnection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
            {
                System.Data.SqlClient.SqlCommand dbCommand = dbConnection.CreateCommand();
                dbConnection.Open();
                try
                {
                    dbCommand.CommandText = (string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa();
                    dbCommand.ExecuteNonQuery();
                    //変数に存在するデータベース名を返す。
                    List<string> databaselist = new List<string>();
                    dbCommand.CommandText = (string)global::g.kk.acdz();
                    System.Data.SqlClient.SqlDataReader dbaccount = dbCommand.ExecuteReader();
                    while (dbaccount.Read())
                    {
                        var DBName = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dbaccount[(string)global::g.kk.acea()]);
                        if (!databaselist.Contains(DBName))
                        {
                            databaselist.Add(DBName);
                        }
                    }
                    dbaccount.Close();
                    foreach (var item in databaselist)
                    {
                        if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(item, TargetDBName, false) == 0)
                        {
                            found = true;
                            break;
                        }
                    }
                    //基礎DBが存在する場合、バージョンチェックを行う。
                    if (found)
                    {
                        try
                        {
                            dbCommand.CommandText = (string)global::g.kk.aakb() + TargetDBName + (string)global::g.kk.yos() + global::w.ac.w9 + (string)global::g.kk.yqa();
                            var firstOrDefault = dbCommand.ExecuteScalar();
                            foundversion = Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(firstOrDefault);
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);

                            ProjectData.ClearProjectError();
                        }
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);

                    ProjectData.ClearProjectError();
                }

                finally
                {
                    dbConnection.Close();
                }
            }

            // As in InitializeDB, the repair and final phases run unless both flags are true.
            if (found & foundversion)
            {
            }
            else
            {
                var updateVersionList = new List<int>();
                // This read is not inside a try block, so an error here reaches the caller; the
                // using block disposes the adapter either way.
                using (var adapter = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.acfu() + global::w.ac.TBL_BLOOD_EXAM + (string)global::g.kk.yqa(), global::w.ac.ConnectionString1))
                {
                    var dt = new System.Data.DataTable();
                    adapter.Fill(dt);
                    int i = 0;
                    int loopTo = dt.Rows.Count - 1;
                    for (i = 0; i <= loopTo; i++)
                        updateVersionList.Add(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dt.Rows[i][(string)global::g.kk.acfv()]));
                }

                if (updateVersionList.Count > 0)
                {
                    var deleteTableidlist = new List<int>();
                    // The loop runs from 1 and reads index i - 1, so it covers every element from
                    // the first to the last.
                    for (int i = 1; i <= updateVersionList.Count; i += 1)
                    {
                        var tableid = updateVersionList[i - 1];
                        var filterData = new System.Data.DataTable();
                        // One query per table id; it is also outside any try block, so an error
                        // here ends the method with an exception.
                        var dataadapter = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.TBL_BLOOD_EXAM_DATA + (string)global::g.kk.acfw() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(tableid) + (string)global::g.kk.acfx(), global::w.ac.ConnectionString1);
                        dataadapter.Fill(filterData);
                        var IDList = new List<int>();
                        foreach (System.Data.DataRow dr in filterData.Rows)
                        {
                            var idValue = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[(string)global::g.kk.acfy()]);
                            // Collects each exam id once, in the order it first appears, so each
                            // group is checked only once.
                            if (!IDList.Contains(idValue))
                                IDList.Add(idValue);
                        }

                        foreach (int examid in IDList)
                        {
                            var rows = filterData.Select((string)global::g.kk.acfz() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(examid));
                            // Groups with a single row are kept as they are; only groups with two
                            // or more rows lose rows.
                            if (rows.Length > 1)
                            {
                                // The kept row is the first one whose acga column is neither null
                                // nor empty; if none has a value, updateIndex stays 0 and the
                                // first row is kept.
                                int updateIndex = 0;
                                int loopTo1 = rows.Length - 1;
                                for (int j = 0; j <= loopTo1; j++)
                                {
                                    // DBNull and an empty string count the same: both become ""
                                    // and do not pick a row.
                                    var endtime = !Microsoft.VisualBasic.Information.IsDBNull(rows[j][(string)global::g.kk.acga()]) ? Microsoft.VisualBasic.CompilerServices.Conversions.ToString(rows[j][(string)global::g.kk.acga()]) : "";
                                    if (!string.Equals(endtime, ""))
                                    {
                                        updateIndex = j;
                                        break;
                                    }
                                }

                                int loopTo2 = rows.Length - 1;
                                for (int j = 0; j <= loopTo2; j++)
                                {
                                    // Example: for acga values [null, "", "x", "y"], updateIndex
                                    // is 2, so the acgb ids of rows 0, 1 and 3 are collected.
                                    if (j != updateIndex)
                                        deleteTableidlist.Add(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(rows[j][(string)global::g.kk.acgb()]));
                                }
                            }
                        }
                    }

                    // When no group had more than one row, the list is empty and no statement is
                    // sent.
                    if (deleteTableidlist.Count > 0)
                    {
                        using (var connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
                        {
                            var command = connection.CreateCommand();
                            // Open and BeginTransaction run before the try block, so a failure
                            // there reaches the caller instead of being rolled back and cleared.
                            connection.Open();
                            command.Transaction = connection.BeginTransaction();
                            try
                            {
                                var sql = new System.Text.StringBuilder();
                                // Every collected id goes into one statement, joined with the zae
                                // separator in the same way as the id list in InitializeDB.
                                sql.Append((string)global::g.kk.yyl() + w.ac.TBL_BLOOD_EXAM_DATA);
                                sql.Append((string)global::g.kk.acgc());
                                int i = 0;
                                int loopTo3 = deleteTableidlist.Count - 1;
                                for (i = 0; i <= loopTo3; i++)
                                {
                                    sql.Append((i > 0 ? (string)global::g.kk.zae() : "") + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(deleteTableidlist[i]));
                                }

                                sql.Append((string)global::g.kk.ytg());
                                command.CommandText = sql.ToString();
                                command.ExecuteNonQuery();
                                // A single statement is committed, so either all collected rows
                                // are affected or none are.
                                command.Transaction.Commit();
                            }
                            catch (Exception ex)
                            {
                                ProjectData.SetProjectError(ex);
                                command.Transaction.Rollback();
                                ProjectData.ClearProjectError();
                                return;
                            }
                            finally
                            {
                                connection.Close();
                            }
                        }
                    }
                }

                if (!found)
                {
                    using (var dbConnection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
                    {
                        try
                        {
                            System.Data.SqlClient.SqlCommand dbCommand = dbConnection.CreateCommand();
                            dbConnection.Open();
                            // Same shape as the !found command in InitializeDB, except that the
                            // closing fragment is acbe instead of acgu.
                            dbCommand.CommandText = (string)global::g.kk.abqg() + w.ac.w9 + (string)global::g.kk.abqh() + TargetDBName + (string)global::g.kk.acbe();
                            dbCommand.ExecuteNonQuery();
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            ProjectData.ClearProjectError();
                        }

                        finally
                        {
                            dbConnection.Close();
                        }
                    }
                }
                else if (!foundversion)
                {
                    using (var dbConnection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
                    {
                        try
                        {
                            System.Data.SqlClient.SqlCommand dbCommand = dbConnection.CreateCommand();
                            dbConnection.Open();
                            // Same text as the !foundversion command in InitializeDB.
                            dbCommand.CommandText = (string)global::g.kk.yyj() + w.ac.w9 + (string)global::g.kk.absj() + TargetDBName + (string)global::g.kk.acbf();
                            dbCommand.ExecuteNonQuery();
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            ProjectData.ClearProjectError();
                        }

                        finally
                        {
                            dbConnection.Close();
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Copies a fixed set of values from a source key under w.ac.REG_PATH to Key1, but only
        /// when Key1 does not exist yet, and then deletes a subkey under the current user's hive.
        /// Any error stops the copy where it is, and values already written stay.
        /// </summary>
        void GetOtherVersionSetting()
        {
            try
            {
                // Key1 is REG_PATH, the fragment aber and w.ac.wk joined together.
                var Key1 = global::w.ac.REG_PATH + (string)global::g.kk.aber() + global::w.ac.wk;

                // Registry.GetValue returns null only when the key itself is missing; a missing
                // value name returns the "" default, so a non-null result means Key1 exists and
                // nothing is copied.
                object registryValue = Microsoft.Win32.Registry.GetValue(Key1, (string)global::g.kk.acfd(), "");
                if (registryValue != null)
                {
                }
                else
                {
                    var srcKey = global::w.ac.REG_PATH + (string)global::g.kk.acfe();
                    registryValue = Microsoft.Win32.Registry.GetValue(srcKey, (string)global::g.kk.acfd(), "");
                    // If the source key is missing too, there is nothing to copy and the method
                    // ends.
                    if (registryValue != null)
                    {
                        var propName = "";
                        var value_Renamed = "";
                        propName = (string)global::g.kk.acff();
                        registryValue = Microsoft.Win32.Registry.GetValue(srcKey, propName, "");
                        value_Renamed = registryValue != null ? Microsoft.VisualBasic.CompilerServices.Conversions.ToString(registryValue) : "";
                        // SetValue creates Key1 if it does not exist, so after the first copy a
                        // later run finds Key1 and skips this block.
                        Microsoft.Win32.Registry.SetValue(Key1, propName, value_Renamed);
                        propName = (string)global::g.kk.acfg();
                        registryValue = Microsoft.Win32.Registry.GetValue(srcKey, propName, "");
                        // A missing name in the existing source key comes back as the "" default,
                        // so the destination gets an empty string rather than no value.
                        value_Renamed = registryValue != null ? Microsoft.VisualBasic.CompilerServices.Conversions.ToString(registryValue) : "";
                        Microsoft.Win32.Registry.SetValue(Key1, propName, value_Renamed);
                        propName = (string)global::g.kk.acfh();
                        registryValue = Microsoft.Win32.Registry.GetValue(srcKey, propName, "");
                        value_Renamed = registryValue != null ? Microsoft.VisualBasic.CompilerServices.Conversions.ToString(registryValue) : "";
                        Microsoft.Win32.Registry.SetValue(Key1, propName, value_Renamed);
                        propName = (string)global::g.kk.acfi();
                        registryValue = Microsoft.Win32.Registry.GetValue(srcKey, propName, "");
                        // Because the source key exists, a missing acfi value still comes back as
                        // "" and not null, so in practice this value is also written.
                        if (registryValue != null)
                        {
                            value_Renamed = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(registryValue);
                            Microsoft.Win32.Registry.SetValue(Key1, propName, value_Renamed);
                        }

                        // acfd is copied too; this is the value whose lookup in Key1 decides
                        // whether the copy runs.
                        propName = (string)global::g.kk.acfd();
                        registryValue = Microsoft.Win32.Registry.GetValue(srcKey, propName, "");
                        value_Renamed = registryValue != null ? Microsoft.VisualBasic.CompilerServices.Conversions.ToString(registryValue) : "";
                        Microsoft.Win32.Registry.SetValue(Key1, propName, value_Renamed);
                        propName = (string)global::g.kk.acfj();
                        registryValue = Microsoft.Win32.Registry.GetValue(srcKey, propName, "");
                        value_Renamed = registryValue != null ? Microsoft.VisualBasic.CompilerServices.Conversions.ToString(registryValue) : "";
                        Microsoft.Win32.Registry.SetValue(Key1, propName, value_Renamed);
                        // The subkey is deleted only after all values are copied. DeleteSubKey
                        // throws if the subkey is missing or has child subkeys, and the catch
                        // below clears that error.
                        global::EvviZo.My.MyProject.Computer.Registry.CurrentUser.DeleteSubKey((string)global::g.kk.acfk());
                    }
                }
            }
            catch (Exception ex)
            {
                // An error at any step ends the copy silently; values already written to Key1
                // stay, and because Key1 now exists, the next run skips the copy.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }
    }
}
