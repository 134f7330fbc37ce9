using System;

namespace EvviZo
{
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
    }
}
