/*
 * A modal dialog that empties its recog and sendstr strings, fixes its size after designer layout,
 * and cancels from the close button.
 */
namespace EvviZo
{
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.Windows.Forms;

    /// <summary>
    /// 磁気カードを読み取る
    /// </summary>
    public partial class DialogTCardRead
    {
        /// <summary>信号　</summary>
        internal string recog = "";

        /// <summary>受け渡しテキスト</summary>
        internal string sendstr = "";

        /// <summary>
        /// コンストラクタ
        /// </summary>
        public DialogTCardRead()
        {
            Load += new EventHandler(EnterStudyKind_Load);

            recog = "";
            sendstr = "";

            // この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent();
            // Set after InitializeComponent so this 240 by 93 size overrides whatever size the
            // designer layout applied.
            this.Width = 240;
            this.Height = 93;
        }

        /// <summary>
        /// フォームロード
        /// </summary>
        private void EnterStudyKind_Load(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// 中止ボタン
        /// </summary>
        private void btn_close_Click(object sender, System.EventArgs e)
        {
            // Assigning DialogResult on a form shown with ShowDialog ends the modal loop, so no
            // Close call is needed here.
            DialogResult = DialogResult.Cancel;
        }
    }
}
