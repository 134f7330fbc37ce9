/*
 * Copies the caller's filter fields into the controls on load and keeps each group box or panel
 * enabled or visible in step with its check box. On OK it writes the controls back into the same
 * fields. The card name and insurance company flags only come back set when their check box is on;
 * otherwise they are "" or false.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
  // The spreadsheet filter dialog's handlers and its controls (InitializeComponent).
  public partial class DialogSpreadSheetFilter
  {
    // The current filter is shown: card company list, insurance choice and excluded sales.
    private void DialogSpreadSheetFilter_Load(object sender, EventArgs e)
    {
      cbbx_creditcard_list.Items.Clear();
      if (m_card_corp_list != null)
      {
        foreach (string name in m_card_corp_list)
        {
          cbbx_creditcard_list.Items.Add(name);
        }
      }
      // A saved card name missing from the list falls back to the first entry; with an empty list
      // the index stays -1, so nothing is selected.
      int index = cbbx_creditcard_list.Items.IndexOf(m_filter_cregitcard);
      if (index < 0 && cbbx_creditcard_list.Items.Count > 0)
      {
        index = 0;
      }
      cbbx_creditcard_list.SelectedIndex = index;
      cbx_creditcardonly.Checked = m_is_disp_creditcardonly;
      gbx_creaditcardonly.Enabled = m_is_disp_creditcardonly;

      cbx_ins.Checked = m_filter_ins;
      rbtn_disp_by_anicom.Checked = m_filter_ins_anicom;
      rbtn_disp_by_ipet.Checked = m_filter_ins_ipet;
      rbtn_disp_by_pf.Checked = m_filter_ins_pf;
      // With all three flags false, anicom is checked so the group always has one choice.
      if (!m_filter_ins_anicom && !m_filter_ins_ipet && !m_filter_ins_pf)
      {
        rbtn_disp_by_anicom.Checked = true;
      }
      gbx_disp_by_ins.Enabled = m_filter_ins;

      cbx_disp_excluded.Checked = m_is_disp_exclude;
      pnl_exclude_msg.Visible = m_is_disp_exclude;
    }

    private void cbx_creditcardonly_CheckedChanged(object sender, EventArgs e)
    {
      gbx_creaditcardonly.Enabled = cbx_creditcardonly.Checked;
    }

    private void cbx_disp_excluded_CheckedChanged(object sender, EventArgs e)
    {
      pnl_exclude_msg.Visible = cbx_disp_excluded.Checked;
    }

    private void cbx_ins_CheckedChanged(object sender, EventArgs e)
    {
      gbx_disp_by_ins.Enabled = cbx_ins.Checked;
    }

    // The chosen filter is handed back through the public fields.
    private void btn_ok_Click(object sender, EventArgs e)
    {
      m_is_disp_creditcardonly = cbx_creditcardonly.Checked;
      // Convert.ToString turns a null SelectedItem into "", so an empty list returns "".
      m_filter_cregitcard = m_is_disp_creditcardonly ? Convert.ToString(cbbx_creditcard_list.SelectedItem) : "";
      m_filter_ins = cbx_ins.Checked;
      // Each company flag is false whenever insurance filtering is off, whatever radio stays
      // checked.
      m_filter_ins_anicom = m_filter_ins && rbtn_disp_by_anicom.Checked;
      m_filter_ins_ipet = m_filter_ins && rbtn_disp_by_ipet.Checked;
      m_filter_ins_pf = m_filter_ins && rbtn_disp_by_pf.Checked;
      m_is_disp_exclude = cbx_disp_excluded.Checked;
      DialogResult = DialogResult.OK;
      Close();
    }

    [System.Diagnostics.DebuggerStepThrough()]
    private void InitializeComponent()
    {
      this.components = new System.ComponentModel.Container();
      this.Panel1 = new System.Windows.Forms.Panel();
      this.btn_cancel = new System.Windows.Forms.Button();
      this.btn_ok = new System.Windows.Forms.Button();
      this.cbx_creditcardonly = new System.Windows.Forms.CheckBox();
      this.cbx_disp_excluded = new System.Windows.Forms.CheckBox();
      this.cbx_ins = new System.Windows.Forms.CheckBox();
      this.gbx_disp_by_ins = new System.Windows.Forms.GroupBox();
      this.rbtn_disp_by_anicom = new System.Windows.Forms.RadioButton();
      this.rbtn_disp_by_pf = new System.Windows.Forms.RadioButton();
      this.rbtn_disp_by_ipet = new System.Windows.Forms.RadioButton();
      this.Label2 = new System.Windows.Forms.Label();
      this.lbl_ins_none_msg = new System.Windows.Forms.Label();
      this.gbx_creaditcardonly = new System.Windows.Forms.GroupBox();
      this.cbbx_creditcard_list = new System.Windows.Forms.ComboBox();
      this.lbl_exclude_msg = new System.Windows.Forms.Label();
      this.cbx_selfreg_only = new System.Windows.Forms.CheckBox();
      this.pnl_exclude_msg = new System.Windows.Forms.Panel();
      this.Panel1.SuspendLayout();
      this.gbx_disp_by_ins.SuspendLayout();
      this.gbx_creaditcardonly.SuspendLayout();
      this.pnl_exclude_msg.SuspendLayout();
      this.SuspendLayout();
      //
      // Panel1
      //
      this.Panel1.Controls.Add(this.btn_cancel);
      this.Panel1.Controls.Add(this.btn_ok);
      this.Panel1.Location = new System.Drawing.Point(12, 12);
      this.Panel1.Name = "Panel1";
      this.Panel1.Size = new System.Drawing.Size(200, 40);
      //
      // cbx_creditcardonly
      //
      this.cbx_creditcardonly.Location = new System.Drawing.Point(12, 60);
      this.cbx_creditcardonly.Name = "cbx_creditcardonly";
      this.cbx_creditcardonly.Size = new System.Drawing.Size(380, 22);
      this.cbx_creditcardonly.Text = "クレジットカードのみ";
      //
      // cbx_disp_excluded
      //
      this.cbx_disp_excluded.Location = new System.Drawing.Point(12, 90);
      this.cbx_disp_excluded.Name = "cbx_disp_excluded";
      this.cbx_disp_excluded.Size = new System.Drawing.Size(380, 22);
      this.cbx_disp_excluded.Text = "除外した売上も表示";
      //
      // cbx_ins
      //
      this.cbx_ins.Location = new System.Drawing.Point(12, 120);
      this.cbx_ins.Name = "cbx_ins";
      this.cbx_ins.Size = new System.Drawing.Size(380, 22);
      this.cbx_ins.Text = "保険";
      //
      // gbx_disp_by_ins
      //
      this.gbx_disp_by_ins.Controls.Add(this.rbtn_disp_by_anicom);
      this.gbx_disp_by_ins.Controls.Add(this.rbtn_disp_by_pf);
      this.gbx_disp_by_ins.Controls.Add(this.rbtn_disp_by_ipet);
      this.gbx_disp_by_ins.Controls.Add(this.Label2);
      this.gbx_disp_by_ins.Controls.Add(this.lbl_ins_none_msg);
      this.gbx_disp_by_ins.Location = new System.Drawing.Point(12, 150);
      this.gbx_disp_by_ins.Name = "gbx_disp_by_ins";
      this.gbx_disp_by_ins.Size = new System.Drawing.Size(380, 90);
      this.gbx_disp_by_ins.Text = "保険";
      //
      // gbx_creaditcardonly
      //
      this.gbx_creaditcardonly.Controls.Add(this.cbbx_creditcard_list);
      this.gbx_creaditcardonly.Location = new System.Drawing.Point(12, 248);
      this.gbx_creaditcardonly.Name = "gbx_creaditcardonly";
      this.gbx_creaditcardonly.Size = new System.Drawing.Size(380, 60);
      this.gbx_creaditcardonly.Text = "カード会社";
      //
      // cbx_selfreg_only
      //
      this.cbx_selfreg_only.Location = new System.Drawing.Point(12, 316);
      this.cbx_selfreg_only.Name = "cbx_selfreg_only";
      this.cbx_selfreg_only.Size = new System.Drawing.Size(380, 22);
      this.cbx_selfreg_only.Text = "自院登録のみ";
      //
      // pnl_exclude_msg
      //
      this.pnl_exclude_msg.Controls.Add(this.lbl_exclude_msg);
      this.pnl_exclude_msg.Location = new System.Drawing.Point(12, 346);
      this.pnl_exclude_msg.Name = "pnl_exclude_msg";
      this.pnl_exclude_msg.Size = new System.Drawing.Size(380, 30);
      //
      // btn_cancel
      //
      this.btn_cancel.Location = new System.Drawing.Point(12, 12);
      this.btn_cancel.Name = "btn_cancel";
      this.btn_cancel.Size = new System.Drawing.Size(100, 30);
      this.btn_cancel.Text = "キャンセル";
      //
      // btn_ok
      //
      this.btn_ok.Location = new System.Drawing.Point(12, 50);
      this.btn_ok.Name = "btn_ok";
      this.btn_ok.Size = new System.Drawing.Size(100, 30);
      this.btn_ok.Text = "OK";
      //
      // rbtn_disp_by_anicom
      //
      this.rbtn_disp_by_anicom.Location = new System.Drawing.Point(12, 12);
      this.rbtn_disp_by_anicom.Name = "rbtn_disp_by_anicom";
      this.rbtn_disp_by_anicom.Size = new System.Drawing.Size(140, 22);
      this.rbtn_disp_by_anicom.Text = "アニコム";
      //
      // rbtn_disp_by_pf
      //
      this.rbtn_disp_by_pf.Location = new System.Drawing.Point(160, 12);
      this.rbtn_disp_by_pf.Name = "rbtn_disp_by_pf";
      this.rbtn_disp_by_pf.Size = new System.Drawing.Size(140, 22);
      this.rbtn_disp_by_pf.Text = "PF";
      //
      // rbtn_disp_by_ipet
      //
      this.rbtn_disp_by_ipet.Location = new System.Drawing.Point(12, 42);
      this.rbtn_disp_by_ipet.Name = "rbtn_disp_by_ipet";
      this.rbtn_disp_by_ipet.Size = new System.Drawing.Size(140, 22);
      this.rbtn_disp_by_ipet.Text = "アイペット";
      //
      // Label2
      //
      this.Label2.Location = new System.Drawing.Point(160, 42);
      this.Label2.Name = "Label2";
      this.Label2.Size = new System.Drawing.Size(100, 20);
      this.Label2.Text = "";
      //
      // lbl_ins_none_msg
      //
      this.lbl_ins_none_msg.Location = new System.Drawing.Point(12, 72);
      this.lbl_ins_none_msg.Name = "lbl_ins_none_msg";
      this.lbl_ins_none_msg.Size = new System.Drawing.Size(300, 20);
      this.lbl_ins_none_msg.Text = "";
      //
      // cbbx_creditcard_list
      //
      this.cbbx_creditcard_list.Location = new System.Drawing.Point(12, 12);
      this.cbbx_creditcard_list.Name = "cbbx_creditcard_list";
      this.cbbx_creditcard_list.Size = new System.Drawing.Size(250, 23);
      //
      // lbl_exclude_msg
      //
      this.lbl_exclude_msg.Location = new System.Drawing.Point(12, 12);
      this.lbl_exclude_msg.Name = "lbl_exclude_msg";
      this.lbl_exclude_msg.Size = new System.Drawing.Size(360, 20);
      this.lbl_exclude_msg.Text = "";
      //
      // DialogSpreadSheetFilter
      //
      this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
      this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
      this.ClientSize = new System.Drawing.Size(420, 360);
      this.Controls.Add(this.Panel1);
      this.Controls.Add(this.cbx_creditcardonly);
      this.Controls.Add(this.cbx_disp_excluded);
      this.Controls.Add(this.cbx_ins);
      this.Controls.Add(this.gbx_disp_by_ins);
      this.Controls.Add(this.gbx_creaditcardonly);
      this.Controls.Add(this.cbx_selfreg_only);
      this.Controls.Add(this.pnl_exclude_msg);
      this.Name = "DialogSpreadSheetFilter";
      this.Text = "表示条件";
      this.Panel1.ResumeLayout(false);
      this.gbx_disp_by_ins.ResumeLayout(false);
      this.gbx_creaditcardonly.ResumeLayout(false);
      this.pnl_exclude_msg.ResumeLayout(false);
      this.ResumeLayout(false);
    }
  }
}
