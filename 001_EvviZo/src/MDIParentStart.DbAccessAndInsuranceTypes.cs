/*
 * Three entry methods each run two scalar probe queries on ConnectionString1, and the results
 * become two flags. When either flag is false, the method runs a step on ConnectionString2 and
 * then one follow-up statement on ConnectionString1, chosen by which flag failed. The entry
 * methods differ in the ac value they splice into their queries and in that middle step: an inline
 * statement on MST_GENERAL, a call to UpdateGeneralMaster, or a date-gated statement on
 * MST_INS_PLAN followed by a transactional correction. That correction passes one
 * transaction-bound SqlCommand through CorrectInsurancePlanTypes, LinkInsuranceTypes or
 * ResetInsuranceTypes, and UpdateInsurancePlanRows. Those helpers rethrow their errors so the
 * caller can skip the commit, while the entry methods swallow every exception they catch.
 */
#pragma warning disable IDE0017

using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using w;
using static g.kk;

namespace EvviZo
{
    public partial class MDIParentStart : global::System.Windows.Forms.Form
    {
        /// <summary>
        /// サーバーDBへの接続問題を解消するために追加
        /// </summary>
        private void FixServerDbAccess()
        {
            // ebma is spliced into both probe queries and into both follow-up statements, so all
            // of them concern the same value.
            var ebma = ac.D;
            // Both flags start false, so a failure anywhere in the probe leaves them false and
            // sends control into the repair branch below.
            bool bool1 = false;
            bool bool2 = false;
            //ドメイン許可のユーザーが参照できるか調べる
            try
            {
                using (var hlr = new SqlConnection(ac.ConnectionString1))
                {
                    hlr.Open();
                    var cmd = hlr.CreateCommand();
                    // This statement runs first on the open connection, and the two scalar queries
                    // below reuse the same command and connection, so they run after it has taken
                    // effect.
                    cmd.CommandText = abqo() + ac.d + yqa();
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = acbc() + ebma + acbd();
                    // Only a DBNull result makes bool1 false. Information.IsDBNull returns false
                    // for a null reference, so a query that returns no rows (ExecuteScalar gives
                    // null) also counts as true.
                    if (Information.IsDBNull(cmd.ExecuteScalar()))
                    {
                        bool1 = false;
                    }
                    else
                    {
                        bool1 = true;
                    }
                    if (bool1)
                    {
                        try
                        {
                            // The second probe runs only after the first found a value. It
                            // combines ebma with ac.w9, and its scalar becomes bool2.
                            cmd.CommandText = aakb() + ebma + yos() + ac.w9 + yqa();
                            // If the conversion throws, the inner catch leaves bool2 false while
                            // bool1 stays true, which later selects the else-if branch.
                            bool2 = Conversions.ToBoolean(cmd.ExecuteScalar());
                        }
                        catch (Exception ex)
                        {
                            // SetProjectError followed by ClearProjectError records and then
                            // clears the Visual Basic error state, so the exception is dropped and
                            // execution continues with the flags as they stand.
                            ProjectData.SetProjectError(ex);
                            Exception e = ex;
                            ProjectData.ClearProjectError();
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // A failure to connect, or in the first probe, lands here with both flags false,
                // which later selects the bool1-false branch.
                ProjectData.SetProjectError(ex);
                Exception e = ex;
                ProjectData.ClearProjectError();
            }

            // Nothing more runs when both probes succeeded. For example, bool1 true with bool2
            // false runs the ConnectionString2 step and then the else-if statement.
            if (!(bool1 && bool2))
            {
                try
                {
                    // The ConnectionString2 step is a precondition: if it throws, the catch
                    // returns and neither ConnectionString1 statement runs.
                    using (var ssak = new SqlConnection(ac.ConnectionString2))
                    {
                        ssak.Open();
                        var cmd = ssak.CreateCommand();
                        cmd.CommandText = yyj() + ac.MST_GENERAL + accn();
                        cmd.ExecuteNonQuery();
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception e = ex;
                    ProjectData.ClearProjectError();
                    return;
                }

                // Exactly one follow-up runs. bool1 false selects this statement, and bool1 true
                // with bool2 false selects the one below.
                if (!bool1)
                {
                    try
                    {
                        using (var csif = new SqlConnection(ac.ConnectionString1))
                        {
                            // CreateCommand does not need an open connection, so creating the
                            // command before Open works here.
                            var cmd = csif.CreateCommand();
                            csif.Open();
                            // Both follow-up statements splice ac.w9 and ebma into their text, the
                            // same pair the bool2 probe uses.
                            cmd.CommandText = abqg() + ac.w9 + abqh() + ebma + acbe();
                            cmd.ExecuteNonQuery();
                        }
                    }
                    catch (Exception ex)
                    {
                        // Errors here are dropped and the method ends without another attempt.
                        ProjectData.SetProjectError(ex);
                        Exception e = ex;
                        ProjectData.ClearProjectError();
                    }
                }
                else if (!bool2)
                {
                    try
                    {
                        using (var SESOURCE = new SqlConnection(ac.ConnectionString1))
                        {
                            var cmd = SESOURCE.CreateCommand();
                            SESOURCE.Open();
                            cmd.CommandText = yyj() + ac.w9 + absj() + ebma + acbf();
                            cmd.ExecuteNonQuery();
                        }
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        Exception e = ex;
                        ProjectData.ClearProjectError();
                    }
                }
            }
        }

        /// <summary>
        /// サーバーDBへの接続問題を解消するために追加
        /// </summary>
        private void FixServerDbAccess2()
        {
            // Same check-and-grant sequence as FixServerDbAccess, applied to ac.R. The schema step is delegated
            // to UpdateGeneralMaster.
            var ebma = ac.R;

            bool bool1 = false;
            bool bool2 = false;


            //ドメイン許可のユーザーが参照できるか調べる
            using (var pbypCount = new SqlConnection(ac.ConnectionString1))
            {
                // Here the try sits inside the using block, so it covers CreateCommand, Open and
                // the queries, but not the construction of the connection.
                try
                {
                    SqlCommand cmd = pbypCount.CreateCommand();
                    pbypCount.Open();
                    cmd.CommandText = abqo() + ac.d + yqa();
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = acbc() + ebma + acbd();
                    if (Information.IsDBNull(cmd.ExecuteScalar()))
                    {
                        bool1 = false;
                    }
                    else
                    {
                        bool1 = true;
                    }
                    if(bool1)
                    {
                        try
                        {
                            cmd.CommandText = aakb() + ebma + yos() + ac.w9 + yqa();
                            bool2 = Conversions.ToBoolean(cmd.ExecuteScalar());
                        }
                        catch(Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            Exception e = ex;
                            ProjectData.ClearProjectError();
                        }
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception e = ex;
                    ProjectData.ClearProjectError();

                }
            }

            // The branch rule matches FixServerDbAccess: both flags true ends the method,
            // otherwise the ConnectionString2 step runs first.
            if (!(bool1 && bool2))
            {
                try
                {
                    using (var csif = new SqlConnection(ac.ConnectionString2))
                    {
                        csif.Open();
                        SqlCommand cmd = csif.CreateCommand();
                        // An exception from UpdateGeneralMaster aborts the grant steps through the return in the
                        // catch below.
                        UpdateGeneralMaster(cmd);
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception e = ex;
                    ProjectData.ClearProjectError();
                    return;
                }

                // As in FixServerDbAccess, bool1 false selects this statement, and bool1 true with
                // bool2 false selects the next one.
                if (!bool1)
                {
                    try
                    {
                        using (var SESOURCE = new SqlConnection(ac.ConnectionString1))
                        {
                            var cmd = SESOURCE.CreateCommand();
                            SESOURCE.Open();
                            cmd.CommandText = abqg() + ac.w9 + abqh() + ebma + acbe();
                            cmd.ExecuteNonQuery();
                        }
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        Exception e = ex;
                        ProjectData.ClearProjectError();
                    }
                }
                else if (!bool2)
                {
                    try
                    {
                        using (var csif = new SqlConnection(ac.ConnectionString1))
                        {
                            var cmd = csif.CreateCommand();
                            csif.Open();
                            cmd.CommandText = yyj() + ac.w9 + absj() + ebma + acbf();
                            cmd.ExecuteNonQuery();
                        }
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        Exception e = ex;
                        ProjectData.ClearProjectError();
                    }
                }
            }
        }
        /// <summary>
        /// 本来はプログラムの中に入れたくないのだが・・・実施、呼び出し元の辛さ。
        /// </summary>
        private void RunInsurancePlanTypeCorrection()
        {
            // Whole days from the date in NdConfigName to today. A date still in the future gives a
            // negative count, so nothing runs before that day. For example, a date 10 days ahead
            // gives -10 and the method returns; on the date itself the count is 0 and the
            // migration proceeds.
            long lw = DateAndTime.DateDiff(DateInterval.Day,
                Conversions.ToDate(MDIParentStart.NdConfigName), DateAndTime.Today, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1);
            // Conversions.ToDate throws when NdConfigName cannot be read as a date, and no try
            // surrounds it, so that exception leaves the method before any connection opens.
            if (lw < 0L)
                return;
            // Same check sequence as FixServerDbAccess, applied to ac.nz.
            string ebma = ac.nz;
            // The flags start false and keep the same meaning as in FixServerDbAccess, so a failed
            // probe leads into the correction.
            bool bool1 = false;
            bool bool2 = false;
            using (var pbypCount = new SqlConnection(ac.ConnectionString1))
            {
                try
                {
                    SqlCommand cmd = pbypCount.CreateCommand();
                    pbypCount.Open();
                    cmd.CommandText = abqo() + ac.d + yqa();
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = acbc() + ebma + acbd();
                    if (Information.IsDBNull(cmd.ExecuteScalar()))
                    {
                        bool1 = false;
                    }
                    else
                    {
                        bool1 = true;
                    }
                    if (bool1)
                    {
                        try
                        {
                            cmd.CommandText = aakb() + ebma + yos() + ac.w9 + yqa();
                            bool2 = Conversions.ToBoolean(cmd.ExecuteScalar());
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            Exception e = ex;
                            ProjectData.ClearProjectError();
                        }
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception e = ex;
                    ProjectData.ClearProjectError();
                }
            }
            // With & both operands are evaluated, which gives the same result as && for two bools.
            // The method stops when both probes succeeded.
            if (bool1 & bool2)
                return;
            try
            {
                // This MST_INS_PLAN statement runs on its own connection and is not part of the
                // transaction opened below, so a later failure in the correction does not roll it
                // back.
                using (var csif = new SqlConnection(ac.ConnectionString2))
                {
                csif.Open();
                SqlCommand cmd = csif.CreateCommand();
                cmd.CommandText = yyj() + ac.MST_INS_PLAN + accm();
                cmd.ExecuteNonQuery();
                }
                using (var csif = new SqlConnection(ac.ConnectionString2))
                {
                    csif.Open();
                    SqlCommand cmd = csif.CreateCommand();
                    // SqlCommand will not execute on a connection with a pending local transaction
                    // unless the command carries it. Every statement in CorrectInsurancePlanTypes
                    // and its helpers runs through this one command.
                    cmd.Transaction = csif.BeginTransaction();
                    CorrectInsurancePlanTypes(cmd);
                    // Commit is reached only when the whole correction chain returns normally. A
                    // rethrown exception jumps to the catch, the commit is skipped, and the
                    // uncommitted work is rolled back when the connection is disposed.
                    cmd.Transaction.Commit();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception e = ex;
                ProjectData.ClearProjectError();
                // Returning here means the ConnectionString1 follow-ups run only after the
                // correction has committed.
                return;
            }
            
            // As in the other entry methods, bool1 false selects this statement and bool1 true
            // with bool2 false selects the next one.
            if (!bool1)
            {
                try
                {
                    using (var SESOURCE = new SqlConnection(ac.ConnectionString1))
                    {
                    var cmd = SESOURCE.CreateCommand();
                    SESOURCE.Open();
                    cmd.CommandText = abqg() + ac.w9 + abqh() + ebma + acbe();
                    cmd.ExecuteNonQuery();
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception e = ex;
                    ProjectData.ClearProjectError();
                }
            }
            else if (!bool2)
            {
                try
                {
                    using (var csif = new SqlConnection(ac.ConnectionString1))
                    {
                        var cmd = csif.CreateCommand();
                        csif.Open();
                        cmd.CommandText = yyj() + ac.w9 + absj() + ebma + acbf();
                        cmd.ExecuteNonQuery();
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception e = ex;
                    ProjectData.ClearProjectError();
                }
            }
        }
        /// <summary>
        /// 保険種別の時点修正
        /// </summary>
        private void CorrectInsurancePlanTypes(SqlCommand SESOURCE)
        {
            try
            {
                // lst collects the distinct values of the aaho() column, except 3, in first-seen
                // order. For example, rows holding 1, 3, 2, 1 give [1, 2].
                System.Collections.Generic.List<int> lst = new System.Collections.Generic.List<int>();
                var ht = new DataTable();
                SESOURCE.CommandText = ypv() + ac.MST_INS_PLAN + acci();
                ht.Load(SESOURCE.ExecuteReader());
                foreach (DataRow dr in ht.Rows)
                {
                    int num = Conversions.ToInteger(dr[(string)aaho()]);
                    if (num != 3 && !lst.Contains(num))
                    {
                        lst.Add(num);
                    }
                }

                // Only the first collected value is used, so [1, 2] gives num 1. With no rows, or
                // only 3s, both the link and the reset are skipped, while UpdateInsurancePlanRows
                // and the final MST_INS statement still run.
                if (lst.Count > 0)
                {
                    int num = lst[0];
                    var dt1 = new DataTable();
                    // dt1 reads MST_INS together with MST_INS_PLAN. Whether it has any rows
                    // decides between linking and resetting.
                    SESOURCE.CommandText = ypv() + ac.MST_INS + accj() + ac.MST_INS_PLAN + acck();
                    dt1.Load(SESOURCE.ExecuteReader());

                    if (dt1.Rows.Count > 0)
                    {
                        LinkInsuranceTypes(SESOURCE, num, dt1);
                    }
                    else
                    {
                        ResetInsuranceTypes(SESOURCE, num);
                    }
                }

                // This runs whichever branch was taken above, on the same transaction-bound
                // command.
                UpdateInsurancePlanRows(SESOURCE);

                SESOURCE.CommandText = yyj() + ac.MST_INS + accl();
                SESOURCE.ExecuteNonQuery();
            }
            catch (Exception ex)
            {
                // Only the message is carried into a plain Exception. The original is not attached
                // as InnerException, so callers see neither its type nor its stack trace.
                ProjectData.SetProjectError(ex);
                Exception e = ex;
                throw new Exception(e.Message);
            }
        }

        /// <summary>
        /// 種別を紐づくように修正
        /// </summary>
        private void LinkInsuranceTypes(SqlCommand SESOURCE, int num, DataTable dt1)
        {
            try
            {
                // ResetInsuranceTypes begins with this same statement. It runs on its own before
                // the list statement is built.
                SESOURCE.CommandText = yyj() + ac.MST_INS_PLAN + acca();
                SESOURCE.ExecuteNonQuery();
                // The list statement starts with a fragment carrying num, and accd() then opens
                // the list that the loop fills.
                SESOURCE.CommandText = yyj() + ac.MST_INS_PLAN + accc() + Conversions.ToString(num);
                SESOURCE.CommandText = SESOURCE.CommandText + accd();
                // The caller passes dt1 only when it has at least one row, so last is at least 0.
                // Checked arithmetic raises OverflowException instead of wrapping.
                int last = checked(dt1.Rows.Count - 1);
                for (int i = 0; i <= last; i = checked(i + 1))
                {
                    DataRow dataRow = dt1.Rows[i];
                    string text = Conversions.ToString(dataRow[(string)acbj()]);
                    // Each acbj() value is wrapped in ydw() on both sides, and from the second
                    // item on zae() goes before it. Rows A, B and C give ydw A ydw, then zae ydw B
                    // ydw, then zae ydw C ydw.
                    SESOURCE.CommandText = SESOURCE.CommandText +
                        (i != 0 ? zae() : "") +
                        ydw() +
                        text +
                        ydw();
                }
                // ytg() closes the list before the statement executes.
                SESOURCE.CommandText = SESOURCE.CommandText + ytg();
                SESOURCE.ExecuteNonQuery();
                // text2 is spliced into the SQL and is also used as a column name on dt2 rows, so
                // the MST_RYOKIN result must have a column named by yze() followed by num.
                var text2 = yze() + Conversions.ToString(num);
                var dt2 = new DataTable();
                SESOURCE.CommandText = ypv() + ac.MST_RYOKIN + yqa();
                dt2.Load(SESOURCE.ExecuteReader());
                var stringBuilder = new StringBuilder();
                // Each dt2 row adds one statement to a single batch, which executes once after the
                // loop.
                foreach (DataRow dataRow in dt2.Rows)
                {
                    stringBuilder.Append(yyj() + ac.MST_RYOKIN);
                    // A false accf() value appends ylh() and a true one appends zaf(). The row's
                    // text2 column makes the same choice for the part after accg().
                    stringBuilder.Append(
                        absj() + 
                        text2 + acce() + 
                        (!Conversions.ToBoolean(dataRow[(string)accf()]) ? 
                        ylh() : 
                        zaf())
                        );
                    stringBuilder.Append(
                        (string)accg() + 
                        (!Conversions.ToBoolean(dataRow[text2]) ? 
                        ylh() : 
                        zaf()));
                    // The ysq() value is converted to an integer before being turned back into
                    // text, so a non-numeric value throws here and aborts the transaction.
                    stringBuilder.Append(acch() + Conversions.ToString(Conversions.ToInteger(dataRow[(string)ysq()])));
                    stringBuilder.Append(yqa());
                }
                SESOURCE.CommandText = stringBuilder.ToString();
                SESOURCE.ExecuteNonQuery();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception e = ex;
                throw new Exception(e.Message);
            }
        }
        /// <summary>
        /// Used when dt1 has no rows. It runs the same first MST_INS_PLAN statement as
        /// LinkInsuranceTypes, then one MST_RYOKIN statement built around the column name yze()
        /// followed by num. Its errors rethrow with the message only.
        /// </summary>
        private void ResetInsuranceTypes(SqlCommand SESOURCE, int num)
        {
            try
            {
                SESOURCE.CommandText = yyj() + ac.MST_INS_PLAN + acca();
                SESOURCE.ExecuteNonQuery();
                var text = yze() + Conversions.ToString(num);
                SESOURCE.CommandText = yyj() + ac.MST_RYOKIN + accb() + text + yqa();
                SESOURCE.ExecuteNonQuery();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception e = ex;
                throw new Exception(e.Message);
            }
        }
        /// <summary>
        /// Rewrites three MST_INS_PLAN rows, each built from a row of the acbq() result, as one
        /// batch, then runs one MST_RYOKIN statement.
        /// </summary>
        private void UpdateInsurancePlanRows(SqlCommand SESOURCE)
        {
            try
            {
                var dt = new DataTable();
                SESOURCE.CommandText = ypv() + ac.MST_INS_PLAN + acbq();
                dt.Load(SESOURCE.ExecuteReader());
                StringBuilder stringBuilder = new StringBuilder();
                // Each pair holds a DataTable.Select filter and the fragment that ends the
                // statement built from the matching row.
                var selections = new[]
                {
                    new[] { (string)acbr(), (string)acbu() },
                    new[] { (string)acbv(), (string)acbw() },
                    new[] { (string)acbx(), (string)acby() },
                };
                foreach (var selection in selections)
                {
                    // When a filter matches no row, [0] throws IndexOutOfRangeException, and the
                    // caller skips its commit. When several rows match, only the first is used.
                    DataRow dataRow = dt.Select(selection[0])[0];
                    stringBuilder.Append(yyj() + ac.MST_INS_PLAN + absj());
                    // The aahg(), acaq(), acas() and aaij() column values are converted to text
                    // and spliced into the statement between fixed fragments.
                    stringBuilder.Append(acan() + Conversions.ToString(dataRow[(string)aahg()]) + acbs());
                    stringBuilder.Append(acao());
                    stringBuilder.Append(acae());
                    stringBuilder.Append(acaf());
                    stringBuilder.Append(acag());
                    stringBuilder.Append(acap() + Conversions.ToString(dataRow[(string)acaq()]));
                    stringBuilder.Append(acar() + Conversions.ToString(dataRow[(string)acas()]));
                    stringBuilder.Append(acat() + Conversions.ToString(dataRow[(string)aaij()]));
                    stringBuilder.Append(acbt());
                    stringBuilder.Append(selection[1]);
                    stringBuilder.Append(yqa());
                }
                // All three statements run in one ExecuteNonQuery call inside the caller's
                // transaction.
                SESOURCE.CommandText = stringBuilder.ToString();
                SESOURCE.ExecuteNonQuery();
                // This MST_RYOKIN statement runs only after the batch above succeeded.
                SESOURCE.CommandText = yyj() + ac.MST_RYOKIN + acbz();
                SESOURCE.ExecuteNonQuery();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception e = ex;
                throw new Exception(e.Message);
            }
        }
    }
}
#pragma warning restore IDE0017
