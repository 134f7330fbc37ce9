/*
 * Lays out a dialog that takes FIV, FeLV and FIP result text and an exam date. On add or edit, it
 * copies them into fields and xpinf, sets the flag for that button and closes. In edit mode, Load
 * fills the boxes from xpinf.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Resources;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogNekoExamAdd
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Label4 = new Label();
			this.Label9 = new Label();
			this.btn_add = new Button();
			this.btn_cancel = new Button();
			this.lbl_catexam_date = new Label();
			this.Label1 = new Label();
			this.Panel1 = new Panel();
			this.LabelEx4 = new LabelEx();
			this.LabelEx7 = new LabelEx();
			this.lbl_fip_dateresult_secondlast = new LabelEx();
			this.lbl_felv_dateresult_secondlast = new LabelEx();
			this.LabelEx1 = new LabelEx();
			this.lbl_fip_dateresult_last = new LabelEx();
			this.lbl_felv_dateresult_last = new LabelEx();
			this.lbl_fiv_dateresult_secondlast = new LabelEx();
			this.lbl_fiv_dateresult_last = new LabelEx();
			this.LabelEx3 = new LabelEx();
			this.LabelEx2 = new LabelEx();
			this.tbx_result_fiv = new TextBox();
			this.tbx_result_felv = new TextBox();
			this.tbx_result_fip = new TextBox();
			this.Label2 = new Label();
			this.Label3 = new Label();
			this.Label5 = new Label();
			this.Label6 = new Label();
			this.Panel2 = new Panel();
			this.Label10 = new Label();
			this.Label8 = new Label();
			this.Label7 = new Label();
			this.btn_edit = new Button();
			this.lbl_consulte_date = new Label();
			this.btn_set_consult_date = new Button();
			this.Panel1.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.SuspendLayout();
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(12, 12);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(118, 12);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(224, 12);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 2;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(318, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 3;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// lbl_catexam_date
			//
			this.lbl_catexam_date.Location = new System.Drawing.Point(412, 12);
			this.lbl_catexam_date.Name = "lbl_catexam_date";
			this.lbl_catexam_date.Size = new System.Drawing.Size(100, 20);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(518, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 46);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// LabelEx4
			//
			this.LabelEx4.Location = new System.Drawing.Point(218, 46);
			this.LabelEx4.Name = "LabelEx4";
			this.LabelEx4.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx7
			//
			this.LabelEx7.Location = new System.Drawing.Point(324, 46);
			this.LabelEx7.Name = "LabelEx7";
			this.LabelEx7.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_fip_dateresult_secondlast
			//
			this.lbl_fip_dateresult_secondlast.Location = new System.Drawing.Point(430, 46);
			this.lbl_fip_dateresult_secondlast.Name = "lbl_fip_dateresult_secondlast";
			this.lbl_fip_dateresult_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_felv_dateresult_secondlast
			//
			this.lbl_felv_dateresult_secondlast.Location = new System.Drawing.Point(536, 46);
			this.lbl_felv_dateresult_secondlast.Name = "lbl_felv_dateresult_secondlast";
			this.lbl_felv_dateresult_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx1
			//
			this.LabelEx1.Location = new System.Drawing.Point(642, 46);
			this.LabelEx1.Name = "LabelEx1";
			this.LabelEx1.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_fip_dateresult_last
			//
			this.lbl_fip_dateresult_last.Location = new System.Drawing.Point(12, 172);
			this.lbl_fip_dateresult_last.Name = "lbl_fip_dateresult_last";
			this.lbl_fip_dateresult_last.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_felv_dateresult_last
			//
			this.lbl_felv_dateresult_last.Location = new System.Drawing.Point(118, 172);
			this.lbl_felv_dateresult_last.Name = "lbl_felv_dateresult_last";
			this.lbl_felv_dateresult_last.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_fiv_dateresult_secondlast
			//
			this.lbl_fiv_dateresult_secondlast.Location = new System.Drawing.Point(224, 172);
			this.lbl_fiv_dateresult_secondlast.Name = "lbl_fiv_dateresult_secondlast";
			this.lbl_fiv_dateresult_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_fiv_dateresult_last
			//
			this.lbl_fiv_dateresult_last.Location = new System.Drawing.Point(330, 172);
			this.lbl_fiv_dateresult_last.Name = "lbl_fiv_dateresult_last";
			this.lbl_fiv_dateresult_last.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx3
			//
			this.LabelEx3.Location = new System.Drawing.Point(436, 172);
			this.LabelEx3.Name = "LabelEx3";
			this.LabelEx3.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx2
			//
			this.LabelEx2.Location = new System.Drawing.Point(542, 172);
			this.LabelEx2.Name = "LabelEx2";
			this.LabelEx2.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_result_fiv
			//
			this.tbx_result_fiv.Location = new System.Drawing.Point(12, 198);
			this.tbx_result_fiv.Name = "tbx_result_fiv";
			this.tbx_result_fiv.Size = new System.Drawing.Size(160, 23);
			this.tbx_result_fiv.TabIndex = 18;
			//
			// tbx_result_felv
			//
			this.tbx_result_felv.Location = new System.Drawing.Point(178, 198);
			this.tbx_result_felv.Name = "tbx_result_felv";
			this.tbx_result_felv.Size = new System.Drawing.Size(160, 23);
			this.tbx_result_felv.TabIndex = 19;
			//
			// tbx_result_fip
			//
			this.tbx_result_fip.Location = new System.Drawing.Point(344, 198);
			this.tbx_result_fip.Name = "tbx_result_fip";
			this.tbx_result_fip.Size = new System.Drawing.Size(160, 23);
			this.tbx_result_fip.TabIndex = 20;
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(510, 198);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(616, 198);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(12, 227);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(118, 227);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(224, 227);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(430, 227);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(536, 227);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(642, 227);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(12, 353);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 29;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// lbl_consulte_date
			//
			this.lbl_consulte_date.Location = new System.Drawing.Point(106, 353);
			this.lbl_consulte_date.Name = "lbl_consulte_date";
			this.lbl_consulte_date.Size = new System.Drawing.Size(100, 20);
			//
			// btn_set_consult_date
			//
			this.btn_set_consult_date.Location = new System.Drawing.Point(212, 353);
			this.btn_set_consult_date.Name = "btn_set_consult_date";
			this.btn_set_consult_date.Size = new System.Drawing.Size(88, 28);
			this.btn_set_consult_date.TabIndex = 31;
			this.btn_set_consult_date.Text = "設定";
			this.btn_set_consult_date.UseVisualStyleBackColor = true;
			//
			// DialogNekoExamAdd
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 393);
			this.Controls.Add(this.btn_set_consult_date);
			this.Controls.Add(this.lbl_consulte_date);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.tbx_result_fip);
			this.Controls.Add(this.tbx_result_felv);
			this.Controls.Add(this.tbx_result_fiv);
			this.Controls.Add(this.LabelEx2);
			this.Controls.Add(this.LabelEx3);
			this.Controls.Add(this.lbl_fiv_dateresult_last);
			this.Controls.Add(this.lbl_fiv_dateresult_secondlast);
			this.Controls.Add(this.lbl_felv_dateresult_last);
			this.Controls.Add(this.lbl_fip_dateresult_last);
			this.Controls.Add(this.LabelEx1);
			this.Controls.Add(this.lbl_felv_dateresult_secondlast);
			this.Controls.Add(this.lbl_fip_dateresult_secondlast);
			this.Controls.Add(this.LabelEx7);
			this.Controls.Add(this.LabelEx4);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.lbl_catexam_date);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.Label4);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogNekoExamAdd";
			this.Panel1.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void btn_add_Click(object sender, EventArgs e)
		{
			// Storing comes before Close, so the caller can read the results once the dialog has
			// closed.
			StoreInput();
			// is_registered and is_edited tell the caller which button ended the dialog.
			is_registered = true;
			Close();
		}

		private void btn_edit_Click(object sender, EventArgs e)
		{
			StoreInput();
			is_edited = true;
			Close();
		}

		private void btn_set_consult_date_Click(object sender, EventArgs e)
		{
			// A value that does not parse as a date leaves the shown date unchanged.
			if (Information.IsDate(m_consult_date))
			{
				// The date is written as a four-digit year, then a zero-padded month and day.
				neko_exam_date = Conversions.ToDate(m_consult_date).ToString("yyyy/MM/dd");
				lbl_catexam_date.Text = neko_exam_date;
			}
		}

		private void DialogNekoExamAdd_Load(object sender, EventArgs e)
		{
			lbl_catexam_date.Text = neko_exam_date;
			// If edit_mode matches neither mode, both buttons stay hidden.
			btn_add.Visible = edit_mode == MODE_ADD;
			btn_edit.Visible = edit_mode == MODE_EDIT;
			if (edit_mode == MODE_EDIT)
			{
				tbx_result_fiv.Text = xpinf.fiv;
				tbx_result_felv.Text = xpinf.felv;
				tbx_result_fip.Text = xpinf.fip;
			}
			// This uses the same check as the click handler, so the button is enabled only when
			// the click can take effect.
			btn_set_consult_date.Enabled = Information.IsDate(m_consult_date);
		}

		// The name the karte reads for pdb.
		internal bool faf
		{
			get { return pdb; }
		}

		// Copies the results into the public fields and xpinf, which the karte writes from.
		private void StoreInput()
		{
			result_FIV = tbx_result_fiv.Text;
			result_FeLV = tbx_result_felv.Text;
			result_FIP = tbx_result_fip.Text;
			// The date copied may be one set by btn_set_consult_date.
			xpinf.neko_exam_date = neko_exam_date;
			xpinf.fiv = result_FIV;
			xpinf.felv = result_FeLV;
			xpinf.fip = result_FIP;
		}
	}
}
