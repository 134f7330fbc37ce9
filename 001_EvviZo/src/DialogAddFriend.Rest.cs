/*
 * Prefills the dialog from values the caller sets and supplies parameterised SQL. One statement
 * inserts the contact, the other writes its name onto the matching call-history row.
 * AddRegisterParameters binds every placeholder both statements use, so one parameter set serves
 * either command.
 */
using System;

namespace EvviZo
{
    // The dialog's Load, and the statements and parameters that register the friend from the call history.
    public partial class DialogAddFriend
    {
        /// <summary>
        /// 着信履歴から開いたときは、その名前と電話番号を入れておく
        /// </summary>
        private void DialogAddFriend_Load(object sender, EventArgs e)
        {
            this.tbx_name.Text = this.m_CustName;
            this.tbx_tel1.Text = this.m_Tel1;
            // The label keeps the incoming number visible even after tbx_tel1 is edited.
            this.lbl_tel1.Text = this.m_Tel1;
        }

        // 友人（着信登録先）の登録: 表の名前は設定 (w.ac)、値はパラメータで渡す
        private void AddRegisterParameters(System.Data.SqlClient.SqlCommand cmd)
        {
            cmd.Parameters.AddWithValue("@name", this.tbx_name.Text);
            cmd.Parameters.AddWithValue("@addr", this.tbx_addr.Text);
            cmd.Parameters.AddWithValue("@tel1", this.tbx_tel1.Text);
            cmd.Parameters.AddWithValue("@tel2", this.tbx_tel2.Text);
            cmd.Parameters.AddWithValue("@memo", this.tbx_memo.Text);
            cmd.Parameters.AddWithValue("@calling_id", this.m_CallingId);
        }

        private string GetRegisterSql1()
        {
            // tel2 is stored in column jika1, and the memo in rev.
            return "INSERT INTO " + w.ac.TBL_FRIEND + " (name1, addr, tel, jika1, rev) VALUES (@name, @addr, @tel1, @tel2, @memo)";
        }

        // 着信履歴の行に登録した名前を残す
        private string GetRegisterSql2()
        {
            return "UPDATE " + w.ac.TBL_CALLHISTORY + " SET CUST_NAME = @name WHERE SERIAL_NO = @calling_id";
        }
    }
}
