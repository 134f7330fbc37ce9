using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
  [DesignerGenerated()]
  public partial class DialogSpecLock : Form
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

    //Required by the Windows Form Designer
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
    [AccessedThroughProperty("btn_close")]
    private Button _btn_close;

    internal /*private*/ virtual Button btn_close
    {
      get
      {
        return _btn_close;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        EventHandler value2 = btn_close_Click;
        if (_btn_close != null)
        {
          _btn_close.Click -= value2;
        }

        _btn_close = value;
        if (_btn_close != null)
        {
          _btn_close.Click += value2;
        }
      }
    }
    [AccessedThroughProperty("pbx_icon")]
    private PictureBox _pbx_icon;

    internal /*private*/ virtual PictureBox pbx_icon
    {
      get
      {
        return _pbx_icon;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _pbx_icon = value;
      }
    }
    [AccessedThroughProperty("lbl_msg")]
    private Label _lbl_msg;

    internal /*private*/ virtual Label lbl_msg
    {
      get
      {
        return _lbl_msg;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _lbl_msg = value;
      }
    }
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
    [AccessedThroughProperty("lbl_close")]
    private LabelEx _lbl_close;

    internal /*private*/ virtual LabelEx lbl_close
    {
      get
      {
        return _lbl_close;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        EventHandler value2 = lbl_close_Click;
        if (_lbl_close != null)
        {
          _lbl_close.Click -= value2;
        }

        _lbl_close = value;
        if (_lbl_close != null)
        {
          _lbl_close.Click += value2;
        }
      }
    }
    [AccessedThroughProperty("gbx_deposit")]
    private GroupBox _gbx_deposit;

    internal /*private*/ virtual GroupBox gbx_deposit
    {
      get
      {
        return _gbx_deposit;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _gbx_deposit = value;
      }
    }
    [AccessedThroughProperty("GroupBox1")]
    private GroupBox _GroupBox1;

    internal /*private*/ virtual GroupBox GroupBox1
    {
      get
      {
        return _GroupBox1;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _GroupBox1 = value;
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
    [AccessedThroughProperty("pnl_closed")]
    private Panel _pnl_closed;

    internal /*private*/ virtual Panel pnl_closed
    {
      get
      {
        return _pnl_closed;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _pnl_closed = value;
      }
    }
    [AccessedThroughProperty("lbl_open")]
    private LabelEx _lbl_open;

    internal /*private*/ virtual LabelEx lbl_open
    {
      get
      {
        return _lbl_open;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        EventHandler value2 = lbl_open_Click;
        if (_lbl_open != null)
        {
          _lbl_open.Click -= value2;
        }

        _lbl_open = value;
        if (_lbl_open != null)
        {
          _lbl_open.Click += value2;
        }
      }
    }
    [AccessedThroughProperty("pnl_opened")]
    private Panel _pnl_opened;

    internal /*private*/ virtual Panel pnl_opened
    {
      get
      {
        return _pnl_opened;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _pnl_opened = value;
      }
    }
    [AccessedThroughProperty("btn_unlock")]
    private Button _btn_unlock;

    internal /*private*/ virtual Button btn_unlock
    {
      get
      {
        return _btn_unlock;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        EventHandler value2 = btn_unlock_Click;
        if (_btn_unlock != null)
        {
          _btn_unlock.Click -= value2;
        }

        _btn_unlock = value;
        if (_btn_unlock != null)
        {
          _btn_unlock.Click += value2;
        }
      }
    }
    [AccessedThroughProperty("lbl_warn")]
    private Label _lbl_warn;

    internal /*private*/ virtual Label lbl_warn
    {
      get
      {
        return _lbl_warn;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _lbl_warn = value;
      }
    }
    [AccessedThroughProperty("btn_dummy")]
    private Button _btn_dummy;

    internal /*private*/ virtual Button btn_dummy
    {
      get
      {
        return _btn_dummy;
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
        _btn_dummy = value;
      }
    }

    private string m_pc_nickname;

    internal bool m_is_lock_open;

    public DialogSpecLock(string pc_nickname)
    {
      Load += DialogSpecLock_Load;
      Shown += DialogSpecLock_Shown;
      m_is_lock_open = false;
      InitializeComponent();
      m_pc_nickname = pc_nickname;
    }

    private void btn_close_Click(object sender, EventArgs e)
    {
      Close();
    }

    private void btn_unlock_Click(object sender, EventArgs e)
    {
      if (MessageBox.Show("", "", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) == DialogResult.Yes)
      {
        m_is_lock_open = true;
        Close();
      }
    }
  }
}
