using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
  [DesignerGenerated()]
  public partial class DialogSpreadSheetCustNo : Form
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
    [AccessedThroughProperty("Label1")]
    private Label _Label1;

    internal /*private*/ virtual Label Label1
    {
      get
      {
        return _Label1;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _Label1 = value;
      }
    }
    [AccessedThroughProperty("tbx_cust_no")]
    private TextBox _tbx_cust_no;

    internal /*private*/ virtual TextBox tbx_cust_no
    {
      get
      {
        return _tbx_cust_no;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        EventHandler value2 = tbx_cust_no_Leave;

        KeyPressEventHandler value3 = tbx_cust_no_KeyPress;
        if (_tbx_cust_no != null)
        {
          _tbx_cust_no.Leave -= value2;
          _tbx_cust_no.KeyPress -= value3;
        }

        _tbx_cust_no = value;
        if (_tbx_cust_no != null)
        {
          _tbx_cust_no.Leave += value2;
          _tbx_cust_no.KeyPress += value3;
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

    private Point m_startpos;

    internal string m_cust_no;

    public DialogSpreadSheetCustNo(Point startpos, string cust_no)
    {
      Load += DialogSpreadSheetCustNo_Load;
      Shown += DialogSpreadSheetCustNo_Shown;
      m_cust_no = "";
      InitializeComponent();
      m_cust_no = cust_no;
      m_startpos = startpos;
    }

    private void tbx_cust_no_KeyPress(object sender, KeyPressEventArgs e)
    {
      if (e.KeyChar == '\r')
      {
        SendKeys.SendWait("");
      }
    }

    private void btn_cancel_Click(object sender, EventArgs e)
    {
      DialogResult = DialogResult.Cancel;
    }
  }
}
