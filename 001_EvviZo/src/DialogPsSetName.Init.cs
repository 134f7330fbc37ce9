/*
 * Lays out the set-name dialog and passes the name through m_ps_set_name. Load copies the name
 * into the text box, OK copies the edited text back and closes the dialog with OK, and afterwards
 * PsSetName reads the name.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic;
using System;
using C1.Win.C1FlexGrid;
using System.Windows.Forms;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogPsSetName
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_ok = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.Label1 = new System.Windows.Forms.Label();
			this.tbx_ps_set_name = new System.Windows.Forms.TextBox();
			this.lbl_msg = new System.Windows.Forms.Label();
			this.pbx_icon = new System.Windows.Forms.PictureBox();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(218, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 1;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(312, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 2;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(406, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_ps_set_name
			//
			this.tbx_ps_set_name.Location = new System.Drawing.Point(512, 12);
			this.tbx_ps_set_name.Name = "tbx_ps_set_name";
			this.tbx_ps_set_name.Size = new System.Drawing.Size(160, 23);
			this.tbx_ps_set_name.TabIndex = 4;
			this.tbx_ps_set_name.KeyPress += new KeyPressEventHandler(tbx_ps_set_name_KeyPress);
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new System.Drawing.Point(678, 12);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new System.Drawing.Size(100, 20);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new System.Drawing.Point(12, 138);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new System.Drawing.Size(100, 100);
			this.pbx_icon.TabStop = false;
			//
			// DialogPsSetName
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 250);
			this.Controls.Add(this.pbx_icon);
			this.Controls.Add(this.lbl_msg);
			this.Controls.Add(this.tbx_ps_set_name);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogPsSetName";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			// On Cancel this line never runs, so PsSetName still returns the name the dialog was
			// opened with.
			m_ps_set_name = tbx_ps_set_name.Text;
			DialogResult = DialogResult.OK;
		}

		// The set's present name to change.
		private void DialogPsSetName_Load(object sender, EventArgs e)
		{
			tbx_ps_set_name.Text = m_ps_set_name;
		}

		// The set name the treatment entry reads back after OK (DialogEkarteTreatAndPs.SavePsSet) under its short name.
		internal string PsSetName
		{
			get { return m_ps_set_name; }
		}
	}
}
