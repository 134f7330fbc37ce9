/*
 * A warning dialog whose OK button closes with an OK result only when
 * global::w.EtcFunction.CheckLicense(true) returns true, and whose cancel button closes with
 * Cancel.
 */
namespace EvviZo
{
    using global::EvviZo.My.Resources;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.Drawing;
    using System.Windows.Forms;
    using w;

    /// <summary>
    /// カルテを終了するとき、未会計があるときの警告
    /// </summary>
    public partial class DialogUnpaidLossWarning
    {
        /// <summary>
        /// パネルのアイコン
        /// </summary>
        private Icon pnl_icon = SystemIcons.Error;

        /// <summary>
        /// コンストラクタ
        /// </summary>
        public DialogUnpaidLossWarning()
        {
            Load += new EventHandler(DialogUnpaidLossWarning_Load);

            //この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent();
        }

        /// <summary>
        /// OK
        /// </summary>
        private void btn_ok_Click(object sender, EventArgs e)
        {
            if (!global::w.EtcFunction.CheckLicense(true))
            {
                // On a failed check the dialog stays open and no DialogResult is set, so the user
                // can still press cancel.
                return;
            }

            // Set before Close so the caller of ShowDialog reads OK.
            DialogResult = DialogResult.OK;
            Close();
        }

        /// <summary>
        /// キャンセル
        /// </summary>
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
            Close();
        }
        
    }
}
