namespace EvviZo
{
    using System;

    public partial class DialogToDoRegisterEdit
    {
        /// <summary>
        /// 表示: the date and, when editing, the current content; the button of the other mode is hidden.
        /// </summary>
        private void DialogRegisterToDoOne_Load(object sender, EventArgs e)
        {
            lbl_date.Text = ds_todo.date;
            tbx_content.Text = ds_todo.content ?? "";
            btn_register.Visible = control_type == REGISTER;
            btn_edit.Visible = control_type == EDIT;
        }

        /// <summary>
        /// 登録ボタン: the content goes into the DataSet, which the caller writes.
        /// </summary>
        private void btn_register_Click(object sender, EventArgs e)
        {
            ds_todo.content = tbx_content.Text;
            user_click = Result.Registered;
            Close();
        }

        /// <summary>
        /// 修正ボタン
        /// </summary>
        private void btn_edit_Click(object sender, EventArgs e)
        {
            ds_todo.content = tbx_content.Text;
            user_click = Result.Edited;
            Close();
        }
    }
}
