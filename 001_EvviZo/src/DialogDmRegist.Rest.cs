namespace EvviZo
{
    using global::Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.Data;
    using System.Data.SqlClient;
    using System.Windows.Forms;

    public partial class DialogDmRegist
    {
        // The constructor's name for InitializeComponent.
        private void vzm()
        {
            this.InitializeComponent();
        }

        // Load: the five user lists and who registered them.
        private void xT(object sender, EventArgs e)
        {
            this.LoadDmTables();
            this.ShowRegistUsers();
            this.rbtn_regist_user1.Checked = true;
            this.tbx_user_title.Text = this.tblTitle;
        }

        // The title box selects its text on entry.
        private void xO(object sender, EventArgs e)
        {
            this.tbx_user_title.SelectAll();
        }

        /// <summary>
        /// OK: needs a title; the chosen user list is emptied for the new registration.
        /// </summary>
        private void bho(object sender, EventArgs e)
        {
            FormDM.DmType type = FormDM.DmType.User1;
            if (this.rbtn_regist_user2.Checked) type = FormDM.DmType.User2;
            if (this.rbtn_regist_user3.Checked) type = FormDM.DmType.User3;
            if (this.rbtn_regist_user4.Checked) type = FormDM.DmType.User4;
            if (this.rbtn_regist_user5.Checked) type = FormDM.DmType.User5;
            if (this.tbx_user_title.Text.Trim().Length == 0)
            {
                this.tbx_user_title.Focus();
                return;
            }
            using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
            {
                con.Open();
                SqlCommand command = con.CreateCommand();
                command.CommandText = "DELETE FROM " + global::w.ac.TBL_DM + " WHERE " + (string)global::g.kk.ajnz() + "@type";
                command.Parameters.AddWithValue("@type", (int)type);
                command.ExecuteNonQuery();
            }
            this.DialogResult = DialogResult.OK;
            this.Close();
        }
    }
}
