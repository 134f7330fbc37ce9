/*
 * Runs a series of database adjustments through a SqlCommand supplied by the caller, with every
 * SQL text built by joining strings from g.kk and names held in w.ac. Most methods share one
 * shape: run an opening statement built around w.ac.d or w.ac.y, run a scalar lookup for a table
 * and key name, and run a follow-up statement only when that lookup returns DBNull. A few methods
 * go further: they copy rows, rewrite values or embed a value from w.EtcFunction.GetRegValue.
 * Every statement goes through the same command object, so statements run one after another on
 * whatever connection and transaction the caller attached.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class MDIParentStart : System.Windows.Forms.Form
    {
        /// <summary>
        /// Opens with the w.ac.d statement, then looks up key acnh on table w.ac.i and runs the
        /// acni follow-up only when the lookup returns DBNull. Information.IsDBNull is false for a
        /// null result, so a lookup that returns no row at all skips the follow-up, just as a real
        /// value does.
        /// </summary>
        private static void xed(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                // Each method here opens with this statement, built around either w.ac.d or
                // w.ac.y, and the later statements on the same command run only after it has
                // completed.
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string tableName = global::w.ac.i;
                string keyName = (string)global::g.kk.acnh();
                @as.CommandText = (string)global::g.kk.abqd() + tableName + (string)global::g.kk.abqe() + keyName + (string)global::g.kk.abqf();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    @as.CommandText = (string)global::g.kk.abqg() + tableName + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.acni();
                    @as.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                // SetProjectError records the error for Visual Basic's Err object. The rethrow
                // then builds a new plain Exception from the message alone, so callers get neither
                // the original exception type nor its stack trace, and nothing is attached as
                // InnerException.
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Looks up key acnd on w.ac.TBL_NYO_EXAM and branches three ways on the scalar. DBNull
        /// shows a message box naming the key and executes nothing. Text equal to kk.ylh() triggers
        /// the follow-up statement. Any other value, or a null result when the lookup finds no row,
        /// leaves the data unchanged.
        /// </summary>
        private static void UpdateNyoExamColumn(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string keyName = (string)global::g.kk.acnd();
                @as.CommandText = (string)global::g.kk.abqd() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.acne() + keyName + (string)global::g.kk.acbd();
                object obj = @as.ExecuteScalar();
                if (Information.IsDBNull(obj))
                {
                    // The message box blocks until the user closes it, and the method then returns
                    // normally without throwing, so the caller continues with its next step.
                    MessageBox.Show(keyName + (string)global::g.kk.acnf());
                }
                else if (Operators.CompareString(Conversions.ToString(obj), (string)global::g.kk.ylh(), false) == 0)
                {
                    // CompareString with false is a binary, case-sensitive comparison, so only an
                    // exact match of kk.ylh() reaches this point; Conversions.ToString first turns
                    // the scalar, which may be numeric, into text.
                    @as.CommandText = (string)global::g.kk.abqg() + global::w.ac.TBL_NYO_EXAM + (string)global::g.kk.acmj() + keyName + (string)global::g.kk.acng();
                    @as.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// The lookup here is built only from the table name w.ac.TBL_CUSTDATA and acmz, with no
        /// key inserted. When it returns DBNull, the loop makes four passes and each pass executes
        /// three statements, ending in acna, acnb and acnc, for the key prefix plus the counter:
        /// twelve statements in all.
        /// </summary>
        private static void AddCustDataColumns(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string tableName = global::w.ac.TBL_CUSTDATA;
                @as.CommandText = (string)global::g.kk.abqd() + tableName + (string)global::g.kk.acmz();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    string keyPrefix = (string)global::g.kk.abfe();
                    // The start value 5 and the bound 8 at the foot of the loop fix the range.
                    // Pass one uses key abfe()+"5", and after the pass for 8 the counter becomes 9
                    // and the do-while exits.
                    int counter = 5;
                    do
                    {
                        string keyName = keyPrefix + Conversions.ToString(counter);
                        @as.CommandText = (string)global::g.kk.abqg() + tableName + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.acna();
                        @as.ExecuteNonQuery();
                        @as.CommandText = (string)global::g.kk.abqg() + tableName + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.acnb();
                        @as.ExecuteNonQuery();
                        @as.CommandText = (string)global::g.kk.abqg() + tableName + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.acnc();
                        @as.ExecuteNonQuery();
                        counter = checked(counter + 1);
                    }
                    while (counter <= 8);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// When the lookup for key aaaj on w.ac.MST_ND returns DBNull, three statements run in
        /// order: one for key aaaj, one for key aaai, and one that embeds a setting value. If the
        /// lookup returns anything else, none of the three run, and that includes the settings
        /// write.
        /// </summary>
        private void AddNdMasterColumns(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.y + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string keyName = (string)global::g.kk.aaaj();
                @as.CommandText = (string)global::g.kk.abqd() + global::w.ac.MST_ND + (string)global::g.kk.abqe() + keyName + (string)global::g.kk.abqf();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    @as.CommandText = (string)global::g.kk.abqg() + global::w.ac.MST_ND + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.acmu();
                    @as.ExecuteNonQuery();
                    // keyName is reused for the second key, so the statement below uses aaai and
                    // not aaaj.
                    keyName = (string)global::g.kk.aaai();
                    @as.CommandText = (string)global::g.kk.abqg() + global::w.ac.MST_ND + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.acmv();
                    @as.ExecuteNonQuery();
                    // The third argument, kk.aahl(), is also the fallback value chosen below, and
                    // it is one of the accepted values.
                    string regValue = global::w.EtcFunction.GetRegValue((string)global::g.kk.aanp(), (string)global::g.kk.aagr(), (string)global::g.kk.aahl());
                    string target = regValue;
                    // Only seven exact, case-sensitive values pass this test. Anything else,
                    // including a value that differs only in case, is replaced by kk.aahl(), so
                    // the statement below always embeds one of those seven strings.
                    if (!(Operators.CompareString(target, (string)global::g.kk.zpw(), false) == 0
                        || Operators.CompareString(target, (string)global::g.kk.zsx(), false) == 0
                        || Operators.CompareString(target, (string)global::g.kk.zuz(), false) == 0
                        || Operators.CompareString(target, (string)global::g.kk.zsq(), false) == 0
                        || Operators.CompareString(target, (string)global::g.kk.aahl(), false) == 0
                        || Operators.CompareString(target, (string)global::g.kk.acmw(), false) == 0
                        || Operators.CompareString(target, (string)global::g.kk.acmx(), false) == 0))
                    {
                        regValue = (string)global::g.kk.aahl();
                    }
                    // The chosen value is joined into the command text between acmy and yqa, so it
                    // becomes literal text inside the statement rather than a parameter.
                    @as.CommandText = (string)global::g.kk.yyj() + global::w.ac.MST_ND + (string)global::g.kk.acmy() + regValue + (string)global::g.kk.yqa();
                    @as.ExecuteNonQuery();
                }
            }
            catch (Exception any)
            {
                ProjectData.SetProjectError(any);
                Exception any1 = any;
                throw new Exception(any1.Message);
            }
        }

        /// <summary>
        /// Works on table w.ac.we in two phases. First comes the usual lookup on key acml, with the
        /// acmm follow-up run only on DBNull. Then, whatever the lookup returned, it loads every
        /// row of the ypv query into a DataTable and, when there are at most seven rows, executes
        /// one statement per row built from four of that row's fields.
        /// </summary>
        private void wc(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.y + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string keyName = (string)global::g.kk.acml();
                @as.CommandText = (string)global::g.kk.abqd() + global::w.ac.we + (string)global::g.kk.abqe() + keyName + (string)global::g.kk.abqf();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    @as.CommandText = (string)global::g.kk.abqg() + global::w.ac.we + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.acmm();
                    @as.ExecuteNonQuery();
                }
                var dt = new DataTable();
                try
                {
                    @as.CommandText = (string)global::g.kk.ypv() + global::w.ac.we + (string)global::g.kk.yqa();
                    dt.Load(@as.ExecuteReader());
                    // Only row counts 0 to 7 get in. With 0 rows, lastIndex is -1 and the loop
                    // makes no passes; with eight or more rows, nothing is written at all.
                    if (dt.Rows.Count <= 7)
                    {
                        int lastIndex = checked(dt.Rows.Count - 1);
                        for (int rowIndex = 0; rowIndex <= lastIndex; rowIndex = checked(rowIndex + 1))
                        {
                            DataRow row = dt.Rows[rowIndex];
                            // Each statement is built fresh from a fixed head made of zej, the
                            // table name and acmn to acmr. Then come the row's acms field as an
                            // integer, aadi as text between zfi and ydw, aadh as an integer after
                            // ypo, aadg as text between zfi and ydw, and finally the closing
                            // pieces acmt and ytg.
                            System.Text.StringBuilder sb = new System.Text.StringBuilder();
                            sb.Append((string)global::g.kk.zej() + global::w.ac.we);
                            sb.Append((string)global::g.kk.acmn());
                            sb.Append((string)global::g.kk.acmo());
                            sb.Append((string)global::g.kk.acmp());
                            sb.Append((string)global::g.kk.acmq());
                            sb.Append((string)global::g.kk.acmr());
                            sb.Append((string)global::g.kk.zfh());
                            // Conversions.ToInteger throws on a DBNull or non-numeric field. That
                            // abandons the remaining rows, and the outer catch rethrows the error
                            // as a plain Exception.
                            sb.Append("" + Conversions.ToString(Conversions.ToInteger(row[(string)global::g.kk.acms()])));
                            sb.Append((string)global::g.kk.zfi() + Conversions.ToString(row[(string)global::g.kk.aadi()]) + (string)global::g.kk.ydw());
                            sb.Append((string)global::g.kk.ypo() + Conversions.ToString(Conversions.ToInteger(row[(string)global::g.kk.aadh()])));
                            sb.Append((string)global::g.kk.zfi() + Conversions.ToString(row[(string)global::g.kk.aadg()]) + (string)global::g.kk.ydw());
                            sb.Append((string)global::g.kk.acmt());
                            sb.Append((string)global::g.kk.ytg());
                            @as.CommandText = sb.ToString();
                            @as.ExecuteNonQuery();
                        }
                    }
                }
                finally
                {
                    if (dt != null)
                    {
                        ((IDisposable)dt).Dispose();
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Reads fields acma, acmb and acmc from every row of the aclz query on TBL_BLOOD_EXAM and
        /// joins each row into one string with separator ypl. It then walks those strings, and for
        /// each one whose first field equals acmd and whose second equals acme, it looks up a value
        /// and runs up to two statements. Failures in that per-entry work are swallowed so the walk
        /// continues; failures while building the list are rethrown.
        /// </summary>
        private void UpdateBloodExamColumn(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                @as.CommandText = (string)global::g.kk.aclz() + global::w.ac.TBL_BLOOD_EXAM + (string)global::g.kk.aapp();
                var setlist = new List<string>();
                // The rows are copied into setlist and the reader is closed before any further
                // command runs. On a SqlClient connection, a command cannot start while a data
                // reader is still open on it unless multiple active result sets are enabled.
                System.Data.SqlClient.SqlDataReader dr = @as.ExecuteReader();
                try
                {
                    while (dr.Read())
                    {
                        setlist.Add(Conversions.ToString(dr[(string)global::g.kk.acma()]) + (string)global::g.kk.ypl()
                                    + Conversions.ToString(dr[(string)global::g.kk.acmb()]) + (string)global::g.kk.ypl()
                                    + Conversions.ToString(dr[(string)global::g.kk.acmc()]));
                    }
                    dr.Close();
                }
                finally
                {
                    if (dr != null)
                    {
                        ((IDisposable)dr).Dispose();
                    }
                }
                // Each joined string holds two separators, so str has at least three elements and
                // indexes 0 and 1 are always in range. A field that itself contains ypl adds
                // elements and shifts the later fields, which can make the entry fail the match.
                foreach (string set in setlist)
                {
                    string[] str = Strings.Split(set, (string)global::g.kk.ypl());
                    // examCode is the same constant on every pass, so if several rows match, the
                    // lookup and both statements below run once for each matching row.
                    string examCode = (string)global::g.kk.acmd();
                    if (Operators.CompareString(str[0], examCode, false) == 0
                        && Operators.CompareString(str[1], (string)global::g.kk.acme(), false) == 0)
                    {
                        try
                        {
                            string foundValue = "";
                            @as.CommandText = (string)global::g.kk.acmf() + examCode + (string)global::g.kk.acmg();
                            System.Data.SqlClient.SqlDataReader dr1 = @as.ExecuteReader();
                            try
                            {
                                // When the query returns several rows, foundValue ends up holding
                                // the last row's acmh value. A DBNull field becomes "", and an
                                // empty result also leaves foundValue as "".
                                while (dr1.Read())
                                {
                                    string value;
                                    if (!Information.IsDBNull(dr1[(string)global::g.kk.acmh()]))
                                    {
                                        value = Conversions.ToString(dr1[(string)global::g.kk.acmh()]);
                                    }
                                    else
                                    {
                                        value = "";
                                    }
                                    foundValue = value;
                                }
                                dr1.Close();
                            }
                            finally
                            {
                                if (dr1 != null)
                                {
                                    ((IDisposable)dr1).Dispose();
                                }
                            }
                            // The statement that embeds foundValue runs only when the value is
                            // non-empty; the statement that embeds examCode runs whether or not
                            // the first one did.
                            if (Operators.CompareString(foundValue, "", false) != 0)
                            {
                                @as.CommandText = (string)global::g.kk.abqg() + global::w.ac.TBL_BLOOD_EXAM + (string)global::g.kk.acmi() + foundValue + (string)global::g.kk.yqa();
                                @as.ExecuteNonQuery();
                            }
                            @as.CommandText = (string)global::g.kk.abqg() + global::w.ac.TBL_BLOOD_EXAM + (string)global::g.kk.acmj() + examCode + (string)global::g.kk.acmk();
                            @as.ExecuteNonQuery();
                        }
                        catch (Exception any)
                        {
                            // SetProjectError followed at once by ClearProjectError discards the
                            // error. A failure for this entry is neither shown nor rethrown, and
                            // the loop moves on to the next string.
                            ProjectData.SetProjectError(any);
                            ProjectData.ClearProjectError();
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Follows the same check-then-execute shape as xed, for key aclx on w.ac.TBL_HOSP, with
        /// the follow-up ending in acly.
        /// </summary>
        private void AddHospColumn(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string keyName = (string)global::g.kk.aclx();
                @as.CommandText = (string)global::g.kk.abqd() + global::w.ac.TBL_HOSP + (string)global::g.kk.abqe() + keyName + (string)global::g.kk.abqf();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    @as.CommandText = (string)global::g.kk.abqg() + global::w.ac.TBL_HOSP + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.acly();
                    @as.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        private static void xeg(System.Data.SqlClient.SqlCommand @as)
        {
        }

        /// <summary>
        /// Follows the same shape for key aclw on w.ac.TBL_SALES. Its follow-up ends with aclv, the
        /// same suffix AddSpecColumn uses for its own key.
        /// </summary>
        private static void xeh(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string tableName = global::w.ac.TBL_SALES;
                string keyName = (string)global::g.kk.aclw();
                @as.CommandText = (string)global::g.kk.abqd() + tableName + (string)global::g.kk.abqe() + keyName + (string)global::g.kk.abqf();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    @as.CommandText = (string)global::g.kk.abqg() + tableName + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.aclv();
                    @as.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Checks key yxy on w.ac.TBL_SPEC and runs the aclv follow-up, shared with xeh, only when
        /// the lookup returns DBNull.
        /// </summary>
        private static void AddSpecColumn(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string tableName = global::w.ac.TBL_SPEC;
                string keyName = (string)global::g.kk.yxy();
                @as.CommandText = (string)global::g.kk.abqd() + tableName + (string)global::g.kk.abqe() + keyName + (string)global::g.kk.abqf();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    @as.CommandText = (string)global::g.kk.abqg() + tableName + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.aclv();
                    @as.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Checks key aclt on w.ac.TBL_RESERVE and runs the aclu follow-up only when the lookup
        /// returns DBNull; a null or real value skips it.
        /// </summary>
        private static void AddReserveColumn(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.d + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string tableName = global::w.ac.TBL_RESERVE;
                string keyName = (string)global::g.kk.aclt();
                @as.CommandText = (string)global::g.kk.abqd() + tableName + (string)global::g.kk.abqe() + keyName + (string)global::g.kk.abqf();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    @as.CommandText = (string)global::g.kk.abqg() + tableName + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.aclu();
                    @as.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Instance method that opens with the w.ac.y statement, checks key aaac on table w.ac.wS,
        /// and runs the acls follow-up on DBNull.
        /// </summary>
        private void wb(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.y + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string tableName = global::w.ac.wS;
                string keyName = (string)global::g.kk.aaac();
                @as.CommandText = (string)global::g.kk.abqd() + tableName + (string)global::g.kk.abqe() + keyName + (string)global::g.kk.abqf();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    @as.CommandText = (string)global::g.kk.abqg() + tableName + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.acls();
                    @as.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Opens with the w.ac.y statement, checks key zzu on w.ac.MST_SPEC_ACCNT_SETTING, and runs
        /// the acky follow-up only on DBNull.
        /// </summary>
        private static void AddSpecAccntSettingColumn(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.y + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string tableName = global::w.ac.MST_SPEC_ACCNT_SETTING;
                string keyName = (string)global::g.kk.zzu();
                @as.CommandText = (string)global::g.kk.abqd() + tableName + (string)global::g.kk.abqe() + keyName + (string)global::g.kk.abqf();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    @as.CommandText = (string)global::g.kk.abqg() + tableName + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.acky();
                    @as.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Opens with the w.ac.y statement, checks key aaev on w.ac.MST_DEAD_LOST, and runs the
        /// aclr follow-up only on DBNull.
        /// </summary>
        private static void AddDeadLostColumn(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.y + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string tableName = global::w.ac.MST_DEAD_LOST;
                string keyName = (string)global::g.kk.aaev();
                @as.CommandText = (string)global::g.kk.abqd() + tableName + (string)global::g.kk.abqe() + keyName + (string)global::g.kk.abqf();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    @as.CommandText = (string)global::g.kk.abqg() + tableName + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.aclr();
                    @as.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Applies one key, ysq, to two tables in turn, w.ac.wq and then w.ac.w3, with the same
        /// aclq follow-up. Each table gets its own lookup, so either table, both or neither may
        /// receive the follow-up. A failure on the first table throws before the second table is
        /// checked.
        /// </summary>
        private static void xem(System.Data.SqlClient.SqlCommand @as)
        {
            try
            {
                @as.CommandText = (string)global::g.kk.abqo() + global::w.ac.y + (string)global::g.kk.yqa();
                @as.ExecuteNonQuery();
                string tableName = "";
                string keyName = (string)global::g.kk.ysq();
                // The empty initial value of tableName is replaced here before it is used
                // anywhere.
                tableName = global::w.ac.wq;
                @as.CommandText = (string)global::g.kk.abqd() + tableName + (string)global::g.kk.abqe() + keyName + (string)global::g.kk.abqf();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    @as.CommandText = (string)global::g.kk.abqg() + tableName + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.aclq();
                    @as.ExecuteNonQuery();
                }
                // Only the table name changes for the second check; keyName and the aclq suffix
                // carry over unchanged from the first table.
                tableName = global::w.ac.w3;
                @as.CommandText = (string)global::g.kk.abqd() + tableName + (string)global::g.kk.abqe() + keyName + (string)global::g.kk.abqf();
                if (Information.IsDBNull(@as.ExecuteScalar()))
                {
                    @as.CommandText = (string)global::g.kk.abqg() + tableName + (string)global::g.kk.abqh() + keyName + (string)global::g.kk.aclq();
                    @as.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }
    }
}
