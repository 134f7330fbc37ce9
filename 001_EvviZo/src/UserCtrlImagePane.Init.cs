/*
 * Builds the pane's child controls and handles its focus frame, its selection and the item's
 * identity. The border colour is chosen at paint time from ContainsFocus. Enter and Leave set the
 * width and call Refresh, so both apply in one repaint. MouseDown takes the focus before raising
 * Select_ThumbEvent.
 */
using System.Data;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using C1.Win.C1Command;
using Microsoft.VisualBasic;

namespace EvviZo
{
	public partial class UserCtrlImagePane
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.pnl_imgback = new PanelEx();
			this.pnl_parfo_R = new System.Windows.Forms.Panel();
			this.Panel4 = new System.Windows.Forms.Panel();
			this.Panel11 = new System.Windows.Forms.Panel();
			this.Panel12 = new System.Windows.Forms.Panel();
			this.Panel13 = new System.Windows.Forms.Panel();
			this.Panel14 = new System.Windows.Forms.Panel();
			this.Panel16 = new System.Windows.Forms.Panel();
			this.pnl_parfo_L = new System.Windows.Forms.Panel();
			this.Panel7 = new System.Windows.Forms.Panel();
			this.Panel6 = new System.Windows.Forms.Panel();
			this.Panel5 = new System.Windows.Forms.Panel();
			this.Panel8 = new System.Windows.Forms.Panel();
			this.Panel9 = new System.Windows.Forms.Panel();
			this.Panel15 = new System.Windows.Forms.Panel();
			this.lbl_error = new System.Windows.Forms.Label();
			this.pbx_img = new System.Windows.Forms.PictureBox();
			this.pnl_imgback.SuspendLayout();
			this.pnl_parfo_R.SuspendLayout();
			this.Panel4.SuspendLayout();
			this.Panel11.SuspendLayout();
			this.Panel12.SuspendLayout();
			this.Panel13.SuspendLayout();
			this.Panel14.SuspendLayout();
			this.Panel16.SuspendLayout();
			this.pnl_parfo_L.SuspendLayout();
			this.Panel7.SuspendLayout();
			this.Panel6.SuspendLayout();
			this.Panel5.SuspendLayout();
			this.Panel8.SuspendLayout();
			this.Panel9.SuspendLayout();
			this.Panel15.SuspendLayout();
			this.SuspendLayout();
			//
			// pnl_imgback
			//
			this.pnl_imgback.Location = new System.Drawing.Point(12, 12);
			this.pnl_imgback.Name = "pnl_imgback";
			this.pnl_imgback.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_parfo_R
			//
			this.pnl_parfo_R.Location = new System.Drawing.Point(218, 12);
			this.pnl_parfo_R.Name = "pnl_parfo_R";
			this.pnl_parfo_R.Size = new System.Drawing.Size(200, 120);
			//
			// Panel4
			//
			this.Panel4.Location = new System.Drawing.Point(424, 12);
			this.Panel4.Name = "Panel4";
			this.Panel4.Size = new System.Drawing.Size(200, 120);
			//
			// Panel11
			//
			this.Panel11.Location = new System.Drawing.Point(12, 138);
			this.Panel11.Name = "Panel11";
			this.Panel11.Size = new System.Drawing.Size(200, 120);
			//
			// Panel12
			//
			this.Panel12.Location = new System.Drawing.Point(218, 138);
			this.Panel12.Name = "Panel12";
			this.Panel12.Size = new System.Drawing.Size(200, 120);
			//
			// Panel13
			//
			this.Panel13.Location = new System.Drawing.Point(424, 138);
			this.Panel13.Name = "Panel13";
			this.Panel13.Size = new System.Drawing.Size(200, 120);
			//
			// Panel14
			//
			this.Panel14.Location = new System.Drawing.Point(12, 264);
			this.Panel14.Name = "Panel14";
			this.Panel14.Size = new System.Drawing.Size(200, 120);
			//
			// Panel16
			//
			this.Panel16.Location = new System.Drawing.Point(218, 264);
			this.Panel16.Name = "Panel16";
			this.Panel16.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_parfo_L
			//
			this.pnl_parfo_L.Location = new System.Drawing.Point(424, 264);
			this.pnl_parfo_L.Name = "pnl_parfo_L";
			this.pnl_parfo_L.Size = new System.Drawing.Size(200, 120);
			//
			// Panel7
			//
			this.Panel7.Location = new System.Drawing.Point(12, 390);
			this.Panel7.Name = "Panel7";
			this.Panel7.Size = new System.Drawing.Size(200, 120);
			//
			// Panel6
			//
			this.Panel6.Location = new System.Drawing.Point(218, 390);
			this.Panel6.Name = "Panel6";
			this.Panel6.Size = new System.Drawing.Size(200, 120);
			//
			// Panel5
			//
			this.Panel5.Location = new System.Drawing.Point(424, 390);
			this.Panel5.Name = "Panel5";
			this.Panel5.Size = new System.Drawing.Size(200, 120);
			//
			// Panel8
			//
			this.Panel8.Location = new System.Drawing.Point(12, 516);
			this.Panel8.Name = "Panel8";
			this.Panel8.Size = new System.Drawing.Size(200, 120);
			//
			// Panel9
			//
			this.Panel9.Location = new System.Drawing.Point(218, 516);
			this.Panel9.Name = "Panel9";
			this.Panel9.Size = new System.Drawing.Size(200, 120);
			//
			// Panel15
			//
			this.Panel15.Location = new System.Drawing.Point(424, 516);
			this.Panel15.Name = "Panel15";
			this.Panel15.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_error
			//
			this.lbl_error.Location = new System.Drawing.Point(630, 516);
			this.lbl_error.Name = "lbl_error";
			this.lbl_error.Size = new System.Drawing.Size(100, 20);
			//
			// pbx_img
			//
			this.pbx_img.Location = new System.Drawing.Point(12, 642);
			this.pbx_img.Name = "pbx_img";
			this.pbx_img.Size = new System.Drawing.Size(100, 100);
			this.pbx_img.TabStop = false;
			//
			// UserCtrlImagePane
			//
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Size = new System.Drawing.Size(820, 754);
			this.Controls.Add(this.pbx_img);
			this.Controls.Add(this.lbl_error);
			this.Controls.Add(this.Panel15);
			this.Controls.Add(this.Panel9);
			this.Controls.Add(this.Panel8);
			this.Controls.Add(this.Panel5);
			this.Controls.Add(this.Panel6);
			this.Controls.Add(this.Panel7);
			this.Controls.Add(this.pnl_parfo_L);
			this.Controls.Add(this.Panel16);
			this.Controls.Add(this.Panel14);
			this.Controls.Add(this.Panel13);
			this.Controls.Add(this.Panel12);
			this.Controls.Add(this.Panel11);
			this.Controls.Add(this.Panel4);
			this.Controls.Add(this.pnl_parfo_R);
			this.Controls.Add(this.pnl_imgback);
			this.Name = "UserCtrlImagePane";
			this.pnl_imgback.ResumeLayout(false);
			this.pnl_parfo_R.ResumeLayout(false);
			this.Panel4.ResumeLayout(false);
			this.Panel11.ResumeLayout(false);
			this.Panel12.ResumeLayout(false);
			this.Panel13.ResumeLayout(false);
			this.Panel14.ResumeLayout(false);
			this.Panel16.ResumeLayout(false);
			this.pnl_parfo_L.ResumeLayout(false);
			this.Panel7.ResumeLayout(false);
			this.Panel6.ResumeLayout(false);
			this.Panel5.ResumeLayout(false);
			this.Panel8.ResumeLayout(false);
			this.Panel9.ResumeLayout(false);
			this.Panel15.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// The pane that has the focus is framed as the schema thumbnails are.
		private void PanelEx_Paint(object sender, PaintEventArgs e)
		{
			// ContainsFocus is true when a child control has the focus, as well as the pane
			// itself.
			pnl_imgback.BorderColor = ContainsFocus ? global::w.ac.colorB4 : System.Drawing.SystemColors.ControlDark;
		}

		// The pane is chosen: it takes the focus and tells its host.
		private void UserCtrlImagePane1_MouseDown(object sender, EventArgs e)
		{
			// Focus runs first, so the host handling the event sees a pane that already holds the
			// focus.
			Focus();
			if (Select_ThumbEvent != null)
			{
				Select_ThumbEvent(this, e);
			}
		}

		private void UserCtrlImagePane_Leave(object sender, EventArgs e)
		{
			pnl_imgback.BorderWidth = 1f;
			pnl_imgback.Refresh();
		}

		private void UserCtrlImagePane_Load(object sender, EventArgs e)
		{
		}

		private void UserCtrlImagePane_Enter(object sender, EventArgs e)
		{
			pnl_imgback.BorderWidth = 2f;
			pnl_imgback.Refresh();
		}

		// The names the karte's image list reads: the kind of the pane's item, its file and its number.
		internal string ImageType
		{
			// These are plain wrappers over the fields, with no checks, so null or any number
			// passes through.
			get { return imgEventCD; }
			set { imgEventCD = value; }
		}

		internal string FileName
		{
			get { return imgFileName; }
			set { imgFileName = value; }
		}

		internal int SequenceNo
		{
			get { return fileNo; }
			set { fileNo = value; }
		}
	}
}
