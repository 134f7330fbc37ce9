/*
 * Writes a new entry to SQL Server after the user confirms. Two statements share one command and
 * one transaction. Either both are committed and the dialog closes with OK, or both are rolled
 * back, the error is shown and the dialog stays open.
 */
using VB = Microsoft.VisualBasic.CompilerServices;
using VBA = Microsoft.VisualBasic;
using System;
using System.Data.SqlClient;
using static w.ac;
using static App.Settings.AppConfig;

namespace EvviZo
{
    public partial class DialogAddFriend
    {
        private int m_CallingId;
        private string m_CustName;
        private string m_Tel1;

        public DialogAddFriend()
        {
            this.Load += DialogAddFriend_Load;
            m_CustName = "";
            m_Tel1 = "";
            this.InitializeComponent();
        }

        /// <summary>
        /// Caller data is kept in fields for the dialog's other methods. The parameterless
        /// constructor leaves the id at 0 and the strings empty.
        /// </summary>
        public DialogAddFriend(int calling_id, string cust_name, string tel1)
        {
            this.Load += DialogAddFriend_Load;
            m_CustName = "";
            m_Tel1 = "";
            this.InitializeComponent();

            this.m_CallingId = calling_id;
            this.m_CustName = cust_name;
            this.m_Tel1 = tel1;
        }

        // 登録
        private void btn_ok_Click(object sender, EventArgs e)
        {
            // Button2 makes Cancel the default, so pressing Enter does not register. Any answer
            // but OK leaves the database untouched.
            if ((System.Windows.Forms.MessageBox.Show((string)global::g.kk.bagy(), (string)global::g.kk.aydl(), System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Asterisk, System.Windows.Forms.MessageBoxDefaultButton.Button2) != System.Windows.Forms.DialogResult.OK))
            {
                return;
            }
            using (SqlConnection cn = new SqlConnection(ConnectionString1))
            {
                SqlCommand cmd = cn.CreateCommand();
                cn.Open();
                // The command must carry the transaction before it runs on a connection that has
                // an open transaction.
                cmd.Transaction = cn.BeginTransaction();
                try
                {
                    // Parameters are added once. Both statements run on the same command with only
                    // CommandText changed.
                    this.AddRegisterParameters(cmd);
                    cmd.CommandText = this.GetRegisterSql1();
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = this.GetRegisterSql2();
                    cmd.ExecuteNonQuery();
                    cmd.Transaction.Commit();
                }
                catch (Exception exception1)
                {
                    VB.ProjectData.SetProjectError(exception1);
                    // Undoes the first statement when the second one fails.
                    cmd.Transaction.Rollback();
                    // The connection is closed before the modal error box is shown. The using
                    // block disposes it again on return.
                    cn.Close();
                    System.Windows.Forms.MessageBox.Show(exception1.Message, this.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error);
                    VB.ProjectData.ClearProjectError();
                    return;
                }
                cn.Close();
            }
            // OK is set only after the commit.
            DialogResult = System.Windows.Forms.DialogResult.OK;
            this.Close();
        }

        // 閉じる
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.Close();
        }
    }
}
