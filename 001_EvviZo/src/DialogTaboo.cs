/*
 * A taboo entry dialog with two ways in: the parameterless constructor leaves has_taboo_str false,
 * while the string constructor keeps the given text in saved_taboo_str and sets the flag true.
 * Both leave grid setup to the Load event, which calls get_fgtaboo, so the flag and text are
 * already in place when it runs. Cancel closes with a Cancel result, and ValidEditItems limits a
 * text box to MAX_TABOO_NAMESIZE as measured by the byte-size helper.
 */
namespace EvviZo
{
    using global::EvviZo.My.Resources;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Windows.Forms;
    using w;

    /// <summary>
    /// 禁忌確認ダイアログ
    /// </summary>
    public partial class DialogTaboo
    {
        /// <summary>項目　規定</summary>
        public static readonly int MAX_TABOO_NAMESIZE = 40;

        /// <summary>項目　規定</summary>
        public static readonly int MAX_TABOO_NUM = 10;

        /// <summary>DataTable　禁忌内容</summary>
        private DataTable tbl_taboo = new DataTable();

        /// <summary>画面設定　新規 or 編集</summary>
        private bool has_taboo_str = false;

        /// <summary>変更した後の禁忌内容</summary>
        private string saved_taboo_str = "";

        /// <summary>禁忌のアイテム数</summary>
        private int items_num = 0;

        /// <summary>禁忌を改行コードで切り出す</summary>
        public List<string> items = new List<string>();

        /// <summary>
        /// コンストラクタ
        /// </summary>
        /// <remarks>登録</remarks>
        public DialogTaboo()
        {
            Load += new EventHandler(DialogTaboo_Load);

            // このコールは、Windows フォーム デザイナで必要です。
            InitializeComponent();

            // このコールの後に初期化を追加します。
            has_taboo_str = false;
        }

        /// <summary>
        /// コンストラクタ
        /// </summary>
        /// <remarks>編集</remarks>
        public DialogTaboo(string taboo_str)
        {
            Load += new EventHandler(DialogTaboo_Load);

            // このコールは、Windows フォーム デザイナで必要です。
            InitializeComponent();

            // このコールの後に初期化を追加します。
            saved_taboo_str = taboo_str;
            // The flag marks that saved_taboo_str holds existing content to edit rather than a new
            // entry.
            has_taboo_str = true;
        }

        /// <summary>
        /// フォームロード
        /// </summary>
        /// <remarks>チェックリスト</remarks>
        private void DialogTaboo_Load(object sender, EventArgs e)
        {
            get_fgtaboo();
        }

        /// <summary>
        /// キャンセル
        /// </summary>
        private void btn_cancel_Click(object sender, System.EventArgs e)
        {
            // Set before Close so the caller of ShowDialog reads Cancel.
            DialogResult = DialogResult.Cancel;
            Close();
        }

        /// <summary>
        /// 禁忌入力の項目検査
        /// </summary>
        private bool ValidEditItems(TextBox tbx)
        {
            int cnt = global::w.EtcFunction.GetByteSizeFromString(tbx.Text);
            // Inclusive limit: a text the helper measures at 40 passes, one measured at 41 returns
            // false.
            var ret = (cnt <= MAX_TABOO_NAMESIZE);
            return ret;
        }
    }
}
