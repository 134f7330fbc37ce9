/*
 * Lays out the lock dialog and exposes whether its lock was opened. The unlock area starts folded,
 * and the two link labels swap which of its two panels shows.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
  public partial class DialogSpecLock
  {
    // The name w.EtcFunction uses for m_is_lock_open.
    internal bool IsLockOpen
    {
      get
      {
        return m_is_lock_open;
      }
    }

    [System.Diagnostics.DebuggerStepThrough()]
    private void InitializeComponent()
    {
      this.Panel1 = new Panel();
      this.pbx_icon = new PictureBox();
      this.lbl_msg = new Label();
      this.Label1 = new Label();
      this.btn_close = new Button();
      this.GroupBox1 = new GroupBox();
      this.pnl_closed = new Panel();
      this.lbl_open = new LabelEx();
      this.pnl_opened = new Panel();
      this.gbx_deposit = new GroupBox();
      this.Label2 = new Label();
      this.lbl_warn = new Label();
      this.btn_unlock = new Button();
      this.lbl_close = new LabelEx();
      this.btn_dummy = new Button();
      this.Panel1.SuspendLayout();
      this.GroupBox1.SuspendLayout();
      this.pnl_closed.SuspendLayout();
      this.pnl_opened.SuspendLayout();
      this.gbx_deposit.SuspendLayout();
      this.SuspendLayout();
      //
      // Panel1
      //
      this.Panel1.BackColor = Color.White;
      this.Panel1.Controls.Add(this.pbx_icon);
      this.Panel1.Controls.Add(this.lbl_msg);
      this.Panel1.Controls.Add(this.Label1);
      this.Panel1.Location = new Point(12, 12);
      this.Panel1.Name = "Panel1";
      this.Panel1.Size = new Size(380, 90);
      this.Panel1.TabIndex = 0;
      //
      // pbx_icon
      //
      this.pbx_icon.Image = SystemIcons.Warning.ToBitmap();
      this.pbx_icon.Location = new Point(12, 20);
      this.pbx_icon.Name = "pbx_icon";
      this.pbx_icon.Size = new Size(32, 32);
      this.pbx_icon.TabStop = false;
      //
      // lbl_msg
      //
      this.lbl_msg.Location = new Point(56, 12);
      this.lbl_msg.Name = "lbl_msg";
      this.lbl_msg.Size = new Size(312, 40);
      this.lbl_msg.TabIndex = 0;
      //
      // Label1
      //
      this.Label1.Location = new Point(56, 56);
      this.Label1.Name = "Label1";
      this.Label1.Size = new Size(312, 24);
      this.Label1.TabIndex = 1;
      //
      // GroupBox1
      //
      this.GroupBox1.Controls.Add(this.pnl_closed);
      this.GroupBox1.Controls.Add(this.pnl_opened);
      this.GroupBox1.Location = new Point(12, 108);
      this.GroupBox1.Name = "GroupBox1";
      this.GroupBox1.Size = new Size(380, 130);
      this.GroupBox1.TabIndex = 1;
      this.GroupBox1.TabStop = false;
      //
      // pnl_closed: the unlock part folded away; lbl_open unfolds it.
      //
      this.pnl_closed.Controls.Add(this.lbl_open);
      this.pnl_closed.Location = new Point(6, 16);
      this.pnl_closed.Name = "pnl_closed";
      this.pnl_closed.Size = new Size(368, 28);
      this.pnl_closed.TabIndex = 0;
      //
      // lbl_open
      //
      this.lbl_open.Cursor = Cursors.Hand;
      this.lbl_open.Location = new Point(4, 4);
      this.lbl_open.Name = "lbl_open";
      this.lbl_open.Size = new Size(360, 20);
      this.lbl_open.TabIndex = 0;
      //
      // pnl_opened: the unlock button with its warning; lbl_close folds it away.
      //
      this.pnl_opened.Controls.Add(this.gbx_deposit);
      this.pnl_opened.Controls.Add(this.lbl_close);
      this.pnl_opened.Location = new Point(6, 16);
      this.pnl_opened.Name = "pnl_opened";
      this.pnl_opened.Size = new Size(368, 108);
      this.pnl_opened.TabIndex = 1;
      this.pnl_opened.Visible = false;
      //
      // lbl_close
      //
      this.lbl_close.Cursor = Cursors.Hand;
      this.lbl_close.Location = new Point(4, 4);
      this.lbl_close.Name = "lbl_close";
      this.lbl_close.Size = new Size(360, 20);
      this.lbl_close.TabIndex = 0;
      //
      // gbx_deposit
      //
      this.gbx_deposit.Controls.Add(this.Label2);
      this.gbx_deposit.Controls.Add(this.lbl_warn);
      this.gbx_deposit.Controls.Add(this.btn_unlock);
      this.gbx_deposit.Location = new Point(4, 28);
      this.gbx_deposit.Name = "gbx_deposit";
      this.gbx_deposit.Size = new Size(360, 76);
      this.gbx_deposit.TabIndex = 1;
      this.gbx_deposit.TabStop = false;
      //
      // Label2
      //
      this.Label2.Location = new Point(8, 16);
      this.Label2.Name = "Label2";
      this.Label2.Size = new Size(220, 20);
      this.Label2.TabIndex = 0;
      //
      // lbl_warn
      //
      this.lbl_warn.ForeColor = Color.Red;
      this.lbl_warn.Location = new Point(8, 40);
      this.lbl_warn.Name = "lbl_warn";
      this.lbl_warn.Size = new Size(220, 30);
      this.lbl_warn.TabIndex = 1;
      //
      // btn_unlock
      //
      this.btn_unlock.Location = new Point(236, 22);
      this.btn_unlock.Name = "btn_unlock";
      this.btn_unlock.Size = new Size(116, 40);
      this.btn_unlock.TabIndex = 2;
      this.btn_unlock.UseVisualStyleBackColor = true;
      //
      // btn_close
      //
      this.btn_close.DialogResult = DialogResult.Cancel;
      this.btn_close.Location = new Point(272, 248);
      this.btn_close.Name = "btn_close";
      this.btn_close.Size = new Size(120, 36);
      this.btn_close.TabIndex = 2;
      this.btn_close.UseVisualStyleBackColor = true;
      //
      // btn_dummy: takes the focus so no button is pressed by a stray Enter.
      //
      this.btn_dummy.Location = new Point(-100, -100);
      this.btn_dummy.Name = "btn_dummy";
      this.btn_dummy.Size = new Size(1, 1);
      this.btn_dummy.TabIndex = 3;
      //
      // DialogSpecLock
      //
      this.CancelButton = this.btn_close;
      this.ClientSize = new Size(404, 296);
      this.Controls.Add(this.Panel1);
      this.Controls.Add(this.GroupBox1);
      this.Controls.Add(this.btn_close);
      this.Controls.Add(this.btn_dummy);
      this.FormBorderStyle = FormBorderStyle.FixedDialog;
      this.MaximizeBox = false;
      this.MinimizeBox = false;
      this.Name = "DialogSpecLock";
      this.ShowInTaskbar = false;
      this.StartPosition = FormStartPosition.CenterParent;
      this.Panel1.ResumeLayout(false);
      this.GroupBox1.ResumeLayout(false);
      this.pnl_closed.ResumeLayout(false);
      this.pnl_opened.ResumeLayout(false);
      this.gbx_deposit.ResumeLayout(false);
      this.ResumeLayout(false);
    }

    private void DialogSpecLock_Load(object sender, EventArgs e)
    {
      // Names the PC that holds the lock.
      this.lbl_msg.Text = m_pc_nickname;
    }

    private void DialogSpecLock_Shown(object sender, EventArgs e)
    {
      // Runs on Shown rather than Load, since focus set before the form is visible does not hold.
      this.btn_dummy.Focus();
    }

    private void lbl_open_Click(object sender, EventArgs e)
    {
      this.pnl_closed.Visible = false;
      this.pnl_opened.Visible = true;
    }

    private void lbl_close_Click(object sender, EventArgs e)
    {
      this.pnl_opened.Visible = false;
      this.pnl_closed.Visible = true;
    }
  }
}
