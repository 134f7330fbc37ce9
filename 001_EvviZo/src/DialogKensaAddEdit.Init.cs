/*
 * Collects one test record for a pet, either new or an edit of a saved record, and hands it back
 * through fields that the caller reads after the dialog closes. The chosen format's items come
 * from dt_exam_format and are listed in a grid whose result column is the only one edited. Time,
 * evaluation, findings, comment, eight extra texts and a typical category sit in their own
 * controls. The add and edit handlers both run StoreInput, which copies every entry into the
 * fields and kensadata, then set is_registered or is_edited and close. The combo's item n,
 * format_real_numbers[n] and format_virtual_numbers[n] always describe the same format.
 */
using System.Data;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using System;
using System.Windows.Forms;
using System.Collections.Generic;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using C1.Win.C1FlexGrid;
using C1.Win.C1Input;

namespace EvviZo
{
	public partial class DialogKensaAddEdit
	{
		/// <summary>
		/// Places every control directly on the form, except lbl_finding_title inside pnl_finding
		/// and cbbx_typical_category inside gbx_typical, whose locations are relative to those
		/// containers.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Label4 = new System.Windows.Forms.Label();
			this.Label9 = new System.Windows.Forms.Label();
			this.btn_add = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.lbl_kensa_date = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.lbl_kensa_age = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.lbl_eval_title = new System.Windows.Forms.Label();
			this.tbx_eval = new System.Windows.Forms.TextBox();
			this.lbl_finding_title = new System.Windows.Forms.Label();
			this.tbx_kensa_findings = new System.Windows.Forms.TextBox();
			this.tbx_comment = new System.Windows.Forms.TextBox();
			this.Label8 = new System.Windows.Forms.Label();
			this.Label10 = new System.Windows.Forms.Label();
			this.tbx_kensa_sp1 = new System.Windows.Forms.TextBox();
			this.tbx_kensa_sp2 = new System.Windows.Forms.TextBox();
			this.tbx_kensa_sp3 = new System.Windows.Forms.TextBox();
			this.tbx_kensa_sp4 = new System.Windows.Forms.TextBox();
			this.tbx_kensa_sp5 = new System.Windows.Forms.TextBox();
			this.tbx_kensa_sp6 = new System.Windows.Forms.TextBox();
			this.tbx_kensa_sp7 = new System.Windows.Forms.TextBox();
			this.tbx_kensa_sp8 = new System.Windows.Forms.TextBox();
			this.cbbx_format = new System.Windows.Forms.ComboBox();
			this.Label11 = new System.Windows.Forms.Label();
			this.C1FlexGrid_kn_input = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.C1TextBox_kensa_time = new C1.Win.C1Input.C1TextBox();
			this.cbbx_eval = new System.Windows.Forms.ComboBox();
			this.gbx_typical = new System.Windows.Forms.GroupBox();
			this.cbbx_typical_category = new System.Windows.Forms.ComboBox();
			this.rbtn_user = new System.Windows.Forms.RadioButton();
			this.rbtn_cat = new System.Windows.Forms.RadioButton();
			this.rbtn_dog = new System.Windows.Forms.RadioButton();
			this.btn_edit = new System.Windows.Forms.Button();
			this.pnl_finding = new System.Windows.Forms.Panel();
			this.cbx_finding14 = new System.Windows.Forms.CheckBox();
			this.cbx_finding7 = new System.Windows.Forms.CheckBox();
			this.cbx_finding13 = new System.Windows.Forms.CheckBox();
			this.cbx_finding6 = new System.Windows.Forms.CheckBox();
			this.cbx_finding12 = new System.Windows.Forms.CheckBox();
			this.cbx_finding5 = new System.Windows.Forms.CheckBox();
			this.cbx_finding11 = new System.Windows.Forms.CheckBox();
			this.cbx_finding4 = new System.Windows.Forms.CheckBox();
			this.cbx_finding10 = new System.Windows.Forms.CheckBox();
			this.cbx_finding3 = new System.Windows.Forms.CheckBox();
			this.cbx_finding9 = new System.Windows.Forms.CheckBox();
			this.cbx_finding2 = new System.Windows.Forms.CheckBox();
			this.cbx_finding8 = new System.Windows.Forms.CheckBox();
			this.cbx_finding1 = new System.Windows.Forms.CheckBox();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.cbbx_eval_disp = new System.Windows.Forms.ComboBox();
			this.gbx_typical.SuspendLayout();
			this.pnl_finding.SuspendLayout();
			this.Panel1.SuspendLayout();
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
			// lbl_kensa_date
			//
			this.lbl_kensa_date.Location = new System.Drawing.Point(412, 12);
			this.lbl_kensa_date.Name = "lbl_kensa_date";
			this.lbl_kensa_date.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(518, 12);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(624, 12);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_kensa_age
			//
			this.lbl_kensa_age.Location = new System.Drawing.Point(12, 46);
			this.lbl_kensa_age.Name = "lbl_kensa_age";
			this.lbl_kensa_age.Size = new System.Drawing.Size(100, 20);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(118, 46);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_eval_title
			//
			this.lbl_eval_title.Location = new System.Drawing.Point(224, 46);
			this.lbl_eval_title.Name = "lbl_eval_title";
			this.lbl_eval_title.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_eval
			//
			this.tbx_eval.Location = new System.Drawing.Point(330, 46);
			this.tbx_eval.Name = "tbx_eval";
			this.tbx_eval.Size = new System.Drawing.Size(160, 23);
			this.tbx_eval.TabIndex = 10;
			//
			// lbl_finding_title
			//
			this.lbl_finding_title.Location = new System.Drawing.Point(6, 18);
			this.lbl_finding_title.Name = "lbl_finding_title";
			this.lbl_finding_title.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_kensa_findings
			//
			this.tbx_kensa_findings.Location = new System.Drawing.Point(496, 46);
			this.tbx_kensa_findings.Name = "tbx_kensa_findings";
			this.tbx_kensa_findings.Size = new System.Drawing.Size(160, 23);
			this.tbx_kensa_findings.TabIndex = 12;
			//
			// tbx_comment
			//
			this.tbx_comment.Location = new System.Drawing.Point(12, 75);
			this.tbx_comment.Name = "tbx_comment";
			this.tbx_comment.Size = new System.Drawing.Size(160, 23);
			this.tbx_comment.TabIndex = 13;
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(178, 75);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(284, 75);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_kensa_sp1
			//
			this.tbx_kensa_sp1.Location = new System.Drawing.Point(390, 75);
			this.tbx_kensa_sp1.Name = "tbx_kensa_sp1";
			this.tbx_kensa_sp1.Size = new System.Drawing.Size(160, 23);
			this.tbx_kensa_sp1.TabIndex = 16;
			//
			// tbx_kensa_sp2
			//
			this.tbx_kensa_sp2.Location = new System.Drawing.Point(556, 75);
			this.tbx_kensa_sp2.Name = "tbx_kensa_sp2";
			this.tbx_kensa_sp2.Size = new System.Drawing.Size(160, 23);
			this.tbx_kensa_sp2.TabIndex = 17;
			//
			// tbx_kensa_sp3
			//
			this.tbx_kensa_sp3.Location = new System.Drawing.Point(12, 104);
			this.tbx_kensa_sp3.Name = "tbx_kensa_sp3";
			this.tbx_kensa_sp3.Size = new System.Drawing.Size(160, 23);
			this.tbx_kensa_sp3.TabIndex = 18;
			//
			// tbx_kensa_sp4
			//
			this.tbx_kensa_sp4.Location = new System.Drawing.Point(178, 104);
			this.tbx_kensa_sp4.Name = "tbx_kensa_sp4";
			this.tbx_kensa_sp4.Size = new System.Drawing.Size(160, 23);
			this.tbx_kensa_sp4.TabIndex = 19;
			//
			// tbx_kensa_sp5
			//
			this.tbx_kensa_sp5.Location = new System.Drawing.Point(344, 104);
			this.tbx_kensa_sp5.Name = "tbx_kensa_sp5";
			this.tbx_kensa_sp5.Size = new System.Drawing.Size(160, 23);
			this.tbx_kensa_sp5.TabIndex = 20;
			//
			// tbx_kensa_sp6
			//
			this.tbx_kensa_sp6.Location = new System.Drawing.Point(510, 104);
			this.tbx_kensa_sp6.Name = "tbx_kensa_sp6";
			this.tbx_kensa_sp6.Size = new System.Drawing.Size(160, 23);
			this.tbx_kensa_sp6.TabIndex = 21;
			//
			// tbx_kensa_sp7
			//
			this.tbx_kensa_sp7.Location = new System.Drawing.Point(12, 133);
			this.tbx_kensa_sp7.Name = "tbx_kensa_sp7";
			this.tbx_kensa_sp7.Size = new System.Drawing.Size(160, 23);
			this.tbx_kensa_sp7.TabIndex = 22;
			//
			// tbx_kensa_sp8
			//
			this.tbx_kensa_sp8.Location = new System.Drawing.Point(178, 133);
			this.tbx_kensa_sp8.Name = "tbx_kensa_sp8";
			this.tbx_kensa_sp8.Size = new System.Drawing.Size(160, 23);
			this.tbx_kensa_sp8.TabIndex = 23;
			//
			// cbbx_format
			//
			this.cbbx_format.Location = new System.Drawing.Point(344, 133);
			this.cbbx_format.Name = "cbbx_format";
			this.cbbx_format.Size = new System.Drawing.Size(160, 23);
			this.cbbx_format.TabIndex = 24;
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(510, 133);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(100, 20);
			//
			// C1FlexGrid_kn_input
			//
			this.C1FlexGrid_kn_input.Location = new System.Drawing.Point(12, 162);
			this.C1FlexGrid_kn_input.Name = "C1FlexGrid_kn_input";
			this.C1FlexGrid_kn_input.Size = new System.Drawing.Size(400, 200);
			this.C1FlexGrid_kn_input.TabIndex = 26;
			//
			// C1TextBox_kensa_time
			//
			this.C1TextBox_kensa_time.Location = new System.Drawing.Point(418, 162);
			this.C1TextBox_kensa_time.Name = "C1TextBox_kensa_time";
			this.C1TextBox_kensa_time.Size = new System.Drawing.Size(160, 23);
			this.C1TextBox_kensa_time.TabIndex = 27;
			//
			// cbbx_eval
			//
			this.cbbx_eval.Location = new System.Drawing.Point(584, 162);
			this.cbbx_eval.Name = "cbbx_eval";
			this.cbbx_eval.Size = new System.Drawing.Size(160, 23);
			this.cbbx_eval.TabIndex = 28;
			//
			// gbx_typical
			//
			this.gbx_typical.Location = new System.Drawing.Point(12, 368);
			this.gbx_typical.Name = "gbx_typical";
			this.gbx_typical.Size = new System.Drawing.Size(372, 47);
			this.gbx_typical.TabStop = false;
			//
			// cbbx_typical_category
			//
			this.cbbx_typical_category.Location = new System.Drawing.Point(6, 18);
			this.cbbx_typical_category.Name = "cbbx_typical_category";
			this.cbbx_typical_category.Size = new System.Drawing.Size(160, 23);
			this.cbbx_typical_category.TabIndex = 30;
			//
			// rbtn_user
			//
			this.rbtn_user.Location = new System.Drawing.Point(390, 368);
			this.rbtn_user.Name = "rbtn_user";
			this.rbtn_user.Text = "ユーザー";
			this.rbtn_user.Size = new System.Drawing.Size(120, 20);
			this.rbtn_user.TabIndex = 31;
			this.rbtn_user.UseVisualStyleBackColor = true;
			//
			// rbtn_cat
			//
			this.rbtn_cat.Location = new System.Drawing.Point(516, 368);
			this.rbtn_cat.Name = "rbtn_cat";
			this.rbtn_cat.Text = "猫";
			this.rbtn_cat.Size = new System.Drawing.Size(120, 20);
			this.rbtn_cat.TabIndex = 32;
			this.rbtn_cat.UseVisualStyleBackColor = true;
			//
			// rbtn_dog
			//
			this.rbtn_dog.Location = new System.Drawing.Point(642, 368);
			this.rbtn_dog.Name = "rbtn_dog";
			this.rbtn_dog.Text = "犬";
			this.rbtn_dog.Size = new System.Drawing.Size(120, 20);
			this.rbtn_dog.TabIndex = 33;
			this.rbtn_dog.UseVisualStyleBackColor = true;
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(12, 421);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 34;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// pnl_finding
			//
			this.pnl_finding.Location = new System.Drawing.Point(106, 421);
			this.pnl_finding.Name = "pnl_finding";
			this.pnl_finding.Size = new System.Drawing.Size(372, 44);
			//
			// cbx_finding14
			//
			this.cbx_finding14.Location = new System.Drawing.Point(484, 421);
			this.cbx_finding14.Name = "cbx_finding14";
			this.cbx_finding14.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding14.TabIndex = 36;
			this.cbx_finding14.UseVisualStyleBackColor = true;
			//
			// cbx_finding7
			//
			this.cbx_finding7.Location = new System.Drawing.Point(610, 421);
			this.cbx_finding7.Name = "cbx_finding7";
			this.cbx_finding7.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding7.TabIndex = 37;
			this.cbx_finding7.UseVisualStyleBackColor = true;
			//
			// cbx_finding13
			//
			this.cbx_finding13.Location = new System.Drawing.Point(12, 471);
			this.cbx_finding13.Name = "cbx_finding13";
			this.cbx_finding13.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding13.TabIndex = 38;
			this.cbx_finding13.UseVisualStyleBackColor = true;
			//
			// cbx_finding6
			//
			this.cbx_finding6.Location = new System.Drawing.Point(138, 471);
			this.cbx_finding6.Name = "cbx_finding6";
			this.cbx_finding6.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding6.TabIndex = 39;
			this.cbx_finding6.UseVisualStyleBackColor = true;
			//
			// cbx_finding12
			//
			this.cbx_finding12.Location = new System.Drawing.Point(264, 471);
			this.cbx_finding12.Name = "cbx_finding12";
			this.cbx_finding12.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding12.TabIndex = 40;
			this.cbx_finding12.UseVisualStyleBackColor = true;
			//
			// cbx_finding5
			//
			this.cbx_finding5.Location = new System.Drawing.Point(390, 471);
			this.cbx_finding5.Name = "cbx_finding5";
			this.cbx_finding5.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding5.TabIndex = 41;
			this.cbx_finding5.UseVisualStyleBackColor = true;
			//
			// cbx_finding11
			//
			this.cbx_finding11.Location = new System.Drawing.Point(516, 471);
			this.cbx_finding11.Name = "cbx_finding11";
			this.cbx_finding11.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding11.TabIndex = 42;
			this.cbx_finding11.UseVisualStyleBackColor = true;
			//
			// cbx_finding4
			//
			this.cbx_finding4.Location = new System.Drawing.Point(642, 471);
			this.cbx_finding4.Name = "cbx_finding4";
			this.cbx_finding4.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding4.TabIndex = 43;
			this.cbx_finding4.UseVisualStyleBackColor = true;
			//
			// cbx_finding10
			//
			this.cbx_finding10.Location = new System.Drawing.Point(12, 497);
			this.cbx_finding10.Name = "cbx_finding10";
			this.cbx_finding10.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding10.TabIndex = 44;
			this.cbx_finding10.UseVisualStyleBackColor = true;
			//
			// cbx_finding3
			//
			this.cbx_finding3.Location = new System.Drawing.Point(138, 497);
			this.cbx_finding3.Name = "cbx_finding3";
			this.cbx_finding3.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding3.TabIndex = 45;
			this.cbx_finding3.UseVisualStyleBackColor = true;
			//
			// cbx_finding9
			//
			this.cbx_finding9.Location = new System.Drawing.Point(264, 497);
			this.cbx_finding9.Name = "cbx_finding9";
			this.cbx_finding9.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding9.TabIndex = 46;
			this.cbx_finding9.UseVisualStyleBackColor = true;
			//
			// cbx_finding2
			//
			this.cbx_finding2.Location = new System.Drawing.Point(390, 497);
			this.cbx_finding2.Name = "cbx_finding2";
			this.cbx_finding2.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding2.TabIndex = 47;
			this.cbx_finding2.UseVisualStyleBackColor = true;
			//
			// cbx_finding8
			//
			this.cbx_finding8.Location = new System.Drawing.Point(516, 497);
			this.cbx_finding8.Name = "cbx_finding8";
			this.cbx_finding8.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding8.TabIndex = 48;
			this.cbx_finding8.UseVisualStyleBackColor = true;
			//
			// cbx_finding1
			//
			this.cbx_finding1.Location = new System.Drawing.Point(642, 497);
			this.cbx_finding1.Name = "cbx_finding1";
			this.cbx_finding1.Size = new System.Drawing.Size(120, 20);
			this.cbx_finding1.TabIndex = 49;
			this.cbx_finding1.UseVisualStyleBackColor = true;
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 523);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// cbbx_eval_disp
			//
			this.cbbx_eval_disp.Location = new System.Drawing.Point(218, 523);
			this.cbbx_eval_disp.Name = "cbbx_eval_disp";
			this.cbbx_eval_disp.Size = new System.Drawing.Size(160, 23);
			this.cbbx_eval_disp.TabIndex = 51;
			this.pnl_finding.Controls.Add(this.lbl_finding_title);
			this.gbx_typical.Controls.Add(this.cbbx_typical_category);
			//
			// DialogKensaAddEdit
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 655);
			this.Controls.Add(this.cbbx_eval_disp);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.cbx_finding1);
			this.Controls.Add(this.cbx_finding8);
			this.Controls.Add(this.cbx_finding2);
			this.Controls.Add(this.cbx_finding9);
			this.Controls.Add(this.cbx_finding3);
			this.Controls.Add(this.cbx_finding10);
			this.Controls.Add(this.cbx_finding4);
			this.Controls.Add(this.cbx_finding11);
			this.Controls.Add(this.cbx_finding5);
			this.Controls.Add(this.cbx_finding12);
			this.Controls.Add(this.cbx_finding6);
			this.Controls.Add(this.cbx_finding13);
			this.Controls.Add(this.cbx_finding7);
			this.Controls.Add(this.cbx_finding14);
			this.Controls.Add(this.pnl_finding);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.rbtn_dog);
			this.Controls.Add(this.rbtn_cat);
			this.Controls.Add(this.rbtn_user);
			this.Controls.Add(this.gbx_typical);
			this.Controls.Add(this.cbbx_eval);
			this.Controls.Add(this.C1TextBox_kensa_time);
			this.Controls.Add(this.C1FlexGrid_kn_input);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.cbbx_format);
			this.Controls.Add(this.tbx_kensa_sp8);
			this.Controls.Add(this.tbx_kensa_sp7);
			this.Controls.Add(this.tbx_kensa_sp6);
			this.Controls.Add(this.tbx_kensa_sp5);
			this.Controls.Add(this.tbx_kensa_sp4);
			this.Controls.Add(this.tbx_kensa_sp3);
			this.Controls.Add(this.tbx_kensa_sp2);
			this.Controls.Add(this.tbx_kensa_sp1);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.tbx_comment);
			this.Controls.Add(this.tbx_kensa_findings);
			this.Controls.Add(this.tbx_eval);
			this.Controls.Add(this.lbl_eval_title);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.lbl_kensa_age);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.lbl_kensa_date);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.Label4);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogKensaAddEdit";
			this.gbx_typical.ResumeLayout(false);
			this.pnl_finding.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// 検査の様式: 選んだ様式の項目を入力欄に並べる
		private void Wg(object sender, EventArgs e)
		{
			// The index is stored before the range check, so an out-of-range choice still leaves
			// format_index changed; with an empty format list every index fails the check and the
			// grid is left as it was.
			format_index = cbbx_format.SelectedIndex;
			if (format_index < 0 || format_index >= format_real_numbers.Count)
			{
				return;
			}
			// Conversions.ToInteger throws on a non-numeric key before the grid is rebuilt.
			format_number = Conversions.ToInteger(format_real_numbers[format_index]);
			ShowFormatItems(format_real_numbers[format_index]);
		}

		// 入力欄の選択は結果の列に置く
		private void W8(object sender, EventArgs e)
		{
			C1FlexGrid grid = C1FlexGrid_kn_input;
			// Only on item rows, and only once the grid has the result column, so the header row
			// and an unbuilt grid are left alone.
			if (grid.Row >= grid.Rows.Fixed && grid.Cols.Count > COL_VALUE && grid.Col != COL_VALUE)
			{
				grid.Col = COL_VALUE;
			}
		}

		// 入力を終えた結果は前後の空白を除いて残し、変更ありとする
		private void v(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			C1FlexGrid grid = C1FlexGrid_kn_input;
			// Header cells and the name, unit and key columns are ignored, so only a result edit
			// marks the record changed.
			if (e.Row < grid.Rows.Fixed || e.Col != COL_VALUE)
			{
				return;
			}
			grid[e.Row, e.Col] = Conversions.ToString(grid[e.Row, e.Col]).Trim();
			is_changed = true;
		}

		// 入力欄を離れるときは入力中の値を確定する
		private void We(object sender, EventArgs e)
		{
			// Commits the open cell editor so a value typed but not confirmed isn't lost when
			// focus moves on.
			C1FlexGrid_kn_input.FinishEditing();
		}

		// 結果の欄を押すとその欄の入力を始める
		private void E(object sender, MouseEventArgs e)
		{
			C1FlexGrid grid = C1FlexGrid_kn_input;
			C1.Win.C1FlexGrid.HitTestInfo hit = grid.HitTest(e.X, e.Y);
			// Hit-tests the click point, so a left click anywhere in a result cell opens the
			// editor without a second click.
			if (e.Button == MouseButtons.Left && hit.Row >= grid.Rows.Fixed && hit.Column == COL_VALUE)
			{
				grid.Select(hit.Row, hit.Column);
				grid.StartEditing(hit.Row, hit.Column);
			}
		}

		// 時刻: 時刻として読めるものは HH:mm に揃え、読めないものは消す
		private void Wh(object sender, EventArgs e)
		{
			global::w.EtcFunction.ChangeControlBackColor_Leave(sender, e);
			string text = C1TextBox_kensa_time.Text.Trim();
			if (text == "")
			{
				return;
			}
			// Example: "9:5" reads as a time and becomes "09:05"; "abc" is cleared; an empty box
			// is left empty without the check.
			C1TextBox_kensa_time.Text = Information.IsDate(text) ? Conversions.ToDate(text).ToString("HH:mm") : "";
		}

		private void WW(object sender, EventArgs e)
		{
			global::w.EtcFunction.ChangeControlBackColor_Enter(sender, e);
			C1TextBox_kensa_time.SelectAll();
		}

		private void i(object sender, KeyPressEventArgs e)
		{
			// Enter is marked handled so the box doesn't process it, and the string returned by
			// global::g.kk.abos() is sent as keystrokes in its place.
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				SendKeys.Send((string)global::g.kk.abos());
			}
		}

		// 評価: 選んだ評価を評価の欄に写し、表示用の一覧と揃える
		private void W7(object sender, EventArgs e)
		{
			if (cbbx_eval.SelectedIndex < 0)
			{
				return;
			}
			// The evaluation id is the combo's position, not a stored key, so it depends on the
			// combo's item order.
			kensa_eval_id = cbbx_eval.SelectedIndex;
			tbx_eval.Text = cbbx_eval.Text;
			// Together with the same check in Wv, each combo copies its index to the other without
			// setting one already equal, and an index beyond cbbx_eval_disp's items is not copied.
			if (cbbx_eval_disp.Items.Count > cbbx_eval.SelectedIndex && cbbx_eval_disp.SelectedIndex != cbbx_eval.SelectedIndex)
			{
				cbbx_eval_disp.SelectedIndex = cbbx_eval.SelectedIndex;
			}
		}

		private void l(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				SendKeys.Send((string)global::g.kk.abos());
			}
		}

		private void __n5feceb66ffc86f38d952786c(object sender, EventArgs e)
		{
			// StoreInput runs before Close so the fields already hold the entries when the caller
			// reads them after the dialog returns.
			StoreInput();
			is_registered = true;
			Close();
		}

		// 基準値: ユーザー設定の基準値 (検査担当者マスタで使うとした欄) から選ぶ
		private void WQ(object sender, EventArgs e)
		{
			// The category list is usable only for the user choice; for the cat or dog choice the
			// text is set by Wb or WF instead.
			cbbx_typical_category.Enabled = rbtn_user.Checked;
			if (!rbtn_user.Checked)
			{
				return;
			}
			cbbx_typical_category.Items.Clear();
			cbbx_typical_category.Text = "";
			try
			{
				// On failure the message is shown and the list stays empty.
				LoadUserIndexRows();
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
				return;
			}
			foreach (DataRow row in user_index_rows.Values)
			{
				// A row with no is_use value counts as in use.
				if (Information.IsDBNull(row["is_use"]) || Conversions.ToBoolean(row["is_use"]))
				{
					cbbx_typical_category.Items.Add(Conversions.ToString(row["name1"]));
				}
			}
		}

		// 基準値: 猫の基準値
		private void Wb(object sender, EventArgs e)
		{
			// Acts only when the button becomes checked, so a call on unchecking leaves the
			// category text alone.
			if (rbtn_cat.Checked)
			{
				cbbx_typical_category.Text = rbtn_cat.Text;
			}
		}

		// 基準値: 犬の基準値
		private void WF(object sender, EventArgs e)
		{
			if (rbtn_dog.Checked)
			{
				cbbx_typical_category.Text = rbtn_dog.Text;
			}
		}

		private void esp(object sender, EventArgs e)
		{
			// Same as the add handler, but flags is_edited instead of is_registered.
			StoreInput();
			is_edited = true;
			Close();
		}

		// 表示用の評価の一覧: 選んだものを評価に写す
		private void Wv(object sender, EventArgs e)
		{
			int index = cbbx_eval_disp.SelectedIndex;
			if (index >= 0 && index < cbbx_eval.Items.Count && cbbx_eval.SelectedIndex != index)
			{
				cbbx_eval.SelectedIndex = index;
			}
		}

		// 入力中の Enter は次の項目の結果へ (最後の項目なら次の入力へ)
		private void w(object sender, C1.Win.C1FlexGrid.KeyEditEventArgs e)
		{
			if (e.KeyCode != Keys.Return)
			{
				return;
			}
			C1FlexGrid grid = C1FlexGrid_kn_input;
			// Handled is set so the grid doesn't also move on its own; the value is committed
			// before the selection changes.
			e.Handled = true;
			grid.FinishEditing();
			if (e.Row + 1 < grid.Rows.Count)
			{
				grid.Select(e.Row + 1, COL_VALUE);
			}
			else
			{
				// After the last item, focus goes to the next tab stop, searching nested controls
				// and wrapping round the form.
				SelectNextControl(grid, true, true, true, true);
			}
		}

		// 入力欄の列: 項目名、結果、単位、項目の番号 (隠す)
		private const int COL_NAME = 0;
		private const int COL_VALUE = 1;
		private const int COL_UNIT = 2;
		private const int COL_KEY = 3;

		/// <summary>
		/// 様式 (検査様式マスタの CRC_KEY) の項目を表示順に並べる。
		/// </summary>
		private void ShowFormatItems(string format_key)
		{
			C1FlexGrid grid = C1FlexGrid_kn_input;
			// Each call resets the grid to the header row alone, so switching formats drops any
			// results already typed.
			grid.Rows.Count = 1;
			grid.Rows.Fixed = 1;
			grid.Cols.Count = 4;
			grid.Cols.Fixed = 0;
			grid[0, COL_NAME] = "項目";
			grid[0, COL_VALUE] = "結果";
			grid[0, COL_UNIT] = "単位";
			grid.Cols[COL_NAME].AllowEditing = false;
			grid.Cols[COL_UNIT].AllowEditing = false;
			grid.Cols[COL_KEY].Visible = false;
			if (!dt_exam_format.Columns.Contains("CRC_KEY"))
			{
				return;
			}
			string sort = dt_exam_format.Columns.Contains("DISPLAY_NO") ? "DISPLAY_NO" : "";
			// Rows of that format, ordered by DISPLAY_NO when the column exists; with an empty
			// sort they keep table order.
			foreach (DataRow row in dt_exam_format.Select("CRC_KEY = " + format_key, sort))
			{
				string key = Conversions.ToString(row["ITEM_KEY"]);
				int r = grid.Rows.Count;
				grid.Rows.Count = r + 1;
				grid[r, COL_NAME] = Conversions.ToString(row["KENSA_ITEM_NAME"]);
				grid[r, COL_VALUE] = "";
				grid[r, COL_UNIT] = row.Table.Columns.Contains("UNIT") ? Conversions.ToString(row["UNIT"]) : "";
				grid[r, COL_KEY] = key;
			}
		}

		// 様式の一覧 (様式の名前と CRC_KEY)
		private void LoadFormatList()
		{
			// Clearing all three together keeps them index-aligned; if CRC_KEY or KENSA_NAME is
			// missing, they stay empty.
			cbbx_format.Items.Clear();
			format_real_numbers.Clear();
			format_virtual_numbers.Clear();
			if (!dt_exam_format.Columns.Contains("CRC_KEY") || !dt_exam_format.Columns.Contains("KENSA_NAME"))
			{
				return;
			}
			foreach (DataRow row in dt_exam_format.Rows)
			{
				string key = Conversions.ToString(row["CRC_KEY"]);
				// Rows are grouped by CRC_KEY at its first appearance: keys 5, 5, 7 give two
				// entries, index 0 for "5" and 1 for "7", named from the first row of each.
				if (!format_real_numbers.Contains(key))
				{
					format_real_numbers.Add(key);
					// Without an INTERNAL_FORMAT_NUM column, the key itself stands in.
					format_virtual_numbers.Add(row.Table.Columns.Contains("INTERNAL_FORMAT_NUM") ? Conversions.ToString(row["INTERNAL_FORMAT_NUM"]) : key);
					cbbx_format.Items.Add(Conversions.ToString(row["KENSA_NAME"]));
				}
			}
			format_count = format_real_numbers.Count;
		}

		/// <summary>
		/// New blood-test record of the pet on the given day.
		/// </summary>
		internal DialogKensaAddEdit(string kensa_date, global::w.PetRecord pet)
		{
			Init(kensa_date, pet);
			// -1 marks a new record; Load then shows the add button instead of the edit button.
			kensa_id = -1;
		}

		/// <summary>
		/// Edit of the saved blood-test record kensa_id.
		/// </summary>
		internal DialogKensaAddEdit(string kensa_date, global::w.PetRecord pet, int kensa_id)
		{
			Init(kensa_date, pet);
			this.kensa_id = kensa_id;
		}

		private void Init(string kensa_date, global::w.PetRecord pet)
		{
			// Collections are created before InitializeComponent and Load, since Load and the
			// handlers use them.
			dt_exam_format = new System.Data.DataTable();
			dt_kensa_data = new System.Data.DataTable();
			dt_user_setting = new System.Data.DataTable();
			list_arrays = new List<System.Collections.ArrayList>();
			list_newitems = new List<string[]>();
			kensa_data_newitem = new List<string[]>();
			kensa_datalist = new List<string>();
			format_virtual_numbers = new List<string>();
			format_real_numbers = new List<string>();
			user_index_rows = new Dictionary<int, System.Data.DataRow>();
			kensadata = new DataSet_Kensa();
			is_registered = false;
			is_edited = false;
			this.kensa_date = kensa_date;
			kensa_time = "";
			kensa_age = "";
			kensa_eval = "";
			kensa_finding = "";
			kensa_comment = "";
			kensa_typical_category = "";
			setting = pet;
			InitializeComponent();
			Load += DialogKensaAddEdit_Load;
		}

		private void DialogKensaAddEdit_Load(object sender, EventArgs e)
		{
			btn_add.Visible = kensa_id == -1;
			btn_edit.Visible = kensa_id != -1;
			lbl_kensa_date.Text = kensa_date;
			kensa_age = GetKensaAge();
			lbl_kensa_age.Text = kensa_age;
			cbbx_typical_category.Enabled = false;
			// The exam formats must be loaded before LoadFormatList, which reads dt_exam_format.
			LoadExamFormat();
			LoadFormatList();
			if (kensa_id != -1)
			{
				// For an edit, the saved values replace the blanks set by Init before the controls
				// are filled.
				LoadKensaData(kensa_id);
				kensa_time = kensadata.kensa_time;
				kensa_eval_id = kensadata.kensa_eval_id;
				kensa_eval = kensadata.kensa_eval;
				kensa_finding = kensadata.kensa_finding;
				kensa_comment = kensadata.kensa_comment;
				kensa_typical_category = kensadata.kensa_typical_category;
				kensa_sp1_8 = kensadata.kensa_sp1_8;
			}
			C1TextBox_kensa_time.Text = kensa_time;
			tbx_comment.Text = kensa_comment;
			tbx_eval.Text = kensa_eval;
			tbx_kensa_findings.Text = kensa_finding;
			cbbx_typical_category.Text = kensa_typical_category;
			TextBox[] sp = SpBoxes();
			// Fills only as many boxes as both arrays cover, and none when kensa_sp1_8 is null.
			for (int n = 0; kensa_sp1_8 != null && n < sp.Length && n < kensa_sp1_8.Length; n++)
			{
				sp[n].Text = kensa_sp1_8[n];
			}
			if (cbbx_format.Items.Count > 0)
			{
				// The first format is chosen by default whenever any exists.
				cbbx_format.SelectedIndex = 0;
			}
		}

		/// <summary>
		/// Order matches kensa_sp1_8: box n holds element n-1.
		/// </summary>
		private TextBox[] SpBoxes()
		{
			return new TextBox[] { tbx_kensa_sp1, tbx_kensa_sp2, tbx_kensa_sp3, tbx_kensa_sp4, tbx_kensa_sp5, tbx_kensa_sp6, tbx_kensa_sp7, tbx_kensa_sp8 };
		}

		// 検査日の年齢 (生年月日が年だけ、年月だけのときは 1 月 1 日、1 日として数える)
		private string GetKensaAge()
		{
			string birth = setting == null ? "" : setting.F;
			if (string.IsNullOrEmpty(birth))
			{
				return "";
			}
			// A year alone or year/month is padded: "2015" becomes "2015/01/01", "2015/04" becomes
			// "2015/04/01".
			string[] parts = birth.Split('/');
			if (parts.Length == 1)
			{
				birth = parts[0] + "/01/01";
			}
			else if (parts.Length == 2)
			{
				birth = parts[0] + "/" + parts[1] + "/01";
			}
			if (!Information.IsDate(birth))
			{
				return "";
			}
			// A kensa_date that isn't a date falls back to today.
			DateTime day = Information.IsDate(kensa_date) ? Conversions.ToDate(kensa_date) : DateTime.Today;
			string[] age = global::w.EtcFunction.GetAgeAndMonth(Conversions.ToDate(birth), day);
			if (age[0] == "")
			{
				return "";
			}
			// Example: years "0" and months "5" give "5ヶ月"; "2" and "5" give "2才5ヶ月"; empty years
			// give "".
			return age[0] == "0" ? age[1] + "ヶ月" : age[0] + "才" + age[1] + "ヶ月";
		}

		/// <summary>
		/// Copies the entries into the public fields and kensadata, which the karte writes from: the time, age,
		/// evaluation, findings (the checked findings, then the text), comment, the eight special items, the
		/// typical category and the results entered for the format's items.
		/// </summary>
		private void StoreInput()
		{
			// Commits an open cell first so its value is read below.
			C1FlexGrid_kn_input.FinishEditing();
			kensa_time = C1TextBox_kensa_time.Text;
			kensa_comment = tbx_comment.Text;
			kensa_eval = tbx_eval.Text;
			List<string> findings = new List<string>();
			// Findings 1 to 14 that are checked and labelled come first, then the free text: with
			// 1 "A", 3 "B" and text "C", the result is A, B and C on separate lines.
			foreach (CheckBox finding in new CheckBox[] { cbx_finding1, cbx_finding2, cbx_finding3, cbx_finding4, cbx_finding5, cbx_finding6, cbx_finding7, cbx_finding8, cbx_finding9, cbx_finding10, cbx_finding11, cbx_finding12, cbx_finding13, cbx_finding14 })
			{
				if (finding.Checked && finding.Text != "")
				{
					findings.Add(finding.Text);
				}
			}
			if (tbx_kensa_findings.Text != "")
			{
				findings.Add(tbx_kensa_findings.Text);
			}
			kensa_finding = string.Join(Environment.NewLine, findings.ToArray());
			List<string> sp = new List<string>();
			foreach (TextBox box in SpBoxes())
			{
				sp.Add(box.Text);
			}
			kensa_sp1_8 = sp.ToArray();
			kensa_typical_category = cbbx_typical_category.Text;
			kensa_datalist.Clear();
			kensa_data_newitem.Clear();
			C1FlexGrid grid = C1FlexGrid_kn_input;
			// Reads nothing unless the grid was built with the key column.
			for (int r = grid.Rows.Fixed; r < grid.Rows.Count && grid.Cols.Count > COL_KEY; r++)
			{
				string value = Conversions.ToString(grid[r, COL_VALUE]);
				kensa_datalist.Add(value);
				// kensa_datalist keeps one entry per item row, blanks included, while
				// kensa_data_newitem keeps only filled results as key, name, value, unit.
				if (value != "")
				{
					kensa_data_newitem.Add(new string[] { Conversions.ToString(grid[r, COL_KEY]), Conversions.ToString(grid[r, COL_NAME]), value, Conversions.ToString(grid[r, COL_UNIT]) });
				}
			}
			kensadata.kensa_date = kensa_date;
			kensadata.kensa_time = kensa_time;
			kensadata.kensa_age = kensa_age;
			kensadata.kensa_eval_id = kensa_eval_id;
			kensadata.kensa_eval = kensa_eval;
			kensadata.kensa_finding = kensa_finding;
			kensadata.kensa_comment = kensa_comment;
			kensadata.kensa_sp1_8 = kensa_sp1_8;
			kensadata.kensa_typical_category = kensa_typical_category;
			// A copy, so clearing kensa_datalist in a later StoreInput doesn't empty kensadata's
			// list.
			kensadata.kensa_datalist = new List<string>(kensa_datalist);
		}

		/// <summary>
		/// Set when the karte is to show the saved record once the dialog has closed.
		/// </summary>
		internal bool ShowSavedRecord;
	}
}
