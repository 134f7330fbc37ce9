/*
 * Watches the card text box and, once the read text ends with "?", passes it out through sendstr
 * and recog and closes with OK.
 */
namespace EvviZo
{
    using System;
    using System.Windows.Forms;

    public partial class DialogTCardRead
    {
        /// <summary>
        /// 読み取ったカードの文字列: 終了符号 (?) まで届いたら受け渡して閉じる
        /// </summary>
        private void tbx_mag_card_TextChanged(object sender, EventArgs e)
        {
            string text = tbx_mag_card.Text;
            // Partial reads without the end mark are ignored.
            if (text.EndsWith("?"))
            {
                sendstr = text;
                recog = text;
                DialogResult = DialogResult.OK;
            }
        }
    }
}
