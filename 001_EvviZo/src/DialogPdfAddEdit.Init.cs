/*
 * Builds a fixed-size dialog with a comment box and OK and Cancel buttons; Load puts _pdf_comment
 * into the box, and OK writes the edited text back.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogPdfAddEdit
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.tbx_comment = new TextBox();
			this.Label1 = new Label();
			this.Panel1 = new Panel();
			this.btn_ok = new Button();
			this.btn_cancel = new Button();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// tbx_comment
			//
			this.tbx_comment.Location = new System.Drawing.Point(12, 12);
			this.tbx_comment.Name = "tbx_comment";
			this.tbx_comment.Size = new System.Drawing.Size(160, 23);
			this.tbx_comment.TabIndex = 0;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(178, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(284, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(490, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 3;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(584, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 4;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// DialogPdfAddEdit
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 144);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.tbx_comment);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogPdfAddEdit";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// The entered comment is handed back in _pdf_comment.
		private void btn_ok_Click(object sender, EventArgs e)
		{
			_pdf_comment = tbx_comment.Text;
			// The comment is stored before DialogResult is set, so it is already in place when the
			// dialog closes.
			DialogResult = DialogResult.OK;
		}

		// The PDF's comment so far, to be edited.
		private void DialogPdfAddEdit_Load(object sender, EventArgs e)
		{
			tbx_comment.Text = _pdf_comment;
		}
	}
}
