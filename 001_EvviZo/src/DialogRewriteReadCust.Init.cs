/*
 * Runs one card read inside a dialog. Load resets the shared RewriteCard flags and initializes the
 * unit. Shown starts the read timer only if that init succeeded. A tick that reads successfully
 * stores the trimmed data in resultData, ejects the card and closes the dialog with OK.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    // The rest of DialogRewriteReadCust: InitializeComponent and the card read. The card unit is
    // set up when the dialog opens; the timer then waits for a card, and the karte number read
    // from it (resultData) names the customer.
    public partial class DialogRewriteReadCust
    {
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.PanelEx1 = new PanelEx();
            this.Label1 = new System.Windows.Forms.Label();
            this.pnl_msg = new PanelEx();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.pbx_info = new System.Windows.Forms.PictureBox();
            this.lbl_msg = new System.Windows.Forms.Label();
            this.btn_close = new System.Windows.Forms.Button();
            this.pnl_status = new PanelEx();
            this.lbl_status = new System.Windows.Forms.Label();
            this.Label3 = new System.Windows.Forms.Label();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.lbl_cust_name = new System.Windows.Forms.Label();
            this.PanelEx1.SuspendLayout();
            this.pnl_msg.SuspendLayout();
            this.pnl_status.SuspendLayout();
            this.Panel1.SuspendLayout();
            this.SuspendLayout();
            //
            // PanelEx1
            //
            this.PanelEx1.Controls.Add(this.Label1);
            this.PanelEx1.Location = new System.Drawing.Point(6, 6);
            this.PanelEx1.Size = new System.Drawing.Size(138, 41);
            this.PanelEx1.Name = "PanelEx1";
            this.PanelEx1.TabIndex = 0;
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(6, 6);
            this.Label1.Size = new System.Drawing.Size(120, 23);
            this.Label1.Name = "Label1";
            this.Label1.Text = "カードの読み取り";
            this.Label1.TabIndex = 1;
            //
            // pnl_msg
            //
            this.pnl_msg.Controls.Add(this.btn_cancel);
            this.pnl_msg.Controls.Add(this.pbx_info);
            this.pnl_msg.Controls.Add(this.lbl_msg);
            this.pnl_msg.Location = new System.Drawing.Point(150, 6);
            this.pnl_msg.Size = new System.Drawing.Size(370, 138);
            this.pnl_msg.Name = "pnl_msg";
            this.pnl_msg.TabIndex = 2;
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(6, 6);
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Text = "中止";
            this.btn_cancel.UseVisualStyleBackColor = true;
            this.btn_cancel.TabIndex = 3;
            //
            // pbx_info
            //
            this.pbx_info.Location = new System.Drawing.Point(112, 6);
            this.pbx_info.Size = new System.Drawing.Size(120, 120);
            this.pbx_info.Name = "pbx_info";
            this.pbx_info.TabIndex = 4;
            //
            // lbl_msg
            //
            this.lbl_msg.Location = new System.Drawing.Point(238, 6);
            this.lbl_msg.Size = new System.Drawing.Size(120, 23);
            this.lbl_msg.Name = "lbl_msg";
            this.lbl_msg.Text = "";
            this.lbl_msg.TabIndex = 5;
            //
            // btn_close
            //
            this.btn_close.Location = new System.Drawing.Point(6, 6);
            this.btn_close.Size = new System.Drawing.Size(100, 30);
            this.btn_close.Name = "btn_close";
            this.btn_close.Text = "閉じる";
            this.btn_close.UseVisualStyleBackColor = true;
            this.btn_close.TabIndex = 6;
            //
            // pnl_status
            //
            this.pnl_status.Controls.Add(this.lbl_status);
            this.pnl_status.Location = new System.Drawing.Point(526, 6);
            this.pnl_status.Size = new System.Drawing.Size(138, 41);
            this.pnl_status.Name = "pnl_status";
            this.pnl_status.TabIndex = 7;
            //
            // lbl_status
            //
            this.lbl_status.Location = new System.Drawing.Point(6, 6);
            this.lbl_status.Size = new System.Drawing.Size(120, 23);
            this.lbl_status.Name = "lbl_status";
            this.lbl_status.Text = "";
            this.lbl_status.TabIndex = 8;
            //
            // Label3
            //
            this.Label3.Location = new System.Drawing.Point(670, 6);
            this.Label3.Size = new System.Drawing.Size(120, 23);
            this.Label3.Name = "Label3";
            this.Label3.Text = "顧客";
            this.Label3.TabIndex = 9;
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.btn_close);
            this.Panel1.Location = new System.Drawing.Point(796, 6);
            this.Panel1.Size = new System.Drawing.Size(118, 48);
            this.Panel1.Name = "Panel1";
            this.Panel1.TabIndex = 10;
            //
            // lbl_cust_name
            //
            this.lbl_cust_name.Location = new System.Drawing.Point(920, 6);
            this.lbl_cust_name.Size = new System.Drawing.Size(120, 23);
            this.lbl_cust_name.Name = "lbl_cust_name";
            this.lbl_cust_name.Text = "";
            this.lbl_cust_name.TabIndex = 11;
            //
            // DialogRewriteReadCust
            //
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(1052, 200);
            this.Controls.Add(this.PanelEx1);
            this.Controls.Add(this.pnl_msg);
            this.Controls.Add(this.pnl_status);
            this.Controls.Add(this.Label3);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.lbl_cust_name);
            this.Name = "DialogRewriteReadCust";
            this.Text = "カードから顧客を読む";
            this.PanelEx1.ResumeLayout(false);
            this.pnl_msg.ResumeLayout(false);
            this.pnl_status.ResumeLayout(false);
            this.Panel1.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        private void DialogRewriteReadCust_Load(object sender, EventArgs e)
        {
            this.lbl_cust_name.Text = "";
            this.lbl_msg.Text = "カードを入れてください。";
            // Both flags are cleared before init so that a success or cancel left over from an
            // earlier use cannot carry over. After the call, the flag rather than ret decides
            // success.
            global::w.RewriteCard.sBln_RWInitFlag = false;
            global::w.RewriteCard.sBln_RWCancel = false;
            global::w.ClinicSettings.SetRewriteComPara();
            int ret = global::w.RewriteCard.setInitReWriteABS();
            if (!global::w.RewriteCard.sBln_RWInitFlag)
            {
                // On failure the return code is shown as text and the flag stays false, so Shown
                // never starts the timer and no read is tried.
                this.lbl_status.Text = Conversions.ToString(global::w.EtcFunction.GetCardReturnCodeText(ret));
            }
        }

        private void DialogRewriteReadCust_Shown(object sender, EventArgs e)
        {
            if (global::w.RewriteCard.sBln_RWInitFlag)
            {
                this.StartReadTimer();
            }
        }

        // カードを待って読む（読めたら顧客を表示して閉じる）
        private void readResult_Tick(object sender, EventArgs e)
        {
            // Stopping first keeps a slow read from being entered again by the next tick. The
            // timer is not restarted on -1 or any other failure, so only one attempt is made.
            this.StopReadTimer();
            string data = "";
            int ret = global::w.RewriteCard.setCardInReWriteABS(ref data);
            if (ret == 0)
            {
                this.readData = data.Trim();
                this.resultData = this.readData;
                this.lbl_cust_name.Text = this.readData;
                Label message = this.lbl_msg;
                Label status = this.lbl_status;
                // Ejects the card before closing, passing both labels so the call can write its
                // messages there.
                global::w.RewriteCard.cardOutReWriteABS(ref message, ref status);
                this.DialogResult = DialogResult.OK;
                this.Close();
            }
            else if (ret == -1)
            {
                this.lbl_msg.Text = "中止しました。";
            }
            else
            {
                this.lbl_msg.Text = "読み取れませんでした。";
            }
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            // The dialog stays open, and because only Shown starts the timer, reading does not
            // resume.
            global::w.RewriteCard.sBln_RWCancel = true;
            this.StopReadTimer();
        }
    }
}
