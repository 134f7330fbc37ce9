/*
 * Offers three ways out of a date prompt and reports the choice through DialogResult. Continue and
 * Today both close with OK, so a caller that needs to tell them apart must look at its own text
 * box, which only Today rewrites.
 */
using System;
using System.Windows.Forms;
using VBA = Microsoft.VisualBasic;
using AdjustUtility = w.EtcFunction;

namespace EvviZo
{
    public partial class DialogAccountDateNotToday
    {
        private TextBox m_tbx;
        private string m_date_name;

        /// <summary>
        /// The caller's text box is kept so that Today can write into it directly. date_name begins
        /// the notice text.
        /// </summary>
        public DialogAccountDateNotToday(TextBox tbx, string date_name)
        {
            this.Load += DialogAccountDateNotToday_Load;
            this.InitializeComponent();

            // 受け取ったコントローラ参照を渡す
            this.m_tbx = tbx;
            this.m_date_name = date_name;
        }

        // 継続
        private void btn_continue_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.OK;             // DialogResultを セットして フォーム非表示
        }

        // 本日
        private void btn_today_Click(object sender, EventArgs e)
        {
            // Today is the current date at midnight. The format string decides how it is written
            // into the caller's box.
            m_tbx.Text = VBA.DateAndTime.Today.ToString((string)global::g.kk.ydn());
            // The notice is built from the new box text, so it runs only after the assignment
            // above.
            AdjustUtility.ShowNotice(m_date_name + (string)global::g.kk.ajyt() + m_tbx.Text + (string)global::g.kk.bahq());
            DialogResult = DialogResult.OK;             // DialogResultを セットして フォーム非表示
        }

        // 閉じる
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.Cancel;         // DialogResultを セットして フォーム非表示
        }

    }
}
