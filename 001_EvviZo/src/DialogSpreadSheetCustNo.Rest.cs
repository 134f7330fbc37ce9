/*
 * Shows the caller's customer number at a caller-given screen point, selected so typing replaces
 * it, and on OK stores the trimmed text back in m_cust_no and returns DialogResult.OK.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
  // The customer number dialog's handlers and its controls (InitializeComponent).
  public partial class DialogSpreadSheetCustNo
  {
    // Opens at the point given by the caller, with the customer number shown there.
    private void DialogSpreadSheetCustNo_Load(object sender, EventArgs e)
    {
      // Location is only honoured with a manual start position; otherwise the form picks its own
      // place.
      StartPosition = FormStartPosition.Manual;
      Location = m_startpos;
      tbx_cust_no.Text = m_cust_no;
    }

    private void DialogSpreadSheetCustNo_Shown(object sender, EventArgs e)
    {
      // Done in Shown, not Load, because the box must be visible to take focus.
      tbx_cust_no.Focus();
      tbx_cust_no.SelectAll();
    }

    private void tbx_cust_no_Leave(object sender, EventArgs e)
    {
      tbx_cust_no.Text = tbx_cust_no.Text.Trim();
    }

    private void btn_ok_Click(object sender, EventArgs e)
    {
      m_cust_no = tbx_cust_no.Text.Trim();
      DialogResult = DialogResult.OK;
    }

    [System.Diagnostics.DebuggerStepThrough()]
    private void InitializeComponent()
    {
      this.components = new System.ComponentModel.Container();
      this.Label1 = new System.Windows.Forms.Label();
      this.tbx_cust_no = new System.Windows.Forms.TextBox();
      this.btn_ok = new System.Windows.Forms.Button();
      this.btn_cancel = new System.Windows.Forms.Button();
      this.SuspendLayout();
      //
      // Label1
      //
      this.Label1.Location = new System.Drawing.Point(12, 12);
      this.Label1.Name = "Label1";
      this.Label1.Size = new System.Drawing.Size(100, 20);
      this.Label1.Text = "飼主番号";
      //
      // tbx_cust_no
      //
      this.tbx_cust_no.Location = new System.Drawing.Point(120, 12);
      this.tbx_cust_no.Name = "tbx_cust_no";
      this.tbx_cust_no.Size = new System.Drawing.Size(120, 23);
      //
      // btn_ok
      //
      this.btn_ok.Location = new System.Drawing.Point(12, 43);
      this.btn_ok.Name = "btn_ok";
      this.btn_ok.Size = new System.Drawing.Size(80, 30);
      this.btn_ok.Text = "OK";
      //
      // btn_cancel
      //
      this.btn_cancel.Location = new System.Drawing.Point(100, 43);
      this.btn_cancel.Name = "btn_cancel";
      this.btn_cancel.Size = new System.Drawing.Size(80, 30);
      this.btn_cancel.Text = "キャンセル";
      //
      // DialogSpreadSheetCustNo
      //
      this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
      this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
      this.ClientSize = new System.Drawing.Size(300, 90);
      this.Controls.Add(this.Label1);
      this.Controls.Add(this.tbx_cust_no);
      this.Controls.Add(this.btn_ok);
      this.Controls.Add(this.btn_cancel);
      this.Name = "DialogSpreadSheetCustNo";
      this.Text = "飼主番号";
      this.ResumeLayout(false);
    }
  }
}
