namespace EvviZo
{
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.Windows.Forms;

    /// <summary>
    /// ToDoを登録
    /// </summary>
    public partial class DialogToDoRegisterEdit
    {
        /// <summary>ToDoデータ</summary>
        public DataSet_ToDo ds_todo;

        /// <summary>
        /// 予定登録
        /// </summary>
        private static readonly int REGISTER = 0;

        /// <summary>
        /// 予定修正
        /// </summary>
        private static readonly int EDIT = 1;

        /// <summary>操作区分</summary>
        private int control_type = REGISTER;

        /// <summary>
        /// 返り値
        /// </summary>
        public enum Result
        {
            /// <summary>
            /// Implicit numbering makes Edited 1 and Cancel 2.
            /// </summary>
            Registered = 0,
            Edited,
            Cancel
        }

        /// <summary>終了状態</summary>
        private Result user_click = Result.Cancel;

        /// <summary>
        /// DataSetへのアクセス
        /// </summary>
        public DataSet_ToDo DataSet 
        {
            get { return this.ds_todo; }
        }

        /// <summary>
        /// コンストラクタ
        /// </summary>
        public DialogToDoRegisterEdit(string todo_date)
        {
            Load += new EventHandler(DialogRegisterToDoOne_Load);

            // Cancel is the default outcome, so closing the window without a handler changing
            // user_click reports Cancel.
            user_click = Result.Cancel;
            ds_todo = new DataSet_ToDo();

            // この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent();

            control_type = REGISTER;

            ds_todo.date = todo_date;
        }

        /// <summary>
        /// コンストラクタ
        /// </summary>
        public DialogToDoRegisterEdit(DataSet_ToDo ds_todo)
        {
            Load += new EventHandler(DialogRegisterToDoOne_Load);

            user_click = Result.Cancel;
            this.ds_todo = new DataSet_ToDo();

            // この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent();

            control_type = EDIT;

            // From here the DataSet property returns the caller's object rather than the instance
            // created above.
            this.ds_todo = ds_todo;
        }

        /// <summary>
        /// 閉じるボタン
        /// </summary>
        private void btn_cancel_Click(object sender, System.EventArgs e)
        {
            user_click = Result.Cancel;
            Close();
        }

        /// <summary>
        /// ダイアログの表示
        /// </summary>
        public new Result ShowDialog()
        {
            // The DialogResult from the base call is discarded; the cancel button, for example,
            // leaves user_click at Cancel, which is what gets returned.
            base.ShowDialog();
            return user_click; ;
        }
    }
}
