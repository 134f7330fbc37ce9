/*
 * Holds the fixed message strings for the message dialog and sets its icon on load.
 */
using System;
using System.Drawing;

namespace EvviZo
{
    // The texts the dialog shows (Constants) and its Load.
    public partial class DialogSalesEditMsg
    {
        /// <summary>
        /// この画面の表示文字列
        /// </summary>
        private static class Constants
        {
            internal const string SET_MANUAL = "マニュアル";
            internal const string MSG_ERR_INST_PDF = "PDFファイルを表示するソフトがインストールされていません。";
            /// <summary>
            /// These three strings form one message in parts. The first ends with a line break, and
            /// the second and third open and close a parenthesis, so text placed between them
            /// appears in brackets on its own line.
            /// </summary>
            internal const string MSG_ERR_NO_PCV = "ファイルが見つかりません。\r\n";
            internal const string MSG_ERR_NO_PCV1 = "\r\n(";
            internal const string MSG_ERR_NO_PCV2 = ")";
            internal const string M_KAKUNIN = "確認";
            internal const string ERR_OPEN_PDF = "PDFファイルを開けませんでした。\r\n";
            internal const string M_EXCLAM = "警告";
        }

        private void DialogSalesEditMsg_Load(object sender, EventArgs e)
        {
            // The system Icon is converted with ToBitmap because PictureBox.Image takes an Image.
            pbx_icon.Image = SystemIcons.Information.ToBitmap();
        }
    }
}
