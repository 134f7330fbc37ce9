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
            this.lbl_tel1.Text = this.m_Tel1;
        }

        // 友人（着信登録先）の登録: 表と列の名前は隠し文字列、値はパラメータで渡す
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
            return (string)global::g.kk.gxbcd() + w.ac.TBL_FRIEND + (string)global::g.kk.gxbce();
        }

        // 着信履歴の行に登録した名前を残す
        private string GetRegisterSql2()
        {
            return (string)global::g.kk.gxbcf() + w.ac.TBL_CALLHISTORY + (string)global::g.kk.gxbcg();
        }
    }
}
