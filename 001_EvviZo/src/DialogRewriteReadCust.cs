/*
 * Runs a card-reading dialog that polls with a WinForms timer and shuts down the RewriteCard
 * connection when it closes. The constructor attaches the Load, FormClosing and Shown handlers and
 * sets the result strings to empty before the controls are built. StartReadTimer and StopReadTimer
 * keep at most one timer alive, and both exit paths stop it first. resultFile and resultData are
 * internal, so other code in the assembly can read them.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Windows.Forms;

namespace EvviZo
{
    [DesignerGenerated()]
    public partial class DialogRewriteReadCust : System.Windows.Forms.Form
    {
        public DialogRewriteReadCust()
        {
            this.Load += new System.EventHandler(this.DialogRewriteReadCust_Load);
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.DialogRewriteReadCust_FormClosing);
            this.Shown += new System.EventHandler(this.DialogRewriteReadCust_Shown);

            resultFile = "";
            resultData = "";
            readData = "";
            this.readTimer = null;

            InitializeComponent();
        }

        /// <summary>
        /// Null whenever no polling is active.
        /// </summary>
        private Timer readTimer;


        /// <summary>
        /// フォームが閉じるとき
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void DialogRewriteReadCust_FormClosing(System.Object sender, System.Windows.Forms.FormClosingEventArgs e)
        {
            this.StopReadTimer();
            // The flag is cleared after CRWTerminate, so a later close path finds it false and
            // does not terminate a second time.
            if (global::w.RewriteCard.sBln_DLLActiveFlag)
            {
                global::w.RewriteCard.CRWTerminate();
                global::w.RewriteCard.sBln_DLLActiveFlag = false;
            }
        }

        //' 「閉じる」ボタンクリック時
        private void btn_close_Click(System.Object sender, System.EventArgs e)
        {
            this.StopReadTimer();
            if (global::w.RewriteCard.sBln_DLLActiveFlag)
            {
                // Resetting here matters because Close() below raises FormClosing, which checks
                // the same flag.
                global::w.RewriteCard.CRWTerminate();
                global::w.RewriteCard.sBln_DLLActiveFlag = false;
            }
            this.Close();
        }

        #region "メソッド"

        private void StartReadTimer()
        {
            // Disposes any earlier timer first, so repeated starts never leave two timers calling
            // readResult_Tick.
            this.StopReadTimer();

            readTimer = new Timer();

            // 200 ms gives about five ticks per second on the UI thread.
            readTimer.Interval = 200;
            readTimer.Tick += this.readResult_Tick;
            readTimer.Start();

        }

        private void StopReadTimer()
        {
            // After the first call the field is null, so further calls do nothing.
            if (readTimer != null)
            {
                readTimer.Stop();
                readTimer.Dispose();
                readTimer = null;
            }
        }

        #endregion


        #region "宣言/変数"

        private String readData;

        internal String resultFile;
        internal String resultData;

        #endregion

    }
}
