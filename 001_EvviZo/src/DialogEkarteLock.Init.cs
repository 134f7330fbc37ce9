/*
 * A notice that the karte is held by another PC, showing the PC nickname and the pet name. A
 * folding group swaps a short link panel for an unlock panel and back.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic;
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogEkarteLock
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Panel1 = new Panel();
			this.btn_close = new Button();
			this.lbl_msg2 = new Label();
			this.lbl_msg1 = new Label();
			this.pbx_icon = new PictureBox();
			this.pnl_closed = new Panel();
			this.lbl_open = new LabelEx();
			this.Label2 = new Label();
			this.GroupBox1 = new GroupBox();
			this.pnl_opened = new Panel();
			this.lbl_close = new LabelEx();
			this.gbx_deposit = new GroupBox();
			this.btn_unlock = new Button();
			this.lbl_warn = new Label();
			this.btn_dummy = new Button();
			this.Panel1.SuspendLayout();
			this.pnl_closed.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			this.pnl_opened.SuspendLayout();
			this.gbx_deposit.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// btn_close
			//
			this.btn_close.Location = new System.Drawing.Point(218, 12);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new System.Drawing.Size(88, 28);
			this.btn_close.TabIndex = 1;
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			//
			// lbl_msg2
			//
			this.lbl_msg2.Location = new System.Drawing.Point(312, 12);
			this.lbl_msg2.Name = "lbl_msg2";
			this.lbl_msg2.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_msg1
			//
			this.lbl_msg1.Location = new System.Drawing.Point(418, 12);
			this.lbl_msg1.Name = "lbl_msg1";
			this.lbl_msg1.Size = new System.Drawing.Size(100, 20);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new System.Drawing.Point(524, 12);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new System.Drawing.Size(100, 100);
			this.pbx_icon.TabStop = false;
			//
			// pnl_closed
			//
			this.pnl_closed.Location = new System.Drawing.Point(12, 138);
			this.pnl_closed.Name = "pnl_closed";
			this.pnl_closed.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_open
			//
			this.lbl_open.Location = new System.Drawing.Point(218, 138);
			this.lbl_open.Name = "lbl_open";
			this.lbl_open.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(324, 138);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(430, 138);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(200, 120);
			this.GroupBox1.TabStop = false;
			//
			// pnl_opened
			//
			this.pnl_opened.Location = new System.Drawing.Point(12, 264);
			this.pnl_opened.Name = "pnl_opened";
			this.pnl_opened.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_close
			//
			this.lbl_close.Location = new System.Drawing.Point(218, 264);
			this.lbl_close.Name = "lbl_close";
			this.lbl_close.Size = new System.Drawing.Size(100, 20);
			//
			// gbx_deposit
			//
			this.gbx_deposit.Location = new System.Drawing.Point(324, 264);
			this.gbx_deposit.Name = "gbx_deposit";
			this.gbx_deposit.Size = new System.Drawing.Size(200, 120);
			this.gbx_deposit.TabStop = false;
			//
			// btn_unlock
			//
			this.btn_unlock.Location = new System.Drawing.Point(530, 264);
			this.btn_unlock.Name = "btn_unlock";
			this.btn_unlock.Size = new System.Drawing.Size(88, 28);
			this.btn_unlock.TabIndex = 12;
			this.btn_unlock.UseVisualStyleBackColor = true;
			//
			// lbl_warn
			//
			this.lbl_warn.Location = new System.Drawing.Point(624, 264);
			this.lbl_warn.Name = "lbl_warn";
			this.lbl_warn.Size = new System.Drawing.Size(100, 20);
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(12, 390);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(88, 28);
			this.btn_dummy.TabIndex = 14;
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			// DialogEkarteLock
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 430);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.lbl_warn);
			this.Controls.Add(this.btn_unlock);
			this.Controls.Add(this.gbx_deposit);
			this.Controls.Add(this.lbl_close);
			this.Controls.Add(this.pnl_opened);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.lbl_open);
			this.Controls.Add(this.pnl_closed);
			this.Controls.Add(this.pbx_icon);
			this.Controls.Add(this.lbl_msg1);
			this.Controls.Add(this.lbl_msg2);
			this.Controls.Add(this.btn_close);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			//
			// The message panel holds the icon and the two messages; the group holds the folded and the
			// unfolded unlock part, one visible at a time.
			//
			this.Panel1.Controls.Add(this.pbx_icon);
			this.Panel1.Controls.Add(this.lbl_msg1);
			this.Panel1.Controls.Add(this.lbl_msg2);
			this.Panel1.Location = new System.Drawing.Point(12, 12);
			this.Panel1.Size = new System.Drawing.Size(380, 90);
			this.pbx_icon.Location = new System.Drawing.Point(12, 20);
			this.pbx_icon.Size = new System.Drawing.Size(32, 32);
			this.pbx_icon.Image = System.Drawing.SystemIcons.Warning.ToBitmap();
			this.lbl_msg1.Location = new System.Drawing.Point(56, 12);
			this.lbl_msg1.Size = new System.Drawing.Size(312, 30);
			this.lbl_msg2.Location = new System.Drawing.Point(56, 48);
			this.lbl_msg2.Size = new System.Drawing.Size(312, 30);
			this.GroupBox1.Controls.Add(this.pnl_closed);
			this.GroupBox1.Controls.Add(this.pnl_opened);
			this.GroupBox1.Location = new System.Drawing.Point(12, 108);
			this.GroupBox1.Size = new System.Drawing.Size(380, 130);
			this.pnl_closed.Controls.Add(this.lbl_open);
			this.pnl_closed.Location = new System.Drawing.Point(6, 16);
			this.pnl_closed.Size = new System.Drawing.Size(368, 28);
			this.lbl_open.Cursor = System.Windows.Forms.Cursors.Hand;
			this.lbl_open.Location = new System.Drawing.Point(4, 4);
			this.lbl_open.Size = new System.Drawing.Size(360, 20);
			this.pnl_opened.Controls.Add(this.lbl_close);
			this.pnl_opened.Controls.Add(this.gbx_deposit);
			this.pnl_opened.Location = new System.Drawing.Point(6, 16);
			this.pnl_opened.Size = new System.Drawing.Size(368, 108);
			this.pnl_opened.Visible = false;
			this.lbl_close.Cursor = System.Windows.Forms.Cursors.Hand;
			this.lbl_close.Location = new System.Drawing.Point(4, 4);
			this.lbl_close.Size = new System.Drawing.Size(360, 20);
			this.gbx_deposit.Controls.Add(this.Label2);
			this.gbx_deposit.Controls.Add(this.lbl_warn);
			this.gbx_deposit.Controls.Add(this.btn_unlock);
			this.gbx_deposit.Location = new System.Drawing.Point(4, 26);
			this.gbx_deposit.Size = new System.Drawing.Size(360, 78);
			this.Label2.Location = new System.Drawing.Point(8, 16);
			this.Label2.Size = new System.Drawing.Size(240, 20);
			this.lbl_warn.ForeColor = System.Drawing.Color.Red;
			this.lbl_warn.Location = new System.Drawing.Point(8, 40);
			this.lbl_warn.Size = new System.Drawing.Size(240, 30);
			this.btn_unlock.Location = new System.Drawing.Point(258, 30);
			this.btn_unlock.Size = new System.Drawing.Size(94, 28);
			this.btn_close.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.btn_close.Location = new System.Drawing.Point(298, 248);
			this.btn_dummy.Location = new System.Drawing.Point(-100, -100);
			this.CancelButton = this.btn_close;
			this.ClientSize = new System.Drawing.Size(404, 288);
			this.Name = "DialogEkarteLock";
			this.Panel1.ResumeLayout(false);
			this.pnl_closed.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.pnl_opened.ResumeLayout(false);
			this.gbx_deposit.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void lbl_open_Click(object sender, EventArgs e)
		{
			// Exactly one of the two panels is visible, since they share one location in the
			// group.
			pnl_closed.Visible = false;
			pnl_opened.Visible = true;
		}

		private void lbl_close_Click(object sender, EventArgs e)
		{
			pnl_opened.Visible = false;
			pnl_closed.Visible = true;
		}

		private void DialogEkarteLock_Load(object sender, EventArgs e)
		{
			// Names the PC that holds the karte and the pet.
			lbl_msg1.Text = _pcNickname;
			lbl_msg2.Text = _petName;
			pnl_opened.Visible = false;
			pnl_closed.Visible = true;
		}

		private void DialogEkarteLock_Shown(object sender, EventArgs e)
		{
			// The dummy button sits at (-100, -100), so the initial focus lands on a control
			// outside the view.
			btn_dummy.Focus();
		}
	}
}
