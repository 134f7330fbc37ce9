/*
 * Exposes the customer held in cls_custom. On OK, when is_moved is set, it copies the number typed
 * in tbx_cust_no_new into cust_no_movedest, then closes with DialogResult.OK so the caller can act
 * on it.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogCustExcludeMove
    {
        /// <summary>対象の顧客</summary>
        internal w.CustomerRecord TargetCustomer
        {
            get { return cls_custom; }
        }

        // 実行：除外または移行先の顧客番号を確定して閉じる（処理は呼び出し元の FormClosing）
        private void btn_ok_Click(object sender, EventArgs e)
        {
            if (is_moved)
            {
                cust_no_movedest = tbx_cust_no_new.Text;
            }
            DialogResult = DialogResult.OK;
            Close();
        }

        // フォーカスが戻ったら描画し直す
        private void VisualStyles_Load(object sender, EventArgs e)
        {
            Refresh();
        }
    }
}
