/*
 * Reads and updates a customer's spec records through SQL text that is built by concatenation.
 * Most of the methods take a caller's open SqlCommand, so their statements share that connection
 * and any transaction on it. CheckCustomerNotLocked is the exception: it opens its own connection
 * from ConnectionString1. The methods that take a command turn any failure into a plain Exception
 * that carries only the message. CheckCustomerNotLocked instead reports its own errors in a
 * message box and returns false.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class FormCustInfo : Form
    {
        /// <summary>
        /// Loads the spec rows joined with their detail rows for custNo, then runs a second
        /// statement that lists the integer id of every loaded row. When the first query returns
        /// nothing, the second statement is not built or run. custNo goes straight into the SQL
        /// text.
        /// </summary>
        private void UpdateCustomerSpecs(SqlCommand command, string custNo)
        {
            try
            {
                var sql = new StringBuilder();
                var specTable = new DataTable();
                sql.Append((string)global::g.kk.ypv() + global::w.ac.TBL_SPEC + (string)global::g.kk.ypw());
                sql.Append((string)global::g.kk.abma() + global::w.ac.TBL_SPEC_DETAIL + (string)global::g.kk.ypx());
                sql.Append((string)global::g.kk.abzv());
                sql.Append((string)global::g.kk.aaqe() + custNo + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.algx());
                sql.Append((string)global::g.kk.algy());
                sql.Append((string)global::g.kk.algz());
                sql.Append((string)global::g.kk.alha());
                sql.Append((string)global::g.kk.alhb());
                sql.Append((string)global::g.kk.alhc());
                sql.Append((string)global::g.kk.alhd());
                sql.Append((string)global::g.kk.alhe());
                sql.Append((string)global::g.kk.alhf());
                sql.Append((string)global::g.kk.yqa());
                command.CommandText = sql.ToString();
                // Load reads the whole result into specTable before the same command object gets
                // new text and is executed again below.
                specTable.Load(command.ExecuteReader());
                if (specTable.Rows.Count > 0)
                {
                    sql.Clear();
                    sql.Append((string)global::g.kk.yyl() + global::w.ac.TBL_SPEC);
                    sql.Append((string)global::g.kk.abzz());
                    int first = 0;
                    // The loop covers indexes 0 through Count - 1. With three rows whose ids are
                    // 5, 7 and 9, the text becomes 5, then separator plus 7, then separator plus
                    // 9. Only index 0 has no separator.
                    int last = (specTable.Rows.Count - 1);
                    int index = first;
                    while ((index <= last))
                    {
                        // The id passes through ToInteger before ToString, so the SQL always gets
                        // integer text. A value that cannot convert throws, and the catch below
                        // rethrows it.
                        sql.Append(((index == 0) ? "" : (string)global::g.kk.ypo()) + Conversions.ToString(Conversions.ToInteger(specTable.Rows[index][(string)global::g.kk.yhl()])));
                        index = (index + 1);
                    }
                    sql.Append((string)global::g.kk.ytg());
                    command.CommandText = sql.ToString();
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                Exception error = caught;
                throw new Exception(error.Message);
            }
        }

        /// <summary>
        /// Returns 1 when the query finds no row. Otherwise it returns the first row's value plus
        /// one, so a stored 3 gives 4. A DBNull or non-numeric value throws, and the catch rethrows
        /// it.
        /// </summary>
        private int GetNextSpecBranchNo(SqlCommand command, int specNo)
        {
            int nextNo = 1;
            try
            {
                command.CommandText = (string)global::g.kk.yym() + global::w.ac.TBL_SPEC + (string)global::g.kk.ypz() + Conversions.ToString(specNo) + (string)global::g.kk.yyh();
                var resultTable = new DataTable();
                resultTable.Load(command.ExecuteReader());
                if ((resultTable.Rows.Count > 0))
                {
                    nextNo = (Conversions.ToInteger(resultTable.Rows[0][(string)global::g.kk.yhs()]) + 1);
                }
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                Exception error = caught;
                throw new Exception(error.Message);
            }
            int result = nextNo;
            return result;
        }

        /// <summary>
        /// Returns true only when none of the customer's spec rows has a lock count above zero
        /// under the filter built from that row's id and m_mac_or_ip_addr. The first locked row
        /// stops the loop. On any error it shows a message box and returns false, so a failed check
        /// never allows editing.
        /// </summary>
        private bool CheckCustomerNotLocked()
        {
            bool canEdit = false;
            try
            {
                bool locked = false;
                string lockUser = "";
                using (var connection = new SqlConnection(global::w.ac.ConnectionString1))
                {
                    connection.Open();
                    var command = connection.CreateCommand();
                    command.CommandText = (string)global::g.kk.afpz() + global::w.ac.TBL_SPEC + (string)global::g.kk.aaqe() + _customer.mf + (string)global::g.kk.aapp();
                    var customerTable = new DataTable();
                    customerTable.Load(command.ExecuteReader());
                    foreach (DataRow row in customerTable.Rows)
                    {
                        int custNo = Conversions.ToInteger(row[(string)global::g.kk.yhl()]);
                        // This count query and the user lookup in the locked branch use the same
                        // filter built from custNo and m_mac_or_ip_addr. Only their leading SQL
                        // text differs.
                        command.CommandText = (string)global::g.kk.yxz() + global::w.ac.TBL_SPEC_LOCK + (string)global::g.kk.yxq() + Conversions.ToString(custNo) + (string)global::g.kk.abod() + global::EvviZo.My.MyProject.Forms.MDIParentStart.m_mac_or_ip_addr + (string)global::g.kk.aapp();
                        if ((Conversions.ToInteger(command.ExecuteScalar()) > 0))
                        {
                            locked = true;
                            command.CommandText = (string)global::g.kk.aboc() + global::w.ac.TBL_SPEC_LOCK + (string)global::g.kk.yxq() + Conversions.ToString(custNo) + (string)global::g.kk.abod() + global::EvviZo.My.MyProject.Forms.MDIParentStart.m_mac_or_ip_addr + (string)global::g.kk.aapp();
                            object value = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
                            // A DBNull result becomes an empty string, so the message below still
                            // builds when no user name is stored.
                            lockUser = ((!Information.IsDBNull(RuntimeHelpers.GetObjectValue(value))) ? Conversions.ToString(value) : "");
                            break;
                        }
                    }
                }

                if (locked)
                {
                    canEdit = false;
                    // lockUser is inserted twice into the warning text.
                    string message = (string)global::g.kk.aikh() + _customer.mf + (string)global::g.kk.algs() + lockUser + (string)global::g.kk.algt() + lockUser + (string)global::g.kk.algu();
                    MessageBox.Show(message, (string)global::g.kk.algv(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                }
                else
                {
                    canEdit = true;
                }
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                Exception error = caught;
                MessageBox.Show((string)global::g.kk.algw() + error.Message, (string)global::g.kk.yxw(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                canEdit = false;
                ProjectData.ClearProjectError();
            }
            bool result = canEdit;
            return result;
        }

        private void OnIgnoredEvent(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Runs three steps on the caller's command: F(row) as a scalar to get the new specNo, then
        /// the sales-record SQL for that number, then the key lookup through EtcFunction.a. rqu is
        /// then checked on a one-item list holding that key.
        /// </summary>
        private bool InsertSpec(SqlCommand command, DataRow row)
        {
            bool succeeded = false;
            try
            {
                int specNo;
                command.CommandText = F(row) + (string)global::g.kk.algc();
                // The scalar result must convert to an int. A null or non-numeric result throws
                // here, before the sales-record statement runs.
                specNo = Conversions.ToInteger(command.ExecuteScalar());
                command.CommandText = this.GetSalesRecordSql(specNo, row);
                command.ExecuteNonQuery();
                string specKey = global::w.EtcFunction.a(command, specNo);
                var specKeys = new List<string> { specKey };
                if (!global::w.EtcFunction.rqu(specKeys))
                {
                    // By this point the insert and sales-record statements have already executed
                    // on the command. Whether they are undone is left to the caller.
                    return false;
                }
                succeeded = true;
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                Exception error = caught;
                succeeded = false;
                throw new Exception(error.Message);
            }
            return succeeded;
        }
    }
}
