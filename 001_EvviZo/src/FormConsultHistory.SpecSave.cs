/*
 * Writes the current patient's spec record and its consult history in one SQL transaction, after
 * checking that none of the customer's specs is locked by another user. SaveSpec first reads the
 * customer's spec ids and queries the lock table for them. It then either updates the existing
 * spec for CurrentKarte.w while holding a lock from EtcFunction.LockSpec, or inserts a new one
 * using the text from BuildSpecInsertSql. It then hands the open command and transaction to
 * SaveConsultHistory before committing. SqlQuote escapes the text values placed into these
 * statements, and RunCommand maps a command string to one of five form actions.
 */
using System;
using System.Windows.Forms;
using System.Data;
using C1.Win.C1Input;
using C1.Win.C1FlexGrid;
using C1.Win.C1Command;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using C1.Win.C1Report;
using System.Data.SqlClient;
using System.Text;
namespace EvviZo
{
	using g = global::g.kk;

	public partial class FormConsultHistory : Form
	{

		/// <summary>
		/// Dispatches on an exact, case-sensitive match: CompareString with false does a binary
		/// comparison and returns 0 only for equal strings. The branches are tried in order, and a
		/// command that matches none of the five does nothing.
		/// </summary>
		void RunCommand(string command, int option = -1)
			{
				if (Operators.CompareString(command, (string)g.andl(), false) == 0) {
					wso();
				} else if (Operators.CompareString(command, (string)g.anpv(), false) == 0) {
					wpr();
				} else if (Operators.CompareString(command, (string)g.anpt(), false) == 0) {
					wpv();
				} else if (Operators.CompareString(command, (string)g.anpq(), false) == 0) {
					wpz();
				} else if (Operators.CompareString(command, (string)g.anqn(), false) == 0) {
					wqg();
				}
			}

