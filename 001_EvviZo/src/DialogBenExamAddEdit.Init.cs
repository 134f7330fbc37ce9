/*
 * Lays out a date label, four panels and a pair of normal/abnormal radio buttons placed directly
 * on the form. Each panel holds three radio buttons and a comment box. In edit mode, Load copies
 * ds_data into the controls, and writeSelectData copies them back. checkInput decides whether a
 * result may be saved.
 */
using System.Collections.Generic;
using System.Data;
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogBenExamAddEdit
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.lbl_ben_exam_date = new Label();
			this.Label15 = new Label();
			this.Label9 = new Label();
			this.btn_add = new Button();
			this.btn_cancel = new Button();
			this.Label3 = new Label();
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.Label4 = new Label();
			this.tbx_notes = new TextBox();
			this.Label17 = new Label();
			this.pnl_parasite_1 = new Panel();
			this.rbtn_parasite_1_none = new RadioButton();
			this.rbtn_parasite_1_val2 = new RadioButton();
			this.rbtn_parasite_1_val1 = new RadioButton();
			this.pnl_parasite_2 = new Panel();
			this.rbtn_parasite_2_none = new RadioButton();
			this.rbtn_parasite_2_val2 = new RadioButton();
			this.rbtn_parasite_2_val1 = new RadioButton();
			this.pnl_digest = new Panel();
			this.rbtn_digest_none = new RadioButton();
			this.rbtn_digest_val2 = new RadioButton();
			this.rbtn_digest_val1 = new RadioButton();
			this.pnl_ent_bact = new Panel();
			this.rbtn_ent_bact_none = new RadioButton();
			this.rbtn_ent_bact_val2 = new RadioButton();
			this.rbtn_ent_bact_val1 = new RadioButton();
			this.btn_edit = new Button();
			this.pnl_result = new Panel();
			this.rbtn_abnormal = new RadioButton();
			this.rbtn_normal = new RadioButton();
			this.Label5 = new Label();
			this.Label6 = new Label();
			this.Label7 = new Label();
			this.Label8 = new Label();
			this.Label10 = new Label();
			this.tbx_parasite_1 = new TextBox();
			this.tbx_parasite_2 = new TextBox();
			this.tbx_digest = new TextBox();
			this.tbx_ent_bact = new TextBox();
			this.pnl_parasite_1.SuspendLayout();
			this.pnl_parasite_2.SuspendLayout();
			this.pnl_digest.SuspendLayout();
			this.pnl_ent_bact.SuspendLayout();
			this.pnl_result.SuspendLayout();
			this.SuspendLayout();
			//
			// lbl_ben_exam_date
			//
			this.lbl_ben_exam_date.Location = new System.Drawing.Point(12, 12);
			this.lbl_ben_exam_date.Name = "lbl_ben_exam_date";
			this.lbl_ben_exam_date.Size = new System.Drawing.Size(100, 20);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(118, 12);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(224, 12);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(330, 12);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 3;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(424, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 4;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(518, 12);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(624, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(12, 46);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(118, 46);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_notes
			//
			this.tbx_notes.Location = new System.Drawing.Point(224, 46);
			this.tbx_notes.Name = "tbx_notes";
			this.tbx_notes.Size = new System.Drawing.Size(160, 23);
			this.tbx_notes.TabIndex = 9;
			//
			// Label17
			//
			this.Label17.Location = new System.Drawing.Point(390, 46);
			this.Label17.Name = "Label17";
			this.Label17.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_parasite_1
			//
			this.pnl_parasite_1.Location = new System.Drawing.Point(12, 75);
			this.pnl_parasite_1.Name = "pnl_parasite_1";
			this.pnl_parasite_1.Size = new System.Drawing.Size(372, 71);
			//
			// rbtn_parasite_1_none
			//
			this.rbtn_parasite_1_none.Location = new System.Drawing.Point(6, 18);
			this.rbtn_parasite_1_none.Name = "rbtn_parasite_1_none";
			this.rbtn_parasite_1_none.Size = new System.Drawing.Size(120, 20);
			this.rbtn_parasite_1_none.TabIndex = 12;
			this.rbtn_parasite_1_none.UseVisualStyleBackColor = true;
			//
			// rbtn_parasite_1_val2
			//
			this.rbtn_parasite_1_val2.Location = new System.Drawing.Point(130, 18);
			this.rbtn_parasite_1_val2.Name = "rbtn_parasite_1_val2";
			this.rbtn_parasite_1_val2.Size = new System.Drawing.Size(120, 20);
			this.rbtn_parasite_1_val2.TabIndex = 13;
			this.rbtn_parasite_1_val2.UseVisualStyleBackColor = true;
			//
			// rbtn_parasite_1_val1
			//
			this.rbtn_parasite_1_val1.Location = new System.Drawing.Point(6, 42);
			this.rbtn_parasite_1_val1.Name = "rbtn_parasite_1_val1";
			this.rbtn_parasite_1_val1.Size = new System.Drawing.Size(120, 20);
			this.rbtn_parasite_1_val1.TabIndex = 14;
			this.rbtn_parasite_1_val1.UseVisualStyleBackColor = true;
			//
			// pnl_parasite_2
			//
			this.pnl_parasite_2.Location = new System.Drawing.Point(390, 75);
			this.pnl_parasite_2.Name = "pnl_parasite_2";
			this.pnl_parasite_2.Size = new System.Drawing.Size(372, 71);
			//
			// rbtn_parasite_2_none
			//
			this.rbtn_parasite_2_none.Location = new System.Drawing.Point(6, 18);
			this.rbtn_parasite_2_none.Name = "rbtn_parasite_2_none";
			this.rbtn_parasite_2_none.Size = new System.Drawing.Size(120, 20);
			this.rbtn_parasite_2_none.TabIndex = 16;
			this.rbtn_parasite_2_none.UseVisualStyleBackColor = true;
			//
			// rbtn_parasite_2_val2
			//
			this.rbtn_parasite_2_val2.Location = new System.Drawing.Point(130, 18);
			this.rbtn_parasite_2_val2.Name = "rbtn_parasite_2_val2";
			this.rbtn_parasite_2_val2.Size = new System.Drawing.Size(120, 20);
			this.rbtn_parasite_2_val2.TabIndex = 17;
			this.rbtn_parasite_2_val2.UseVisualStyleBackColor = true;
			//
			// rbtn_parasite_2_val1
			//
			this.rbtn_parasite_2_val1.Location = new System.Drawing.Point(6, 42);
			this.rbtn_parasite_2_val1.Name = "rbtn_parasite_2_val1";
			this.rbtn_parasite_2_val1.Size = new System.Drawing.Size(120, 20);
			this.rbtn_parasite_2_val1.TabIndex = 18;
			this.rbtn_parasite_2_val1.UseVisualStyleBackColor = true;
			//
			// pnl_digest
			//
			this.pnl_digest.Location = new System.Drawing.Point(12, 152);
			this.pnl_digest.Name = "pnl_digest";
			this.pnl_digest.Size = new System.Drawing.Size(372, 71);
			//
			// rbtn_digest_none
			//
			this.rbtn_digest_none.Location = new System.Drawing.Point(6, 18);
			this.rbtn_digest_none.Name = "rbtn_digest_none";
			this.rbtn_digest_none.Size = new System.Drawing.Size(120, 20);
			this.rbtn_digest_none.TabIndex = 20;
			this.rbtn_digest_none.UseVisualStyleBackColor = true;
			//
			// rbtn_digest_val2
			//
			this.rbtn_digest_val2.Location = new System.Drawing.Point(130, 18);
			this.rbtn_digest_val2.Name = "rbtn_digest_val2";
			this.rbtn_digest_val2.Size = new System.Drawing.Size(120, 20);
			this.rbtn_digest_val2.TabIndex = 21;
			this.rbtn_digest_val2.UseVisualStyleBackColor = true;
			//
			// rbtn_digest_val1
			//
			this.rbtn_digest_val1.Location = new System.Drawing.Point(6, 42);
			this.rbtn_digest_val1.Name = "rbtn_digest_val1";
			this.rbtn_digest_val1.Size = new System.Drawing.Size(120, 20);
			this.rbtn_digest_val1.TabIndex = 22;
			this.rbtn_digest_val1.UseVisualStyleBackColor = true;
			//
			// pnl_ent_bact
			//
			this.pnl_ent_bact.Location = new System.Drawing.Point(390, 152);
			this.pnl_ent_bact.Name = "pnl_ent_bact";
			this.pnl_ent_bact.Size = new System.Drawing.Size(372, 71);
			//
			// rbtn_ent_bact_none
			//
			this.rbtn_ent_bact_none.Location = new System.Drawing.Point(6, 18);
			this.rbtn_ent_bact_none.Name = "rbtn_ent_bact_none";
			this.rbtn_ent_bact_none.Size = new System.Drawing.Size(120, 20);
			this.rbtn_ent_bact_none.TabIndex = 24;
			this.rbtn_ent_bact_none.UseVisualStyleBackColor = true;
			//
			// rbtn_ent_bact_val2
			//
			this.rbtn_ent_bact_val2.Location = new System.Drawing.Point(130, 18);
			this.rbtn_ent_bact_val2.Name = "rbtn_ent_bact_val2";
			this.rbtn_ent_bact_val2.Size = new System.Drawing.Size(120, 20);
			this.rbtn_ent_bact_val2.TabIndex = 25;
			this.rbtn_ent_bact_val2.UseVisualStyleBackColor = true;
			//
			// rbtn_ent_bact_val1
			//
			this.rbtn_ent_bact_val1.Location = new System.Drawing.Point(6, 42);
			this.rbtn_ent_bact_val1.Name = "rbtn_ent_bact_val1";
			this.rbtn_ent_bact_val1.Size = new System.Drawing.Size(120, 20);
			this.rbtn_ent_bact_val1.TabIndex = 26;
			this.rbtn_ent_bact_val1.UseVisualStyleBackColor = true;
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(12, 229);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 27;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// pnl_result
			//
			this.pnl_result.Location = new System.Drawing.Point(106, 229);
			this.pnl_result.Name = "pnl_result";
			this.pnl_result.Size = new System.Drawing.Size(200, 120);
			//
			// rbtn_abnormal
			//
			this.rbtn_abnormal.Location = new System.Drawing.Point(312, 229);
			this.rbtn_abnormal.Name = "rbtn_abnormal";
			this.rbtn_abnormal.Size = new System.Drawing.Size(120, 20);
			this.rbtn_abnormal.TabIndex = 29;
			this.rbtn_abnormal.UseVisualStyleBackColor = true;
			//
			// rbtn_normal
			//
			this.rbtn_normal.Location = new System.Drawing.Point(438, 229);
			this.rbtn_normal.Name = "rbtn_normal";
			this.rbtn_normal.Size = new System.Drawing.Size(120, 20);
			this.rbtn_normal.TabIndex = 30;
			this.rbtn_normal.UseVisualStyleBackColor = true;
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(564, 229);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(670, 229);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(12, 355);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(118, 355);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(224, 355);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_parasite_1
			//
			this.tbx_parasite_1.Location = new System.Drawing.Point(130, 42);
			this.tbx_parasite_1.Name = "tbx_parasite_1";
			this.tbx_parasite_1.Size = new System.Drawing.Size(160, 23);
			this.tbx_parasite_1.TabIndex = 36;
			//
			// tbx_parasite_2
			//
			this.tbx_parasite_2.Location = new System.Drawing.Point(130, 42);
			this.tbx_parasite_2.Name = "tbx_parasite_2";
			this.tbx_parasite_2.Size = new System.Drawing.Size(160, 23);
			this.tbx_parasite_2.TabIndex = 37;
			//
			// tbx_digest
			//
			this.tbx_digest.Location = new System.Drawing.Point(130, 42);
			this.tbx_digest.Name = "tbx_digest";
			this.tbx_digest.Size = new System.Drawing.Size(160, 23);
			this.tbx_digest.TabIndex = 38;
			//
			// tbx_ent_bact
			//
			this.tbx_ent_bact.Location = new System.Drawing.Point(130, 42);
			this.tbx_ent_bact.Name = "tbx_ent_bact";
			this.tbx_ent_bact.Size = new System.Drawing.Size(160, 23);
			this.tbx_ent_bact.TabIndex = 39;
			this.pnl_parasite_1.Controls.Add(this.rbtn_parasite_1_none);
			this.pnl_parasite_1.Controls.Add(this.rbtn_parasite_1_val2);
			this.pnl_parasite_1.Controls.Add(this.rbtn_parasite_1_val1);
			this.pnl_parasite_2.Controls.Add(this.rbtn_parasite_2_none);
			this.pnl_parasite_2.Controls.Add(this.rbtn_parasite_2_val2);
			this.pnl_parasite_2.Controls.Add(this.rbtn_parasite_2_val1);
			this.pnl_digest.Controls.Add(this.rbtn_digest_none);
			this.pnl_digest.Controls.Add(this.rbtn_digest_val2);
			this.pnl_digest.Controls.Add(this.rbtn_digest_val1);
			this.pnl_ent_bact.Controls.Add(this.rbtn_ent_bact_none);
			this.pnl_ent_bact.Controls.Add(this.rbtn_ent_bact_val2);
			this.pnl_ent_bact.Controls.Add(this.rbtn_ent_bact_val1);
			this.pnl_parasite_1.Controls.Add(this.tbx_parasite_1);
			this.pnl_parasite_2.Controls.Add(this.tbx_parasite_2);
			this.pnl_digest.Controls.Add(this.tbx_digest);
			this.pnl_ent_bact.Controls.Add(this.tbx_ent_bact);
			//
			// DialogBenExamAddEdit
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 387);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.rbtn_normal);
			this.Controls.Add(this.rbtn_abnormal);
			this.Controls.Add(this.pnl_result);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.pnl_ent_bact);
			this.Controls.Add(this.pnl_digest);
			this.Controls.Add(this.pnl_parasite_2);
			this.Controls.Add(this.pnl_parasite_1);
			this.Controls.Add(this.Label17);
			this.Controls.Add(this.tbx_notes);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.lbl_ben_exam_date);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogBenExamAddEdit";
			this.pnl_parasite_1.ResumeLayout(false);
			this.pnl_parasite_2.ResumeLayout(false);
			this.pnl_digest.ResumeLayout(false);
			this.pnl_ent_bact.ResumeLayout(false);
			this.pnl_result.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void DialogBenExamAddEdit_Load(object sender, EventArgs e)
		{
			// In new mode nothing is prefilled, so ben_exam_date must already be set before the
			// dialog is shown.
			if (mode == MODE_EDIT)
			{
				ben_exam_date = ds_data.ben_exam_date;
				setSelectRButton(ds_data.parasite_1, pnl_parasite_1);
				setSelectRButton(ds_data.parasite_2, pnl_parasite_2);
				setSelectRButton(ds_data.digest, pnl_digest);
				setSelectRButton(ds_data.ent_bact, pnl_ent_bact);
				tbx_parasite_1.Text = ds_data.parasite_1_co;
				tbx_parasite_2.Text = ds_data.parasite_2_co;
				tbx_digest.Text = ds_data.digest_co;
				tbx_ent_bact.Text = ds_data.ent_bact_co;
				tbx_notes.Text = ds_data.notes;
				// Both buttons are set, so exactly one of the pair is checked after loading.
				rbtn_abnormal.Checked = ds_data.is_abnormal;
				rbtn_normal.Checked = !ds_data.is_abnormal;
			}
			lbl_ben_exam_date.Text = ben_exam_date;
			btn_add.Visible = mode == MODE_NEW;
			// Only one of the add and edit buttons is shown, chosen by mode.
			btn_edit.Visible = mode == MODE_EDIT;
			// is_loaded becomes true only after every control has been filled.
			is_loaded = true;
		}

		/// <summary>
		/// Set when the karte is to show the saved record once the dialog has closed.
		/// </summary>
		internal bool ShowSavedRecord;

		/// <summary>
		/// A result can be saved once the exam has a date.
		/// </summary>
		private bool checkInput()
		{
			// An empty or unparsable date string gives false.
			return Information.IsDate(ben_exam_date);
		}

		/// <summary>
		/// Copies the checked results and the comments into ds_data, which the karte writes from.
		/// </summary>
		private void writeSelectData()
		{
			ds_data.ben_exam_date = ben_exam_date;
			ds_data.parasite_1 = getSelectRButton(pnl_parasite_1);
			ds_data.parasite_2 = getSelectRButton(pnl_parasite_2);
			ds_data.digest = getSelectRButton(pnl_digest);
			ds_data.ent_bact = getSelectRButton(pnl_ent_bact);
			ds_data.parasite_1_co = tbx_parasite_1.Text;
			ds_data.parasite_2_co = tbx_parasite_2.Text;
			ds_data.digest_co = tbx_digest.Text;
			ds_data.ent_bact_co = tbx_ent_bact.Text;
			ds_data.notes = tbx_notes.Text;
			// Only the abnormal flag is stored; normal is its inverse.
			ds_data.is_abnormal = rbtn_abnormal.Checked;
		}
	}
}
