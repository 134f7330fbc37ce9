/*
 * Builds a fixed-size dialog with OK and cancel buttons, a problem text box and a group box
 * holding a cure checkbox and date box. Its Load handler puts m_problem_date in the date label.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogEkarteProblemAdd
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_ok = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.Label1 = new System.Windows.Forms.Label();
			this.lbl_problem_date = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.cbx_cure = new System.Windows.Forms.CheckBox();
			this.tbx_cure_date = new System.Windows.Forms.TextBox();
			this.tbx_problem_text = new System.Windows.Forms.TextBox();
			this.Label4 = new System.Windows.Forms.Label();
			this.gbx_cure = new System.Windows.Forms.GroupBox();
			this.Panel1.SuspendLayout();
			this.gbx_cure.SuspendLayout();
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
			// lbl_problem_date
			//
			this.lbl_problem_date.Location = new System.Drawing.Point(512, 12);
			this.lbl_problem_date.Name = "lbl_problem_date";
			this.lbl_problem_date.Size = new System.Drawing.Size(100, 20);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(618, 12);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// cbx_cure
			//
			this.cbx_cure.Location = new System.Drawing.Point(6, 18);
			this.cbx_cure.Name = "cbx_cure";
			this.cbx_cure.Size = new System.Drawing.Size(120, 20);
			this.cbx_cure.TabIndex = 6;
			this.cbx_cure.UseVisualStyleBackColor = true;
			//
			// tbx_cure_date
			//
			this.tbx_cure_date.Location = new System.Drawing.Point(130, 18);
			this.tbx_cure_date.Name = "tbx_cure_date";
			this.tbx_cure_date.Size = new System.Drawing.Size(160, 23);
			this.tbx_cure_date.TabIndex = 7;
			//
			// tbx_problem_text
			//
			this.tbx_problem_text.Location = new System.Drawing.Point(12, 138);
			this.tbx_problem_text.Name = "tbx_problem_text";
			this.tbx_problem_text.Size = new System.Drawing.Size(160, 23);
			this.tbx_problem_text.TabIndex = 8;
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(178, 138);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// gbx_cure
			//
			this.gbx_cure.Location = new System.Drawing.Point(284, 138);
			this.gbx_cure.Name = "gbx_cure";
			this.gbx_cure.Size = new System.Drawing.Size(372, 47);
			this.gbx_cure.TabStop = false;
			this.gbx_cure.Controls.Add(this.cbx_cure);
			this.gbx_cure.Controls.Add(this.tbx_cure_date);
			//
			// DialogEkarteProblemAdd
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 197);
			this.Controls.Add(this.gbx_cure);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.tbx_problem_text);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.lbl_problem_date);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteProblemAdd";
			this.Panel1.ResumeLayout(false);
			this.gbx_cure.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void DialogEkarteProblemAdd_Load(object sender, EventArgs e)
		{
			// The day the problem is added on, as the caller gives it.
			lbl_problem_date.Text = m_problem_date;
		}
	}
}