		/// <summary>
		/// Returns true only when the spec write and SaveConsultHistory both committed; an early
		/// return for a lock, or any exception, yields false. consultId is used only to find a
		/// staff name when a new spec is created, and mode is passed on to SaveConsultHistory.
		/// </summary>
		private bool SaveSpec(int mode, int consultId)
		{
			bool succeeded = false;
			// specId stays -1 until a spec row is found or inserted. The outer finally uses that
			// sentinel to decide whether to call UnLockSpec, so exits before the lookup release
			// nothing.
			int specId = -1;
			// Declared outside the try so that the block after the commit can pass the spec
			// summary from before the save alongside the one from after it.
			string beforeText = "";
			string afterText = "";
			// Inside checked, integer overflow throws OverflowException instead of wrapping; such
			// an exception lands in the catch below and is reported as a failed save.
			checked
			{
				bool result;
				try
				{
					SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1);
                    try
                    {
                        sqlConnection.Open();
                        SqlCommand sqlCommand = sqlConnection.CreateCommand();
                        DataTable dataTable = new DataTable();
                        try
                        {
                            // First pass: fetch this customer's spec rows, with CurrentCustomer.mf
                            // escaped by SqlQuote, so that locks are checked before any write
                            // starts.
                            sqlCommand.CommandText = g.afpz() + global::w.ac.TBL_SPEC + g.aaqe() + SqlQuote(CurrentCustomer.mf) + g.aapp();
                            dataTable.Load(sqlCommand.ExecuteReader());
                            if (dataTable.Rows.Count > 0)
                            {
                                StringBuilder stringBuilder = new StringBuilder();
                                stringBuilder.Append(g.aboc() + global::w.ac.TBL_SPEC_LOCK);
                                stringBuilder.Append(g.abzz());
                                int start = 0;
                                int last = dataTable.Rows.Count - 1;
                                // Joins the spec ids into one list: the first id gets no separator
                                // and each later id is prefixed with g.zae(). For ids 7, 9 and 12
                                // the text is 7, then separator plus 9, then separator plus 12,
                                // closed by g.ytg(). Each id passes through ToInteger, so a
                                // non-numeric id throws before the lock query runs.
                                for (int i = start; i <= last; i++)
                                {
                                    string separator;
                                    if (i != 0)
                                    {
                                        separator = (string)g.zae();
                                    }
                                    else
                                    {
                                        separator = "";
                                    }
                                    stringBuilder.Append(separator + Conversions.ToString(Conversions.ToInteger(dataTable.Rows[i][(string)g.yhl()])));
                                }
                                stringBuilder.Append(g.ytg());
                                sqlCommand.CommandText = stringBuilder.ToString();
                                DataTable lockTable = new DataTable();
                                lockTable.Load(sqlCommand.ExecuteReader());
                                // Any lock row at all blocks the save, but only the first row's
                                // owner is named. Returning here still runs the finally blocks,
                                // which dispose the table and connection; specId is still -1, so
                                // no unlock is attempted.
                                if (lockTable.Rows.Count > 0)
                                {
                                    string lockedBy = Conversions.ToString(lockTable.Rows[0][(string)g.yxr()]);
                                    string message = g.aocu() + lockedBy + g.aocv();
                                    MessageBox.Show(message, (string)g.aocw(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                    result = false;
                                    return result;
                                }
                            }
                        }
                        finally
                        {
                            if (dataTable != null)
                            {
                                dataTable.Dispose();
                            }
                        }
                        // The transaction starts only after the lock check, so a blocked save has
                        // nothing to roll back. If an exception follows, the transaction is never
                        // committed, and disposing the connection in the finally below rolls it
                        // back.
                        sqlCommand.Transaction = sqlConnection.BeginTransaction();
                        // specNumber stays 1 when CurrentKarte.w has no spec row yet.
                        int specNumber = 1;
                        sqlCommand.CommandText = g.aocx() + global::w.ac.TBL_SPEC + g.ypz() + Conversions.ToString(CurrentKarte.w) + g.yyh();
                        DataTable specTable = new DataTable();
                        specTable.Load(sqlCommand.ExecuteReader());
                        if (specTable.Rows.Count > 0)
                        {
                            specId = Conversions.ToInteger(specTable.Rows[0][(string)g.yhl()]);
                            specNumber = Conversions.ToInteger(specTable.Rows[0][(string)g.yhs()]);
                        }
                        else
                        {
                            specId = -1;
                            specNumber = 1;
                        }
                        // specId > 0 selects updating the existing spec, while no row (specId -1)
                        // leads to an insert. A row whose id is 0 or negative also falls into the
                        // insert branch.
                        if (specId > 0)
                        {
                            // The summary is captured only when ClinicSettings.xks() is true; the
                            // same check guards the call made after the commit.
                            if (global::w.ClinicSettings.xks())
                            {
                                beforeText = global::w.EtcFunction.GetSpecSummaryText(specId);
                            }
                            // When LockSpec fails, the current holder is read from the lock table
                            // for the message and the method returns false, leaving the
                            // transaction uncommitted.
                            if (!global::w.EtcFunction.LockSpec(specId))
                            {
                                sqlCommand.CommandText = g.aboc() + global::w.ac.TBL_SPEC_LOCK + g.yxq() + Conversions.ToString(specId) + g.yqa();
                                string lockUser = Conversions.ToString(sqlCommand.ExecuteScalar());
                                string lockMessage = g.aocu() + lockUser + g.aocv();
                                MessageBox.Show(lockMessage, (string)g.aocw(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                result = false;
                                return result;
                            }
                            // With the lock held, the existing spec row is stamped with the
                            // current date and time, each formatted with its own format string.
                            sqlCommand.CommandText = g.yyj() + global::w.ac.TBL_SPEC + g.aocy() + DateAndTime.Now.ToString((string)g.alii()) + g.aocz() + DateAndTime.Now.ToString((string)g.zfl()) + g.aoda() + Conversions.ToString(specId) + g.yqa();
                            sqlCommand.ExecuteNonQuery();
                        }
                        else
                        {
                            if (global::w.ClinicSettings.xks())
                            {
                                beforeText = "";
                            }
                            string staffName = "";
                            // The staff name comes first from GetRegValue: the text after the
                            // value's first space, trimmed, so "A B C" gives "B C". If that value
                            // is empty, the consult history row for consultId supplies it, with
                            // DBNull read as empty. If both are empty, g.yhy() is used.
                            string regValue = global::w.EtcFunction.GetRegValue((string)g.zac(), global::w.ac.od, "");
                            if (Operators.CompareString(regValue, "", false) != 0)
                            {
                                staffName = regValue.Substring(regValue.IndexOf(' ')).Trim();
                            }
                            else
                            {
                                sqlCommand.CommandText = g.aodb() + global::w.ac.TBL_CONSULT_HISTORY + g.ahaz() + Conversions.ToString(consultId) + g.yqa();
                                DataTable historyTable = new DataTable();
                                historyTable.Load(sqlCommand.ExecuteReader());
                                if (historyTable.Rows.Count > 0)
                                {
                                    string historyValue;
                                    if (!Information.IsDBNull(historyTable.Rows[0][(string)g.aher()]))
                                    {
                                        historyValue = Conversions.ToString(historyTable.Rows[0][(string)g.aher()]);
                                    }
                                    else
                                    {
                                        historyValue = "";
                                    }
                                    staffName = historyValue;
                                }
                            }
                            if (Operators.CompareString(staffName, "", false) == 0)
                            {
                                staffName = (string)g.yhy();
                            }
                            // g.yyi() is appended and the text is run with ExecuteScalar, whose
                            // first value becomes the new spec id. That id then feeds
                            // SaveConsultHistory and the unlock in the finally.
                            sqlCommand.CommandText = BuildSpecInsertSql(staffName) + g.yyi();
                            specId = Conversions.ToInteger(sqlCommand.ExecuteScalar());
                        }
                        // SaveConsultHistory receives the same command, so its statements run on
                        // this connection and transaction and commit or fail together with the
                        // spec write.
                        this.SaveConsultHistory(sqlCommand, specId, specNumber, mode);
                        sqlCommand.Transaction.Commit();
                    }
                    finally
                    {
                        if (sqlConnection != null)
                        {
                            sqlConnection.Dispose();
                        }
                    }
                    // Set only after the connection block completes without throwing; the early
                    // returns skip it.
                    succeeded = true;
                }
                catch (Exception ex)
                {
                    // Any failure in opening, checking locks, writing or committing is shown in a
                    // message box and becomes a false result instead of being rethrown.
                    ProjectData.SetProjectError(ex);
                    succeeded = false;
                    MessageBox.Show(g.aodc() + ex.Message, (string)g.aodd(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    ProjectData.ClearProjectError();
                }
                finally
                {
                    // Runs on success, failure and early return alike, and releases the spec lock
                    // whenever specId was assigned.
                    if (specId != -1)
                    {
                        global::w.EtcFunction.UnLockSpec(specId);
                    }
                }
                // EtcFunction.a receives CurrentKarte.w, CurrentKarte.aao, the spec id and the
                // before and after summaries. Its exceptions are swallowed, so they cannot turn a
                // committed save into a false result.
                if (succeeded && global::w.ClinicSettings.xks())
                {
                    try
                    {
                        int recordId = CurrentKarte.w;
                        string recordKey = CurrentKarte.aao;
                        afterText = global::w.EtcFunction.GetSpecSummaryText(specId);
                        global::w.EtcFunction.a(recordId, recordKey, specId, (string)g.aode(), (string)g.aodf(), (string)g.yvs(), beforeText, afterText, 0m);
                    }
                    catch (Exception ex2)
                    {
                        ProjectData.SetProjectError(ex2);
                        ProjectData.ClearProjectError();
                    }
                }
                result = succeeded;
                return result;
            }
        }

        /// <summary>
        /// Builds one statement for TBL_SPEC: a column list from fixed fragments, then values taken
        /// from CurrentCustomer, CurrentKarte, the insurer names looked up by CurrentKarte.O, the
        /// staff name and the current date and time. Columns and values are matched by position, so
        /// both lists must keep the same order and count. Text values are SqlQuote output placed
        /// between g.zfi() and g.ydw(), while numbers such as CurrentKarte.w get only the g.ypo()
        /// prefix.
        /// </summary>
        private string BuildSpecInsertSql(string staffName)
		{
            StringBuilder stringBuilder = new StringBuilder();
            stringBuilder.Append(g.zej() + global::w.ac.TBL_SPEC);
            stringBuilder.Append(g.zga());
            stringBuilder.Append(g.zgb());
            stringBuilder.Append(g.zgc());
            stringBuilder.Append(g.zgd());
            stringBuilder.Append(g.zge());
            stringBuilder.Append(g.zgf());
            stringBuilder.Append(g.zgg());
            stringBuilder.Append(g.zgh());
            stringBuilder.Append(g.zgi());
            stringBuilder.Append(g.zgj());
            stringBuilder.Append(g.zgk());
            stringBuilder.Append(g.zgl());
            stringBuilder.Append(g.zgm());
            stringBuilder.Append(g.zgn());
            stringBuilder.Append(g.zgo());
            stringBuilder.Append(g.zgp());
            stringBuilder.Append(g.zgq());
            stringBuilder.Append(g.zgr());
            stringBuilder.Append(g.zgs());
            stringBuilder.Append(g.zgt());
            stringBuilder.Append(g.zgu());
            stringBuilder.Append(g.zgv());
            stringBuilder.Append(g.zgw());
            stringBuilder.Append(g.zgx());
            stringBuilder.Append(g.zgy());
            stringBuilder.Append(g.zgz());
            stringBuilder.Append(g.zha());
            stringBuilder.Append(g.zhb());
            stringBuilder.Append(g.zhc());
            stringBuilder.Append(g.zhd());
            stringBuilder.Append(g.zhe());
            stringBuilder.Append(g.zhf());
            stringBuilder.Append(g.zhg());
            stringBuilder.Append(g.zhh());
            stringBuilder.Append(g.zhi());
            stringBuilder.Append(g.zhj());
            stringBuilder.Append(g.zhk());
            stringBuilder.Append(g.zhl());
            stringBuilder.Append(g.alif());
            stringBuilder.Append(g.alig());
            stringBuilder.Append(g.zhm());
            stringBuilder.Append(g.zhn());
            stringBuilder.Append(g.alih());
            stringBuilder.Append(g.zfh());
            stringBuilder.Append((string)g.zho() + g.zfi() + SqlQuote(CurrentCustomer.mf) + g.ydw());
            object quote = g.zfi();
            string name = SqlQuote(CurrentCustomer.mh);
            string suffix;
            // CurrentCustomer.x is joined to mh through g.xtr() only when x is non-empty;
            // otherwise mh stands alone inside the same pair of fragments.
            if (Operators.CompareString(CurrentCustomer.x, "", false) != 0)
            {
                suffix = g.xtr() + SqlQuote(CurrentCustomer.x);
            }
            else
            {
                suffix = "";
            }
            stringBuilder.Append(quote + name + suffix + g.ydw());
            stringBuilder.Append(g.ypo() + Conversions.ToString(CurrentKarte.w));
            stringBuilder.Append(g.zfi() + SqlQuote(CurrentKarte.aao) + g.ydw());
            stringBuilder.Append(g.zfi() + SqlQuote(CurrentKarte.c) + g.ydw());
            stringBuilder.Append(g.zfi() + SqlQuote(CurrentKarte.Q) + g.ydw());
            stringBuilder.Append(g.zfi() + SqlQuote(CurrentKarte.O) + g.ydw());
            stringBuilder.Append(g.zfi() + SqlQuote(global::w.ClinicSettings.GetInsCorpName(CurrentKarte.O)) + g.ydw());
            stringBuilder.Append(g.zfi() + SqlQuote(global::w.ClinicSettings.GetInsPlanName(CurrentKarte.O)) + g.ydw());
            stringBuilder.Append(g.zfi() + SqlQuote(CurrentKarte.L) + g.ydw());
            // These three appends place fixed literal fragments between the quoted fields; their
            // order is part of the positional match with the column list.
            stringBuilder.Append((string)g.zhs() + g.zhp() + g.zhq() + g.zhq() + g.zhp() + g.zhp() + g.zhq() + g.zhq() + g.zhq() + g.zhq());
            stringBuilder.Append((string)g.zhp() + g.zhp() + g.zhp() + g.zhq() + g.zhq() + g.zhq() + g.zhq() + g.aocs() + g.zhp() + g.zhp());
            stringBuilder.Append((string)g.zhq() + g.zhq() + g.zhq() + g.zhq() + g.zhq() + g.zfi() + SqlQuote(CurrentKarte.B) + g.ydw());
            stringBuilder.Append(g.ypo() + Conversions.ToString(CurrentCustomer.mq) + "");
            stringBuilder.Append(g.zfi() + SqlQuote(staffName) + g.ydw());
            // The date and the time each come from a separate read of DateAndTime.Now, formatted
            // with g.alii() and g.zfl().
            DateTime now = DateAndTime.Now;
            stringBuilder.Append((string)g.aoct() + g.zhp() + g.zhs() + g.zfi() + now.ToString((string)g.alii()) + g.ydw() + g.zhr() + g.zhr() + g.zfi());
            now = DateAndTime.Now;
            stringBuilder.Append(now.ToString((string)g.zfl()) + g.ydw() + g.zhr() + g.zhr() + g.ytg());
            return stringBuilder.ToString();
		}

        /// <summary>
        /// Converts the value to text and doubles each single quote, so a'b becomes a''b and stays
        /// one literal inside quotes. A null result from the conversion becomes an empty string.
        /// The surrounding quotes are not added here; callers supply them.
        /// </summary>
        private static string SqlQuote(object value)
        {
            string text = Conversions.ToString(value);
            if (text == null)
            {
                return "";
            }
            return text.Replace("'", "''");
        }


	}
}
