using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
  [DesignerGenerated()]
  public partial class DialogSpreadSheetFilter : Form
  {
    // Form overrides dispose to clean up the component list.
    [DebuggerNonUserCode()]
    protected override void Dispose(bool disposing)
    {
      try
      {
        if (disposing && components != null)
        {
          components.Dispose();
        }
      }
      finally
      {
        base.Dispose(disposing);
      }
    }

    // Required by the Windows Form Designer
    private System.ComponentModel.IContainer components;
    [AccessedThroughProperty("Panel1")]
    private Panel _Panel1;

    internal /*private*/ virtual Panel Panel1
    {
      get
      {
        return _Panel1;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _Panel1 = value;
      }
    }
    [AccessedThroughProperty("btn_cancel")]
    private Button _btn_cancel;

    internal /*private*/ virtual Button btn_cancel
    {
      get
      {
        return _btn_cancel;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        EventHandler value2 = btn_cancel_Click;
        if (_btn_cancel != null)
        {
          _btn_cancel.Click -= value2;
        }

        _btn_cancel = value;
        if (_btn_cancel != null)
        {
          _btn_cancel.Click += value2;
        }
      }
    }
    [AccessedThroughProperty("btn_ok")]
    private Button _btn_ok;

    internal /*private*/ virtual Button btn_ok
    {
      get
      {
        return _btn_ok;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        EventHandler value2 = btn_ok_Click;
        if (_btn_ok != null)
        {
          _btn_ok.Click -= value2;
        }

        _btn_ok = value;
        if (_btn_ok != null)
        {
          _btn_ok.Click += value2;
        }
      }
    }
    [AccessedThroughProperty("cbx_creditcardonly")]
    private CheckBox _cbx_creditcardonly;

    internal /*private*/ virtual CheckBox cbx_creditcardonly
    {
      get
      {
        return _cbx_creditcardonly;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        EventHandler value2 = cbx_creditcardonly_CheckedChanged;
        if (_cbx_creditcardonly != null)
        {
          _cbx_creditcardonly.CheckedChanged -= value2;
        }

        _cbx_creditcardonly = value;
        if (_cbx_creditcardonly != null)
        {
          _cbx_creditcardonly.CheckedChanged += value2;
        }
      }
    }
    [AccessedThroughProperty("cbx_disp_excluded")]
    private CheckBox _cbx_disp_excluded;

    internal /*private*/ virtual CheckBox cbx_disp_excluded
    {
      get
      {
        return _cbx_disp_excluded;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        EventHandler value2 = cbx_disp_excluded_CheckedChanged;
        if (_cbx_disp_excluded != null)
        {
          _cbx_disp_excluded.CheckedChanged -= value2;
        }

        _cbx_disp_excluded = value;
        if (_cbx_disp_excluded != null)
        {
          _cbx_disp_excluded.CheckedChanged += value2;
        }
      }
    }
    [AccessedThroughProperty("cbx_ins")]
    private CheckBox _cbx_ins;

    internal /*private*/ virtual CheckBox cbx_ins
    {
      get
      {
        return _cbx_ins;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        EventHandler value2 = cbx_ins_CheckedChanged;
        if (_cbx_ins != null)
        {
          _cbx_ins.CheckedChanged -= value2;
        }

        _cbx_ins = value;
        if (_cbx_ins != null)
        {
          _cbx_ins.CheckedChanged += value2;
        }
      }
    }
    [AccessedThroughProperty("gbx_disp_by_ins")]
    private GroupBox _gbx_disp_by_ins;

    internal /*private*/ virtual GroupBox gbx_disp_by_ins
    {
      get
      {
        return _gbx_disp_by_ins;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _gbx_disp_by_ins = value;
      }
    }
    [AccessedThroughProperty("rbtn_disp_by_anicom")]
    private RadioButton _rbtn_disp_by_anicom;

    internal /*private*/ virtual RadioButton rbtn_disp_by_anicom
    {
      get
      {
        return _rbtn_disp_by_anicom;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _rbtn_disp_by_anicom = value;
      }
    }
    [AccessedThroughProperty("rbtn_disp_by_pf")]
    private RadioButton _rbtn_disp_by_pf;

    internal /*private*/ virtual RadioButton rbtn_disp_by_pf
    {
      get
      {
        return _rbtn_disp_by_pf;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _rbtn_disp_by_pf = value;
      }
    }
    [AccessedThroughProperty("rbtn_disp_by_ipet")]
    private RadioButton _rbtn_disp_by_ipet;

    internal /*private*/ virtual RadioButton rbtn_disp_by_ipet
    {
      get
      {
        return _rbtn_disp_by_ipet;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _rbtn_disp_by_ipet = value;
      }
    }
    [AccessedThroughProperty("Label2")]
    private Label _Label2;

    internal /*private*/ virtual Label Label2
    {
      get
      {
        return _Label2;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _Label2 = value;
      }
    }
    [AccessedThroughProperty("lbl_ins_none_msg")]
    private Label _lbl_ins_none_msg;

    internal /*private*/ virtual Label lbl_ins_none_msg
    {
      get
      {
        return _lbl_ins_none_msg;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _lbl_ins_none_msg = value;
      }
    }
    [AccessedThroughProperty("gbx_creaditcardonly")]
    private GroupBox _gbx_creaditcardonly;

    internal /*private*/ virtual GroupBox gbx_creaditcardonly
    {
      get
      {
        return _gbx_creaditcardonly;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _gbx_creaditcardonly = value;
      }
    }
    [AccessedThroughProperty("cbbx_creditcard_list")]
    private ComboBox _cbbx_creditcard_list;

    internal /*private*/ virtual ComboBox cbbx_creditcard_list
    {
      get
      {
        return _cbbx_creditcard_list;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _cbbx_creditcard_list = value;
      }
    }
    [AccessedThroughProperty("lbl_exclude_msg")]
    private Label _lbl_exclude_msg;

    internal /*private*/ virtual Label lbl_exclude_msg
    {
      get
      {
        return _lbl_exclude_msg;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _lbl_exclude_msg = value;
      }
    }
    [AccessedThroughProperty("cbx_selfreg_only")]
    private CheckBox _cbx_selfreg_only;

    internal /*private*/ virtual CheckBox cbx_selfreg_only
    {
      get
      {
        return _cbx_selfreg_only;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _cbx_selfreg_only = value;
      }
    }
    [AccessedThroughProperty("pnl_exclude_msg")]
    private Panel _pnl_exclude_msg;

    internal /*private*/ virtual Panel pnl_exclude_msg
    {
      get
      {
        return _pnl_exclude_msg;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _pnl_exclude_msg = value;
      }
    }

    // Filter items
    public bool m_is_disp_creditcardonly;

    public string m_filter_cregitcard;

    public bool m_filter_ins;

    public bool m_filter_ins_anicom;

    public bool m_filter_ins_ipet;

    public bool m_filter_ins_pf;

    public bool m_is_disp_exclude;

    // リストデータ
    private List<string> m_card_corp_list;

    public DialogSpreadSheetFilter(bool is_credit, string filter_cregitcard, bool is_ins_anicom, bool is_ins_ipet, bool is_ins_pf, bool is_exclude, List<string> card_corp_list)
    {
      Load += DialogSpreadSheetFilter_Load;
      m_is_disp_creditcardonly = false;
      m_filter_cregitcard = "";
      m_filter_ins = false;
      m_filter_ins_anicom = false;
      m_filter_ins_ipet = false;
      m_filter_ins_pf = false;
      m_is_disp_exclude = false;
      InitializeComponent();
      m_is_disp_creditcardonly = is_credit;
      m_filter_cregitcard = filter_cregitcard;
      if (is_ins_anicom || is_ins_ipet || is_ins_pf)
      {
        m_filter_ins = true;
      }
      m_filter_ins_anicom = is_ins_anicom;
      m_filter_ins_ipet = is_ins_ipet;
      m_filter_ins_pf = is_ins_pf;
      m_is_disp_exclude = is_exclude;
      m_card_corp_list = card_corp_list;
    }

    private void btn_cancel_Click(object sender, EventArgs e)
    {
      DialogResult = DialogResult.Cancel;
      Close();
    }
  }
}
