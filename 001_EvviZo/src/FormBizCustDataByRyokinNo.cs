/*
 * Handles this form's loading, its close button and the keyboard behaviour of its number and date
 * text boxes. Closing switches the parent window's mode to sales, then raises FormHiding so that
 * subscribers hide the form. In the number box and both date boxes, the Enter key is swallowed and
 * replaced by a key sequence from g.kk.abos(). Entering either date box remembers its valid date
 * in the shared old_tbx_date field and selects the last two characters.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class FormBizCustDataByRyokinNo : Form
    {
        System.Data.DataTable dt = new System.Data.DataTable();

        System.Data.DataTable dt_cmbbx_mail_post_send = new System.Data.DataTable();

        //複数病院検索条件の病院№選択プルダウンの表示データ
        System.Collections.Generic.SortedDictionary<int, string> clinicDic =
            new System.Collections.Generic.SortedDictionary<int, string>();

        bool is_multi_clinic = false;

        //クリニック№(複数病院検索時は選択されたもの）
        int multi_clinic_no = 0;

        string wens_or_anicom;

        /// <summary>
        /// Shared by both date boxes: each Enter handler overwrites it, so it holds only the most
        /// recently entered valid date text.
        /// </summary>
        string old_tbx_date;

        public FormBizCustDataByRyokinNo()
        {
            this.Activated += FormBizCustDataByRyokinNo_Activated;

            this.Load += this.FormBizCustDataByRyokinNo_Load;
            this.Shown += this.FormBizCustDataByRyokinNo_Shown;

            // Assigned before InitializeComponent, so handlers raised while the controls are being
            // built already see this value.
            this.wens_or_anicom = (string)global::g.kk.ariu();
            InitializeComponent();
        }

        private void FormBizCustDataByRyokinNo_Load(object sender, EventArgs e)
        {
            load_select_mode();
        }

        #region 閉じる処理

        private void btn_back_Click(object sender, EventArgs e)
        {
            global::w.EtcFunction.BeforeModeChange();
            global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SALES;

            //本フォームを隠す
            RaiseFormHiding(sender, e);
            Debug_hide_multishop_ui();
        }

        public delegate void FormHidingEventHandler(object sender, System.EventArgs e);

        public event FormHidingEventHandler FormHiding;

        /// <summary>
        /// Copying the delegate to a local means a subscriber removing itself between the null
        /// check and the call cannot cause a null invocation.
        /// </summary>
        private void RaiseFormHiding(object sender, System.EventArgs e)
        {
            FormHidingEventHandler handler = FormHiding;
            if (handler != null)
            {
                handler(sender, e);
            }
        }
        #endregion

        /// <summary>
        /// 日付編集エリア入力時キー入力制限
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tbx_date_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Marking the key handled stops the text box from processing Enter itself; the sent
            // sequence takes its place.
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
                System.Windows.Forms.SendKeys.Send((string)global::g.kk.abos());
            }
        }

        /// <summary>
        /// 開始日編集エリアに入った時の処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tbx_begindate_Enter(object sender, EventArgs e)
        {
            var senderTbx = (TextBox)sender;
            // Text that is not a date leaves old_tbx_date and the caret untouched.
            if (Microsoft.VisualBasic.Information.IsDate(senderTbx.Text) == true)
            {
                old_tbx_date = senderTbx.Text;
                // 日を選択状態にしたい
                senderTbx.SelectionStart = (senderTbx.TextLength - 2);
                // For a 10-character text, SelectionStart is 8 and the selection covers characters
                // 8 and 9.
                senderTbx.SelectionLength = 2;
            }
        }

        /// <summary>
        /// 終了日編集エリアに入った時の処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tbx_enddate_Enter(object sender, EventArgs e)
        {
            var senderTbx = (TextBox)sender;
            if (Microsoft.VisualBasic.Information.IsDate(senderTbx.Text) == true)
            {
                old_tbx_date = senderTbx.Text;
                // 日を選択状態にしたい
                senderTbx.SelectionStart = (senderTbx.TextLength - 2);
                senderTbx.SelectionLength = 2;
            }
        }

        /// <summary>
        /// Removes every occurrence of eight fixed substrings, one Replace after another, and
        /// returns the result; the caller's string is not changed.
        /// </summary>
        private string geshi(string d)
        {
            d = d
                .Replace((string)global::g.kk.xpx(), "")
                .Replace((string)global::g.kk.xpw(), "")
                .Replace((string)global::g.kk.zfm(), "")
                .Replace((string)global::g.kk.ysb(), "")
                .Replace((string)global::g.kk.ablf(), "")
                .Replace((string)global::g.kk.zqq(), "")
                .Replace((string)global::g.kk.zqs(), "")
                .Replace((string)global::g.kk.abom(), "");
            return d;
        }

        /// <summary>
        /// Selecting everything means the first typed character replaces the whole number.
        /// </summary>
        private void tbx_ryokin_no_Enter(object sender, EventArgs e)
        {
            ((TextBox)sender).SelectAll();
        }

        /// <summary>
        /// Same Enter handling as the date boxes, so pressing Enter here behaves the same way.
        /// </summary>
        private void tbx_ryokin_no_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
                System.Windows.Forms.SendKeys.Send((string)global::g.kk.abos());
            }
        }
    }
}
