/*
 * Builds a dialog that adds or edits one vaccination, or one vaccination check, for a pet, and
 * hands the result back through public fields. Both constructors call Init, which resets those
 * fields, builds the controls and attaches the Load handler. The first constructor then sets the
 * values for a new record, and the second keeps the row being edited. On Load the kind list,
 * vaccine name and dates go into the controls, and either the add or the edit button is shown. The
 * vaccine list is queried from the master table the first time it drops down after each kind
 * change, and choosing a vaccine sets the next date from its period. Add or edit copies the
 * entries through StoreInput, raises m_is_registered or is_edited, and closes.
 */
using System.Data;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Calender;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogVaccineAddEdit
	{
		/// <summary>
		/// Only a few controls are nested: lbl_vac_date sits in pnl_vac, the antibody labels and
		/// rbtn_abt sit in pnl_abt, and the three value boxes sit in pnl_abt_result. Every other
		/// control goes straight onto the form.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this._kSelLabel = new LabelEx();
			this._kPeriodLabel = new LabelEx();
			this.pkscal = new Peaks_Calendar7();
			this.LabelEx1 = new LabelEx();
			this.lbl_vacdate_last = new LabelEx();
			this.Panel1 = new Panel();
			this.LabelEx7 = new LabelEx();
			this.lbl_vacname_secondlast = new LabelEx();
			this.lbl_vacname_last = new LabelEx();
			this.lbl_vacdate_secondlast = new LabelEx();
			this.LabelEx3 = new LabelEx();
			this.LabelEx2 = new LabelEx();
			this.LabelEx8 = new LabelEx();
			this.lbl_vacdate_next_secondlast = new LabelEx();
			this.lbl_vacdate_next_last = new LabelEx();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.cbbx_vactype = new System.Windows.Forms.ComboBox();
			this.cbbx_vacname = new System.Windows.Forms.ComboBox();
			this.Label5 = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.Label7 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.tbx_lotno1 = new TextBox();
			this.tbx_lotno2 = new TextBox();
			this.tbx_no1 = new TextBox();
			this.tbx_no2 = new TextBox();
			this.btn_add = new Button();
			this.btn_cancel = new Button();
			this.tbx_vacdate_next = new TextBox();
			this.lbl_vac_date = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.btn_edit = new Button();
			this.lbl_jump_3week = new LabelEx();
			this.lbl_jump_1month = new LabelEx();
			this.lbl_jump_3month = new LabelEx();
			this.lbl_jump_6month = new LabelEx();
			this.lbl_jump_1year = new LabelEx();
			this.lbl_jump_3year = new LabelEx();
			this.btn_set_consult_date = new Button();
			this.lbl_consulte_date = new System.Windows.Forms.Label();
			this.pnl_vac = new Panel();
			this.pnl_btns = new Panel();
			this.Label9 = new System.Windows.Forms.Label();
			this.pnl_abt = new Panel();
			this.lbl_jump_3year_vacchk = new LabelEx();
			this.lbl_jump_1year_vacchk = new LabelEx();
			this.lbl_jump_6month_vacchk = new LabelEx();
			this.lbl_jump_3month_vacchk = new LabelEx();
			this.lbl_jump_1month_vacchk = new LabelEx();
			this.lbl_jump_3week_vacchk = new LabelEx();
			this.tbx_vacchk_date_next = new TextBox();
			this.pkscal_vacchk = new Peaks_Calendar7();
			this.Label20 = new System.Windows.Forms.Label();
			this.Label19 = new System.Windows.Forms.Label();
			this.pnl_vacchk_result = new Panel();
			this.cbbx_vacchk_score3 = new System.Windows.Forms.ComboBox();
			this.cbbx_vacchk_score2 = new System.Windows.Forms.ComboBox();
			this.cbbx_vacchk_score1 = new System.Windows.Forms.ComboBox();
			this.Label22 = new System.Windows.Forms.Label();
			this.Label23 = new System.Windows.Forms.Label();
			this.Label21 = new System.Windows.Forms.Label();
			this.lbl_vacchk_result3 = new System.Windows.Forms.Label();
			this.lbl_vacchk_result2 = new System.Windows.Forms.Label();
			this.lbl_vacchk_result1 = new System.Windows.Forms.Label();
			this.lbl_vacchk_name1 = new System.Windows.Forms.Label();
			this.lbl_vacchk_name3 = new System.Windows.Forms.Label();
			this.lbl_vacchk_name2 = new System.Windows.Forms.Label();
			this.Label12 = new System.Windows.Forms.Label();
			this.Label11 = new System.Windows.Forms.Label();
			this.lbl_vacchk_date = new System.Windows.Forms.Label();
			this.Label10 = new System.Windows.Forms.Label();
			this.C1DockingTab1 = new C1.Win.C1Command.C1DockingTab();
			this.C1DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			this.lbl_DEBUG = new System.Windows.Forms.Label();
			this.Panel2 = new Panel();
			this.rbtn_vacchk = new System.Windows.Forms.RadioButton();
			this.rbtn_abt = new System.Windows.Forms.RadioButton();
			this.pnl_abt_result = new Panel();
			this.lbl_abt_name3 = new System.Windows.Forms.Label();
			this.lbl_abt_name2 = new System.Windows.Forms.Label();
			this.lbl_abt_name1 = new System.Windows.Forms.Label();
			this.Label13 = new System.Windows.Forms.Label();
			this.Label15 = new System.Windows.Forms.Label();
			this.Label24 = new System.Windows.Forms.Label();
			this.tbx_abt_result_val3 = new TextBox();
			this.tbx_abt_result_val2 = new TextBox();
			this.tbx_abt_result_val1 = new TextBox();
			this.Label26 = new System.Windows.Forms.Label();
			this.lbl_abt_result3 = new System.Windows.Forms.Label();
			this.lbl_abt_result2 = new System.Windows.Forms.Label();
			this.lbl_abt_result1 = new System.Windows.Forms.Label();
			this.Label31 = new System.Windows.Forms.Label();
			this.Label30 = new System.Windows.Forms.Label();
			this.pnl_adt1 = new Panel();
			this.pnl_adt2 = new Panel();
			this.pnl_adt3 = new Panel();
			this.pnl_vacchk1 = new Panel();
			this.pnl_vacchk2 = new Panel();
			this.pnl_vacchk3 = new Panel();
			this.lbl_abt_info = new System.Windows.Forms.Label();
			this.lbl_jump_2year = new LabelEx();
			this.Panel1.SuspendLayout();
			this.pnl_vac.SuspendLayout();
			this.pnl_btns.SuspendLayout();
			this.pnl_abt.SuspendLayout();
			this.pnl_vacchk_result.SuspendLayout();
			this.C1DockingTab1.SuspendLayout();
			this.C1DockingTabPage1.SuspendLayout();
			this.C1DockingTabPage2.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.pnl_abt_result.SuspendLayout();
			this.pnl_adt1.SuspendLayout();
			this.pnl_adt2.SuspendLayout();
			this.pnl_adt3.SuspendLayout();
			this.pnl_vacchk1.SuspendLayout();
			this.pnl_vacchk2.SuspendLayout();
			this.pnl_vacchk3.SuspendLayout();
			this.SuspendLayout();
			//
			// _kSelLabel
			//
			this._kSelLabel.Location = new System.Drawing.Point(12, 12);
			this._kSelLabel.Name = "_kSelLabel";
			this._kSelLabel.Size = new System.Drawing.Size(100, 20);
			//
			// _kPeriodLabel
			//
			this._kPeriodLabel.Location = new System.Drawing.Point(118, 12);
			this._kPeriodLabel.Name = "_kPeriodLabel";
			this._kPeriodLabel.Size = new System.Drawing.Size(100, 20);
			//
			// pkscal
			//
			this.pkscal.Location = new System.Drawing.Point(224, 12);
			this.pkscal.Name = "pkscal";
			this.pkscal.Size = new System.Drawing.Size(230, 180);
			this.pkscal.TabIndex = 2;
			//
			// LabelEx1
			//
			this.LabelEx1.Location = new System.Drawing.Point(460, 12);
			this.LabelEx1.Name = "LabelEx1";
			this.LabelEx1.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacdate_last
			//
			this.lbl_vacdate_last.Location = new System.Drawing.Point(566, 12);
			this.lbl_vacdate_last.Name = "lbl_vacdate_last";
			this.lbl_vacdate_last.Size = new System.Drawing.Size(100, 20);
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 198);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// LabelEx7
			//
			this.LabelEx7.Location = new System.Drawing.Point(218, 198);
			this.LabelEx7.Name = "LabelEx7";
			this.LabelEx7.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacname_secondlast
			//
			this.lbl_vacname_secondlast.Location = new System.Drawing.Point(324, 198);
			this.lbl_vacname_secondlast.Name = "lbl_vacname_secondlast";
			this.lbl_vacname_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacname_last
			//
			this.lbl_vacname_last.Location = new System.Drawing.Point(430, 198);
			this.lbl_vacname_last.Name = "lbl_vacname_last";
			this.lbl_vacname_last.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacdate_secondlast
			//
			this.lbl_vacdate_secondlast.Location = new System.Drawing.Point(536, 198);
			this.lbl_vacdate_secondlast.Name = "lbl_vacdate_secondlast";
			this.lbl_vacdate_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx3
			//
			this.LabelEx3.Location = new System.Drawing.Point(642, 198);
			this.LabelEx3.Name = "LabelEx3";
			this.LabelEx3.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx2
			//
			this.LabelEx2.Location = new System.Drawing.Point(12, 324);
			this.LabelEx2.Name = "LabelEx2";
			this.LabelEx2.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx8
			//
			this.LabelEx8.Location = new System.Drawing.Point(118, 324);
			this.LabelEx8.Name = "LabelEx8";
			this.LabelEx8.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacdate_next_secondlast
			//
			this.lbl_vacdate_next_secondlast.Location = new System.Drawing.Point(224, 324);
			this.lbl_vacdate_next_secondlast.Name = "lbl_vacdate_next_secondlast";
			this.lbl_vacdate_next_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacdate_next_last
			//
			this.lbl_vacdate_next_last.Location = new System.Drawing.Point(330, 324);
			this.lbl_vacdate_next_last.Name = "lbl_vacdate_next_last";
			this.lbl_vacdate_next_last.Size = new System.Drawing.Size(100, 20);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(436, 324);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(542, 324);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(648, 324);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_vactype
			//
			this.cbbx_vactype.Location = new System.Drawing.Point(12, 350);
			this.cbbx_vactype.Name = "cbbx_vactype";
			this.cbbx_vactype.Size = new System.Drawing.Size(160, 23);
			this.cbbx_vactype.TabIndex = 18;
			//
			// cbbx_vacname
			//
			this.cbbx_vacname.Location = new System.Drawing.Point(178, 350);
			this.cbbx_vacname.Name = "cbbx_vacname";
			this.cbbx_vacname.Size = new System.Drawing.Size(160, 23);
			this.cbbx_vacname.TabIndex = 19;
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(344, 350);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(450, 350);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(556, 350);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(662, 350);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_lotno1
			//
			this.tbx_lotno1.Location = new System.Drawing.Point(12, 379);
			this.tbx_lotno1.Name = "tbx_lotno1";
			this.tbx_lotno1.Size = new System.Drawing.Size(160, 23);
			this.tbx_lotno1.TabIndex = 24;
			//
			// tbx_lotno2
			//
			this.tbx_lotno2.Location = new System.Drawing.Point(178, 379);
			this.tbx_lotno2.Name = "tbx_lotno2";
			this.tbx_lotno2.Size = new System.Drawing.Size(160, 23);
			this.tbx_lotno2.TabIndex = 25;
			//
			// tbx_no1
			//
			this.tbx_no1.Location = new System.Drawing.Point(344, 379);
			this.tbx_no1.Name = "tbx_no1";
			this.tbx_no1.Size = new System.Drawing.Size(160, 23);
			this.tbx_no1.TabIndex = 26;
			//
			// tbx_no2
			//
			this.tbx_no2.Location = new System.Drawing.Point(510, 379);
			this.tbx_no2.Name = "tbx_no2";
			this.tbx_no2.Size = new System.Drawing.Size(160, 23);
			this.tbx_no2.TabIndex = 27;
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(676, 379);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 28;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(12, 413);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 29;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// tbx_vacdate_next
			//
			this.tbx_vacdate_next.Location = new System.Drawing.Point(106, 413);
			this.tbx_vacdate_next.Name = "tbx_vacdate_next";
			this.tbx_vacdate_next.Size = new System.Drawing.Size(160, 23);
			this.tbx_vacdate_next.TabIndex = 30;
			//
			// lbl_vac_date
			//
			this.lbl_vac_date.Location = new System.Drawing.Point(6, 18);
			this.lbl_vac_date.Name = "lbl_vac_date";
			this.lbl_vac_date.Size = new System.Drawing.Size(100, 20);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(272, 413);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(378, 413);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 33;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// lbl_jump_3week
			//
			this.lbl_jump_3week.Location = new System.Drawing.Point(472, 413);
			this.lbl_jump_3week.Name = "lbl_jump_3week";
			this.lbl_jump_3week.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_1month
			//
			this.lbl_jump_1month.Location = new System.Drawing.Point(578, 413);
			this.lbl_jump_1month.Name = "lbl_jump_1month";
			this.lbl_jump_1month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_3month
			//
			this.lbl_jump_3month.Location = new System.Drawing.Point(684, 413);
			this.lbl_jump_3month.Name = "lbl_jump_3month";
			this.lbl_jump_3month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_6month
			//
			this.lbl_jump_6month.Location = new System.Drawing.Point(12, 447);
			this.lbl_jump_6month.Name = "lbl_jump_6month";
			this.lbl_jump_6month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_1year
			//
			this.lbl_jump_1year.Location = new System.Drawing.Point(118, 447);
			this.lbl_jump_1year.Name = "lbl_jump_1year";
			this.lbl_jump_1year.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_3year
			//
			this.lbl_jump_3year.Location = new System.Drawing.Point(224, 447);
			this.lbl_jump_3year.Name = "lbl_jump_3year";
			this.lbl_jump_3year.Size = new System.Drawing.Size(100, 20);
			//
			// btn_set_consult_date
			//
			this.btn_set_consult_date.Location = new System.Drawing.Point(330, 447);
			this.btn_set_consult_date.Name = "btn_set_consult_date";
			this.btn_set_consult_date.Size = new System.Drawing.Size(88, 28);
			this.btn_set_consult_date.TabIndex = 40;
			this.btn_set_consult_date.Text = "設定";
			this.btn_set_consult_date.UseVisualStyleBackColor = true;
			//
			// lbl_consulte_date
			//
			this.lbl_consulte_date.Location = new System.Drawing.Point(424, 447);
			this.lbl_consulte_date.Name = "lbl_consulte_date";
			this.lbl_consulte_date.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_vac
			//
			this.pnl_vac.Location = new System.Drawing.Point(12, 481);
			this.pnl_vac.Name = "pnl_vac";
			this.pnl_vac.Size = new System.Drawing.Size(372, 44);
			//
			// pnl_btns
			//
			this.pnl_btns.Location = new System.Drawing.Point(390, 481);
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.Size = new System.Drawing.Size(200, 120);
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(596, 481);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_abt
			//
			this.pnl_abt.Location = new System.Drawing.Point(12, 607);
			this.pnl_abt.Name = "pnl_abt";
			this.pnl_abt.Size = new System.Drawing.Size(372, 119);
			//
			// lbl_jump_3year_vacchk
			//
			this.lbl_jump_3year_vacchk.Location = new System.Drawing.Point(390, 607);
			this.lbl_jump_3year_vacchk.Name = "lbl_jump_3year_vacchk";
			this.lbl_jump_3year_vacchk.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_1year_vacchk
			//
			this.lbl_jump_1year_vacchk.Location = new System.Drawing.Point(496, 607);
			this.lbl_jump_1year_vacchk.Name = "lbl_jump_1year_vacchk";
			this.lbl_jump_1year_vacchk.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_6month_vacchk
			//
			this.lbl_jump_6month_vacchk.Location = new System.Drawing.Point(602, 607);
			this.lbl_jump_6month_vacchk.Name = "lbl_jump_6month_vacchk";
			this.lbl_jump_6month_vacchk.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_3month_vacchk
			//
			this.lbl_jump_3month_vacchk.Location = new System.Drawing.Point(12, 732);
			this.lbl_jump_3month_vacchk.Name = "lbl_jump_3month_vacchk";
			this.lbl_jump_3month_vacchk.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_1month_vacchk
			//
			this.lbl_jump_1month_vacchk.Location = new System.Drawing.Point(118, 732);
			this.lbl_jump_1month_vacchk.Name = "lbl_jump_1month_vacchk";
			this.lbl_jump_1month_vacchk.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_3week_vacchk
			//
			this.lbl_jump_3week_vacchk.Location = new System.Drawing.Point(224, 732);
			this.lbl_jump_3week_vacchk.Name = "lbl_jump_3week_vacchk";
			this.lbl_jump_3week_vacchk.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_vacchk_date_next
			//
			this.tbx_vacchk_date_next.Location = new System.Drawing.Point(330, 732);
			this.tbx_vacchk_date_next.Name = "tbx_vacchk_date_next";
			this.tbx_vacchk_date_next.Size = new System.Drawing.Size(160, 23);
			this.tbx_vacchk_date_next.TabIndex = 52;
			//
			// pkscal_vacchk
			//
			this.pkscal_vacchk.Location = new System.Drawing.Point(496, 732);
			this.pkscal_vacchk.Name = "pkscal_vacchk";
			this.pkscal_vacchk.Size = new System.Drawing.Size(230, 180);
			this.pkscal_vacchk.TabIndex = 53;
			//
			// Label20
			//
			this.Label20.Location = new System.Drawing.Point(12, 918);
			this.Label20.Name = "Label20";
			this.Label20.Size = new System.Drawing.Size(100, 20);
			//
			// Label19
			//
			this.Label19.Location = new System.Drawing.Point(118, 918);
			this.Label19.Name = "Label19";
			this.Label19.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_vacchk_result
			//
			this.pnl_vacchk_result.Location = new System.Drawing.Point(224, 918);
			this.pnl_vacchk_result.Name = "pnl_vacchk_result";
			this.pnl_vacchk_result.Size = new System.Drawing.Size(200, 120);
			//
			// cbbx_vacchk_score3
			//
			this.cbbx_vacchk_score3.Location = new System.Drawing.Point(430, 918);
			this.cbbx_vacchk_score3.Name = "cbbx_vacchk_score3";
			this.cbbx_vacchk_score3.Size = new System.Drawing.Size(160, 23);
			this.cbbx_vacchk_score3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cbbx_vacchk_score3.Items.AddRange(new object[] { "0", "1", "2", "3", "4", "5", "6" });
			this.cbbx_vacchk_score3.TabIndex = 57;
			//
			// cbbx_vacchk_score2
			//
			this.cbbx_vacchk_score2.Location = new System.Drawing.Point(596, 918);
			this.cbbx_vacchk_score2.Name = "cbbx_vacchk_score2";
			this.cbbx_vacchk_score2.Size = new System.Drawing.Size(160, 23);
			this.cbbx_vacchk_score2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cbbx_vacchk_score2.Items.AddRange(new object[] { "0", "1", "2", "3", "4", "5", "6" });
			this.cbbx_vacchk_score2.TabIndex = 58;
			//
			// cbbx_vacchk_score1
			//
			this.cbbx_vacchk_score1.Location = new System.Drawing.Point(12, 1044);
			this.cbbx_vacchk_score1.Name = "cbbx_vacchk_score1";
			this.cbbx_vacchk_score1.Size = new System.Drawing.Size(160, 23);
			this.cbbx_vacchk_score1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cbbx_vacchk_score1.Items.AddRange(new object[] { "0", "1", "2", "3", "4", "5", "6" });
			this.cbbx_vacchk_score1.TabIndex = 59;
			//
			// Label22
			//
			this.Label22.Location = new System.Drawing.Point(178, 1044);
			this.Label22.Name = "Label22";
			this.Label22.Size = new System.Drawing.Size(100, 20);
			//
			// Label23
			//
			this.Label23.Location = new System.Drawing.Point(284, 1044);
			this.Label23.Name = "Label23";
			this.Label23.Size = new System.Drawing.Size(100, 20);
			//
			// Label21
			//
			this.Label21.Location = new System.Drawing.Point(390, 1044);
			this.Label21.Name = "Label21";
			this.Label21.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacchk_result3
			//
			this.lbl_vacchk_result3.Location = new System.Drawing.Point(496, 1044);
			this.lbl_vacchk_result3.Name = "lbl_vacchk_result3";
			this.lbl_vacchk_result3.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacchk_result2
			//
			this.lbl_vacchk_result2.Location = new System.Drawing.Point(602, 1044);
			this.lbl_vacchk_result2.Name = "lbl_vacchk_result2";
			this.lbl_vacchk_result2.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacchk_result1
			//
			this.lbl_vacchk_result1.Location = new System.Drawing.Point(12, 1073);
			this.lbl_vacchk_result1.Name = "lbl_vacchk_result1";
			this.lbl_vacchk_result1.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacchk_name1
			//
			this.lbl_vacchk_name1.Location = new System.Drawing.Point(118, 1073);
			this.lbl_vacchk_name1.Name = "lbl_vacchk_name1";
			this.lbl_vacchk_name1.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacchk_name3
			//
			this.lbl_vacchk_name3.Location = new System.Drawing.Point(224, 1073);
			this.lbl_vacchk_name3.Name = "lbl_vacchk_name3";
			this.lbl_vacchk_name3.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacchk_name2
			//
			this.lbl_vacchk_name2.Location = new System.Drawing.Point(330, 1073);
			this.lbl_vacchk_name2.Name = "lbl_vacchk_name2";
			this.lbl_vacchk_name2.Size = new System.Drawing.Size(100, 20);
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(436, 1073);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(100, 20);
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(542, 1073);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_vacchk_date
			//
			this.lbl_vacchk_date.Location = new System.Drawing.Point(648, 1073);
			this.lbl_vacchk_date.Name = "lbl_vacchk_date";
			this.lbl_vacchk_date.Size = new System.Drawing.Size(100, 20);
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(12, 1099);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			//
			// C1DockingTab1
			//
			this.C1DockingTab1.Location = new System.Drawing.Point(12, 1125);
			this.C1DockingTab1.Name = "C1DockingTab1";
			this.C1DockingTab1.Size = new System.Drawing.Size(780, 300);
			this.C1DockingTab1.TabIndex = 73;
			//
			// C1DockingTabPage1
			//
			this.C1DockingTabPage1.Name = "C1DockingTabPage1";
			//
			// C1DockingTabPage2
			//
			this.C1DockingTabPage2.Name = "C1DockingTabPage2";
			//
			// lbl_DEBUG
			//
			this.lbl_DEBUG.Location = new System.Drawing.Point(12, 1431);
			this.lbl_DEBUG.Name = "lbl_DEBUG";
			this.lbl_DEBUG.Size = new System.Drawing.Size(100, 20);
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(118, 1431);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// rbtn_vacchk
			//
			this.rbtn_vacchk.Location = new System.Drawing.Point(324, 1431);
			this.rbtn_vacchk.Name = "rbtn_vacchk";
			this.rbtn_vacchk.Text = "抗体価チェック";
			this.rbtn_vacchk.Size = new System.Drawing.Size(120, 20);
			this.rbtn_vacchk.TabIndex = 78;
			this.rbtn_vacchk.UseVisualStyleBackColor = true;
			//
			// rbtn_abt
			//
			this.rbtn_abt.Location = new System.Drawing.Point(6, 18);
			this.rbtn_abt.Name = "rbtn_abt";
			this.rbtn_abt.Text = "抗体検査";
			this.rbtn_abt.Size = new System.Drawing.Size(120, 20);
			this.rbtn_abt.TabIndex = 79;
			this.rbtn_abt.UseVisualStyleBackColor = true;
			//
			// pnl_abt_result
			//
			this.pnl_abt_result.Location = new System.Drawing.Point(130, 18);
			this.pnl_abt_result.Name = "pnl_abt_result";
			this.pnl_abt_result.Size = new System.Drawing.Size(372, 74);
			//
			// lbl_abt_name3
			//
			this.lbl_abt_name3.Location = new System.Drawing.Point(6, 45);
			this.lbl_abt_name3.Name = "lbl_abt_name3";
			this.lbl_abt_name3.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_abt_name2
			//
			this.lbl_abt_name2.Location = new System.Drawing.Point(110, 45);
			this.lbl_abt_name2.Name = "lbl_abt_name2";
			this.lbl_abt_name2.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_abt_name1
			//
			this.lbl_abt_name1.Location = new System.Drawing.Point(214, 45);
			this.lbl_abt_name1.Name = "lbl_abt_name1";
			this.lbl_abt_name1.Size = new System.Drawing.Size(100, 20);
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(450, 1431);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(556, 1431);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// Label24
			//
			this.Label24.Location = new System.Drawing.Point(662, 1431);
			this.Label24.Name = "Label24";
			this.Label24.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_abt_result_val3
			//
			this.tbx_abt_result_val3.Location = new System.Drawing.Point(6, 18);
			this.tbx_abt_result_val3.Name = "tbx_abt_result_val3";
			this.tbx_abt_result_val3.Size = new System.Drawing.Size(160, 23);
			this.tbx_abt_result_val3.TabIndex = 87;
			//
			// tbx_abt_result_val2
			//
			this.tbx_abt_result_val2.Location = new System.Drawing.Point(170, 18);
			this.tbx_abt_result_val2.Name = "tbx_abt_result_val2";
			this.tbx_abt_result_val2.Size = new System.Drawing.Size(160, 23);
			this.tbx_abt_result_val2.TabIndex = 88;
			//
			// tbx_abt_result_val1
			//
			this.tbx_abt_result_val1.Location = new System.Drawing.Point(6, 45);
			this.tbx_abt_result_val1.Name = "tbx_abt_result_val1";
			this.tbx_abt_result_val1.Size = new System.Drawing.Size(160, 23);
			this.tbx_abt_result_val1.TabIndex = 89;
			//
			// Label26
			//
			this.Label26.Location = new System.Drawing.Point(12, 1557);
			this.Label26.Name = "Label26";
			this.Label26.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_abt_result3
			//
			this.lbl_abt_result3.Location = new System.Drawing.Point(6, 69);
			this.lbl_abt_result3.Name = "lbl_abt_result3";
			this.lbl_abt_result3.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_abt_result2
			//
			this.lbl_abt_result2.Location = new System.Drawing.Point(110, 69);
			this.lbl_abt_result2.Name = "lbl_abt_result2";
			this.lbl_abt_result2.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_abt_result1
			//
			this.lbl_abt_result1.Location = new System.Drawing.Point(214, 69);
			this.lbl_abt_result1.Name = "lbl_abt_result1";
			this.lbl_abt_result1.Size = new System.Drawing.Size(100, 20);
			//
			// Label31
			//
			this.Label31.Location = new System.Drawing.Point(118, 1557);
			this.Label31.Name = "Label31";
			this.Label31.Size = new System.Drawing.Size(100, 20);
			//
			// Label30
			//
			this.Label30.Location = new System.Drawing.Point(224, 1557);
			this.Label30.Name = "Label30";
			this.Label30.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_adt1
			//
			this.pnl_adt1.Location = new System.Drawing.Point(330, 1557);
			this.pnl_adt1.Name = "pnl_adt1";
			this.pnl_adt1.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_adt2
			//
			this.pnl_adt2.Location = new System.Drawing.Point(536, 1557);
			this.pnl_adt2.Name = "pnl_adt2";
			this.pnl_adt2.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_adt3
			//
			this.pnl_adt3.Location = new System.Drawing.Point(12, 1683);
			this.pnl_adt3.Name = "pnl_adt3";
			this.pnl_adt3.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_vacchk1
			//
			this.pnl_vacchk1.Location = new System.Drawing.Point(218, 1683);
			this.pnl_vacchk1.Name = "pnl_vacchk1";
			this.pnl_vacchk1.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_vacchk2
			//
			this.pnl_vacchk2.Location = new System.Drawing.Point(424, 1683);
			this.pnl_vacchk2.Name = "pnl_vacchk2";
			this.pnl_vacchk2.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_vacchk3
			//
			this.pnl_vacchk3.Location = new System.Drawing.Point(12, 1809);
			this.pnl_vacchk3.Name = "pnl_vacchk3";
			this.pnl_vacchk3.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_abt_info
			//
			this.lbl_abt_info.Location = new System.Drawing.Point(6, 93);
			this.lbl_abt_info.Name = "lbl_abt_info";
			this.lbl_abt_info.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_2year
			//
			this.lbl_jump_2year.Location = new System.Drawing.Point(218, 1809);
			this.lbl_jump_2year.Name = "lbl_jump_2year";
			this.lbl_jump_2year.Size = new System.Drawing.Size(100, 20);
			this.pnl_vac.Controls.Add(this.lbl_vac_date);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage1);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage2);
			this.pnl_abt.Controls.Add(this.rbtn_abt);
			this.pnl_abt.Controls.Add(this.pnl_abt_result);
			this.pnl_abt.Controls.Add(this.lbl_abt_name3);
			this.pnl_abt.Controls.Add(this.lbl_abt_name2);
			this.pnl_abt.Controls.Add(this.lbl_abt_name1);
			this.pnl_abt_result.Controls.Add(this.tbx_abt_result_val3);
			this.pnl_abt_result.Controls.Add(this.tbx_abt_result_val2);
			this.pnl_abt_result.Controls.Add(this.tbx_abt_result_val1);
			this.pnl_abt.Controls.Add(this.lbl_abt_result3);
			this.pnl_abt.Controls.Add(this.lbl_abt_result2);
			this.pnl_abt.Controls.Add(this.lbl_abt_result1);
			this.pnl_abt.Controls.Add(this.lbl_abt_info);
			//
			// DialogVaccineAddEdit
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 1941);
			this.Controls.Add(this.lbl_jump_2year);
			this.Controls.Add(this.pnl_vacchk3);
			this.Controls.Add(this.pnl_vacchk2);
			this.Controls.Add(this.pnl_vacchk1);
			this.Controls.Add(this.pnl_adt3);
			this.Controls.Add(this.pnl_adt2);
			this.Controls.Add(this.pnl_adt1);
			this.Controls.Add(this.Label30);
			this.Controls.Add(this.Label31);
			this.Controls.Add(this.Label26);
			this.Controls.Add(this.Label24);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.rbtn_vacchk);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.lbl_DEBUG);
			this.Controls.Add(this.C1DockingTab1);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.lbl_vacchk_date);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.lbl_vacchk_name2);
			this.Controls.Add(this.lbl_vacchk_name3);
			this.Controls.Add(this.lbl_vacchk_name1);
			this.Controls.Add(this.lbl_vacchk_result1);
			this.Controls.Add(this.lbl_vacchk_result2);
			this.Controls.Add(this.lbl_vacchk_result3);
			this.Controls.Add(this.Label21);
			this.Controls.Add(this.Label23);
			this.Controls.Add(this.Label22);
			this.Controls.Add(this.cbbx_vacchk_score1);
			this.Controls.Add(this.cbbx_vacchk_score2);
			this.Controls.Add(this.cbbx_vacchk_score3);
			this.Controls.Add(this.pnl_vacchk_result);
			this.Controls.Add(this.Label19);
			this.Controls.Add(this.Label20);
			this.Controls.Add(this.pkscal_vacchk);
			this.Controls.Add(this.tbx_vacchk_date_next);
			this.Controls.Add(this.lbl_jump_3week_vacchk);
			this.Controls.Add(this.lbl_jump_1month_vacchk);
			this.Controls.Add(this.lbl_jump_3month_vacchk);
			this.Controls.Add(this.lbl_jump_6month_vacchk);
			this.Controls.Add(this.lbl_jump_1year_vacchk);
			this.Controls.Add(this.lbl_jump_3year_vacchk);
			this.Controls.Add(this.pnl_abt);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.pnl_btns);
			this.Controls.Add(this.pnl_vac);
			this.Controls.Add(this.lbl_consulte_date);
			this.Controls.Add(this.btn_set_consult_date);
			this.Controls.Add(this.lbl_jump_3year);
			this.Controls.Add(this.lbl_jump_1year);
			this.Controls.Add(this.lbl_jump_6month);
			this.Controls.Add(this.lbl_jump_3month);
			this.Controls.Add(this.lbl_jump_1month);
			this.Controls.Add(this.lbl_jump_3week);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.tbx_vacdate_next);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.tbx_no2);
			this.Controls.Add(this.tbx_no1);
			this.Controls.Add(this.tbx_lotno2);
			this.Controls.Add(this.tbx_lotno1);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.cbbx_vacname);
			this.Controls.Add(this.cbbx_vactype);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.lbl_vacdate_next_last);
			this.Controls.Add(this.lbl_vacdate_next_secondlast);
			this.Controls.Add(this.LabelEx8);
			this.Controls.Add(this.LabelEx2);
			this.Controls.Add(this.LabelEx3);
			this.Controls.Add(this.lbl_vacdate_secondlast);
			this.Controls.Add(this.lbl_vacname_last);
			this.Controls.Add(this.lbl_vacname_secondlast);
			this.Controls.Add(this.LabelEx7);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.lbl_vacdate_last);
			this.Controls.Add(this.LabelEx1);
			this.Controls.Add(this.pkscal);
			this.Controls.Add(this._kPeriodLabel);
			this.Controls.Add(this._kSelLabel);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogVaccineAddEdit";
			this.Panel1.ResumeLayout(false);
			this.pnl_vac.ResumeLayout(false);
			this.pnl_btns.ResumeLayout(false);
			this.pnl_abt.ResumeLayout(false);
			this.pnl_vacchk_result.ResumeLayout(false);
			this.C1DockingTab1.ResumeLayout(false);
			this.C1DockingTabPage1.ResumeLayout(false);
			this.C1DockingTabPage2.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.pnl_abt_result.ResumeLayout(false);
			this.pnl_adt1.ResumeLayout(false);
			this.pnl_adt2.ResumeLayout(false);
			this.pnl_adt3.ResumeLayout(false);
			this.pnl_vacchk1.ResumeLayout(false);
			this.pnl_vacchk2.ResumeLayout(false);
			this.pnl_vacchk3.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void pkscal_DateChanged(object sender, EventArgs e)
		{
			// The calendar's SelectedDay string is copied as it is into the day label that
			// StoreInput checks.
			lbl_vac_date.Text = pkscal.SelectedDay;
		}

		private void cbbx_vactype_SelectedIndexChanged(object sender, EventArgs e)
		{
			// 種類を変えたら、ワクチンの一覧はその種類のもので作り直す
			cbbx_vacname.Items.Clear();
			// A null _iTable stops ApplyVaccine from indexing the rows of the previous kind until
			// the list is queried again.
			_iTable = null;
		}

		private void cbbx_vacname_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Enter)
			{
				// Enter moves focus forward to the next tab stop, wrapping past the last control.
				SelectNextControl(cbbx_vacname, true, true, true, true);
			}
		}

		private void cbbx_vacname_TextChanged(object sender, EventArgs e)
		{
			HandleDialogEvent(sender, e);
		}

		private void cbbx_vacname_DropDownClosed(object sender, EventArgs e)
		{
			ApplyVaccine();
		}

		private void cbbx_vacname_DropDown(object sender, EventArgs e)
		{
			// The list is queried only while it is empty, so there is one query after each kind
			// change.
			if (cbbx_vacname.Items.Count == 0)
			{
				ListVaccines();
			}
		}

		private void cbbx_vacname_SelectedIndexChanged(object sender, EventArgs e)
		{
			// 一覧を開いている間の選択は閉じたとき (DropDownClosed) に反映する
			if (!cbbx_vacname.DroppedDown)
			{
				ApplyVaccine();
			}
		}

		private void cbbx_vacname_Leave(object sender, EventArgs e)
		{
			cbbx_vacname.Text = cbbx_vacname.Text.Trim();
		}

		private void cbbx_vacname_Enter(object sender, EventArgs e)
		{
			cbbx_vacname.SelectAll();
		}

		private void btn_add_Click(object sender, EventArgs e)
		{
			if (!StoreInput())
			{
				return;
			}
			// The caller tells an added record by m_is_registered. A failed StoreInput keeps the
			// dialog open with no message.
			m_is_registered = true;
			Close();
		}

		private void tbx_vacdate_next_Leave(object sender, EventArgs e)
		{
			LeaveNextDate(tbx_vacdate_next, m_vacdate_next_entered);
		}

		private void tbx_vacdate_next_Enter(object sender, EventArgs e)
		{
			// Keeps the text as it was on entry, so LeaveNextDate can restore it.
			m_vacdate_next_entered = tbx_vacdate_next.Text;
		}

		private void btn_edit_Click(object sender, EventArgs e)
		{
			if (!StoreInput())
			{
				return;
			}
			// is_edited is the edit counterpart of m_is_registered.
			is_edited = true;
			Close();
		}

		private void lbl_jump_3week_Click(object sender, EventArgs e)
		{
			// Three weeks are 0 months plus 21 days.
			JumpNextDate(lbl_vac_date, tbx_vacdate_next, 0, 21);
		}

		private void lbl_jump_1month_Click(object sender, EventArgs e)
		{
			JumpNextDate(lbl_vac_date, tbx_vacdate_next, 1, 0);
		}

		private void lbl_jump_3month_Click(object sender, EventArgs e)
		{
			JumpNextDate(lbl_vac_date, tbx_vacdate_next, 3, 0);
		}

		private void lbl_jump_6month_Click(object sender, EventArgs e)
		{
			JumpNextDate(lbl_vac_date, tbx_vacdate_next, 6, 0);
		}

		private void lbl_jump_1year_Click(object sender, EventArgs e)
		{
			JumpNextDate(lbl_vac_date, tbx_vacdate_next, 12, 0);
		}

		private void lbl_jump_3year_Click(object sender, EventArgs e)
		{
			JumpNextDate(lbl_vac_date, tbx_vacdate_next, 36, 0);
		}

		private void btn_set_consult_date_Click(object sender, EventArgs e)
		{
			// Works only when the consult date parses. It then sets both the vaccination day and
			// the check day.
			if (Information.IsDate(m_consult_date))
			{
				lbl_vac_date.Text = Conversions.ToDate(m_consult_date).ToString("yyyy/MM/dd");
				lbl_vacchk_date.Text = lbl_vac_date.Text;
			}
		}

		private void lbl_jump_3year_vacchk_Click(object sender, EventArgs e)
		{
			JumpNextDate(lbl_vacchk_date, tbx_vacchk_date_next, 36, 0);
		}

		private void lbl_jump_1year_vacchk_Click(object sender, EventArgs e)
		{
			JumpNextDate(lbl_vacchk_date, tbx_vacchk_date_next, 12, 0);
		}

		private void lbl_jump_6month_vacchk_Click(object sender, EventArgs e)
		{
			JumpNextDate(lbl_vacchk_date, tbx_vacchk_date_next, 6, 0);
		}

		private void lbl_jump_3month_vacchk_Click(object sender, EventArgs e)
		{
			JumpNextDate(lbl_vacchk_date, tbx_vacchk_date_next, 3, 0);
		}

		private void lbl_jump_1month_vacchk_Click(object sender, EventArgs e)
		{
			JumpNextDate(lbl_vacchk_date, tbx_vacchk_date_next, 1, 0);
		}

		private void lbl_jump_3week_vacchk_Click(object sender, EventArgs e)
		{
			JumpNextDate(lbl_vacchk_date, tbx_vacchk_date_next, 0, 21);
		}

		private void tbx_vacchk_date_next_Leave(object sender, EventArgs e)
		{
			LeaveNextDate(tbx_vacchk_date_next, m_vacchk_date_next_entered);
		}

		private void tbx_vacchk_date_next_Enter(object sender, EventArgs e)
		{
			m_vacchk_date_next_entered = tbx_vacchk_date_next.Text;
		}

		private void pkscal_vacchk_DateChanged(object sender, EventArgs e)
		{
			lbl_vacchk_date.Text = pkscal_vacchk.SelectedDay;
		}

		private void cbbx_vacchk_score3_SelectedIndexChanged(object sender, EventArgs e)
		{
			ShowVacChkResult(cbbx_vacchk_score3, lbl_vacchk_result3, lbl_vacchk_name3);
		}

		private void cbbx_vacchk_score2_SelectedIndexChanged(object sender, EventArgs e)
		{
			ShowVacChkResult(cbbx_vacchk_score2, lbl_vacchk_result2, lbl_vacchk_name2);
		}

		private void cbbx_vacchk_score1_SelectedIndexChanged(object sender, EventArgs e)
		{
			ShowVacChkResult(cbbx_vacchk_score1, lbl_vacchk_result1, lbl_vacchk_name1);
		}

		private void rbtn_vacchk_CheckedChanged(object sender, EventArgs e)
		{
			// 抗体価チェック (スコア) と抗体検査 (値) はどちらか一方: 別の枠にあるので互いに外す
			if (rbtn_vacchk.Checked)
			{
				// Unchecking the other button raises its own handler, which disables that button's
				// result panel.
				rbtn_abt.Checked = false;
			}
			pnl_vacchk_result.Enabled = rbtn_vacchk.Checked;
			HandleDialogEvent(sender, e);
		}

		private void rbtn_abt_CheckedChanged(object sender, EventArgs e)
		{
			if (rbtn_abt.Checked)
			{
				rbtn_vacchk.Checked = false;
			}
			pnl_abt_result.Enabled = rbtn_abt.Checked;
			HandleDialogEvent(sender, e);
		}

		private void tbx_abt_result_val_TextChanged(object sender, EventArgs e)
		{
			// 値を変えたら、その判定を出し直す (空なら判定なし)
			TextBox box = (TextBox)sender;
			// Any box other than the first two is treated as box 3, with stage 3.
			Label result = box == tbx_abt_result_val1 ? lbl_abt_result1 : (box == tbx_abt_result_val2 ? lbl_abt_result2 : lbl_abt_result3);
			int stage = box == tbx_abt_result_val1 ? 1 : (box == tbx_abt_result_val2 ? 2 : 3);
			// The label is also cleared when _kLessFromDt is null, even if the value is numeric.
			if (_kLessFromDt == null || !Information.IsNumeric(box.Text))
			{
				result.Text = "";
				result.BackColor = Color.Transparent;
				return;
			}
			// SetScoreResultLabel receives the stage (1, 2 or 3), the raw text and the label to
			// fill.
			SetScoreResultLabel(stage, box.Text, result);
		}

		private void lbl_jump_2year_Click(object sender, EventArgs e)
		{
			JumpNextDate(lbl_vac_date, tbx_vacdate_next, 24, 0);
		}

		/// <summary>
		/// Set when the karte is to open the saved record's certificate once the dialog has closed.
		/// </summary>
		internal bool OpenCertificate;

		/// <summary>
		/// New vaccination (or vaccination check) of the pet: the vaccine offered first, the day,
		/// the vaccine kinds of the kind list, and which pages the dialog shows.
		/// </summary>
		internal DialogVaccineAddEdit(global::w.PetRecord pet, string vac_name, string consult_date, string[] vac_types, bool can_add, bool list_mode, DispMode mode)
		{
			// Init runs first because it resets vac_name and _jTexts, which are set again below.
			Init(pet, mode);
			_jTexts = vac_types;
			this.vac_name = vac_name;
			m_consult_date = consult_date;
			m_param_flag = list_mode;
			// A consult date that parses becomes the day, written as yyyy/MM/dd; otherwise today
			// is used.
			vac_date = Information.IsDate(consult_date) ? Conversions.ToDate(consult_date).ToString("yyyy/MM/dd") : DateAndTime.Today.ToString("yyyy/MM/dd");
			m_can_add = can_add;
			// UpdateDialogState recomputes this on Load from m_can_add and the entries.
			btn_add.Enabled = can_add;
		}

		/// <summary>
		/// Edit of a saved vaccination: row is its row as FormConsultHistory reads it; is_vac
		/// tells a vaccination from a vaccination check.
		/// </summary>
		internal DialogVaccineAddEdit(global::w.PetRecord pet, System.Data.DataRow row, bool is_vac)
		{
			Init(pet, is_vac ? DispMode.Vac : DispMode.VacChk);
			_jSelrow = row;
			// Column 0 of the row is read as the record id.
			vac_id = Conversions.ToInteger(row[0]);
			// An empty consult date leaves btn_set_consult_date disabled on Load.
			m_consult_date = "";
		}

		private void Init(global::w.PetRecord pet, DispMode mode)
		{
			// These result fields start empty on every construction, so a dialog closed without
			// saving returns empty values.
			m_is_registered = false;
			is_edited = false;
			vac_date = "";
			vac_type_name = "";
			vac_name = "";
			vac_date_next = "";
			vac_lotno1 = "";
			vac_no1 = "";
			vac_lotno2 = "";
			vac_no2 = "";
			_jTexts = new string[0];
			InitializeComponent();
			_jHelper = pet;
			_iPetKey = pet.w;
			_jDispMode = mode;
			// Load is attached here rather than in InitializeComponent.
			Load += DialogVaccineAddEdit_Load;
		}

		private void DialogVaccineAddEdit_Load(object sender, EventArgs e)
		{
			// _jIsLoadForm is true only while the controls are being filled. Setting
			// cbbx_vacname.Text below raises TextChanged during that time.
			_jIsLoadForm = true;
			cbbx_vactype.Items.Clear();
			cbbx_vactype.Items.AddRange(_jTexts);
			cbbx_vacname.Text = vac_name;
			lbl_vac_date.Text = vac_date;
			lbl_vacchk_date.Text = vac_date;
			// A new record shows add, and an edited row shows edit; exactly one is visible.
			btn_add.Visible = _jSelrow == null;
			btn_edit.Visible = _jSelrow != null;
			btn_set_consult_date.Enabled = Information.IsDate(m_consult_date);
			ApplySelectedTab();
			_jIsLoadForm = false;
		}

		/// <summary>
		/// Shows the page of the display mode: vaccination, vaccination check, or both.
		/// </summary>
		private void ApplySelectedTab()
		{
			// Pages are disabled, not hidden. Vac disables the check page, VacChk disables the
			// vaccination page, and any other mode leaves both enabled.
			C1DockingTabPage1.Enabled = _jDispMode != DispMode.VacChk;
			C1DockingTabPage2.Enabled = _jDispMode != DispMode.Vac;
			UpdateDialogState();
		}

		/// <summary>
		/// The add and edit buttons work only with a valid day and a vaccine; add only where the karte
		/// allows it.
		/// </summary>
		private void UpdateDialogState()
		{
			// A valid day in either label counts, but StoreInput checks only lbl_vac_date.
			bool ok = (Information.IsDate(lbl_vac_date.Text) || Information.IsDate(lbl_vacchk_date.Text)) && cbbx_vacname.Text.Trim().Length > 0;
			btn_add.Enabled = m_can_add && ok;
			btn_edit.Enabled = ok;
		}

		/// <summary>
		/// The next date is the day plus the given months and days.
		/// </summary>
		private void JumpNextDate(Label date, TextBox next, int months, int days)
		{
			// If the label holds no date, the next-date box is left unchanged.
			if (!Information.IsDate(date.Text))
			{
				return;
			}
			// Months are added before days. AddMonths clamps to the month's end, so the 31st plus
			// one month in a 30-day month gives the 30th, and a leap day plus 12 months gives the
			// 28th.
			next.Text = Conversions.ToDate(date.Text).AddMonths(months).AddDays(days).ToString("yyyy/MM/dd");
		}

		/// <summary>
		/// Copies the entries into the public fields the karte writes from; false when the day or
		/// the vaccine is missing.
		/// </summary>
		private bool StoreInput()
		{
			// The vaccine name and next date are trimmed. The lot and number boxes are stored as
			// typed.
			if (!Information.IsDate(lbl_vac_date.Text) || cbbx_vacname.Text.Trim().Length == 0)
			{
				return false;
			}
			vac_date = lbl_vac_date.Text;
			vac_type_name = cbbx_vactype.Text;
			vac_name = cbbx_vacname.Text.Trim();
			vac_date_next = tbx_vacdate_next.Text.Trim();
			vac_lotno1 = tbx_lotno1.Text;
			vac_no1 = tbx_no1.Text;
			vac_lotno2 = tbx_lotno2.Text;
			vac_no2 = tbx_no2.Text;
			return true;
		}

		// Whether the karte lets this dialog add a record (the constructor's can_add).
		private bool m_can_add = true;

		// The next dates as they were before the user typed in their boxes.
		private string m_vacdate_next_entered = "";
		private string m_vacchk_date_next_entered = "";

		/// <summary>
		/// Lists the vaccines in use of the vaccine master (MST_VACCINE) in the vaccine box, those of the
		/// kind chosen (its place in the kind list, 1 or 2) when one is.
		/// </summary>
		private void ListVaccines()
		{
			DataTable vaccines = new DataTable();
			try
			{
				using (System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter("SELECT * FROM " + global::w.ac.MST_VACCINE + " WHERE use_flg = 1" + (cbbx_vactype.SelectedIndex >= 0 ? " AND vactype = @vactype" : "") + " ORDER BY sort_no", global::w.ac.ConnectionString2))
				{
					// The kind's place in the list is one less than the stored vactype: index 0
					// queries vactype 1.
					adapter.SelectCommand.Parameters.AddWithValue("@vactype", cbbx_vactype.SelectedIndex + 1);
					adapter.Fill(vaccines);
				}
			}
			catch (Exception ex)
			{
				// If the query fails, the message is shown and _iTable and the list keep their
				// previous contents.
				MessageBox.Show(ex.Message);
				return;
			}
			// Rows stay in sort_no order, the same as the items, so ApplyVaccine can use the
			// selected index as a row index.
			_iTable = vaccines;
			cbbx_vacname.Items.Clear();
			foreach (System.Data.DataRow row in vaccines.Rows)
			{
				cbbx_vacname.Items.Add(Conversions.ToString(row["vaccine_name"]));
			}
		}

		/// <summary>
		/// The vaccine chosen from the list gives the next date: its period after the day, counted in
		/// its unit (years, weeks, days, else months).
		/// </summary>
		private void ApplyVaccine()
		{
			// Returns when no list is loaded or no item is selected, for example when the name was
			// typed.
			if (_iTable == null || cbbx_vacname.SelectedIndex < 0 || cbbx_vacname.SelectedIndex >= _iTable.Rows.Count)
			{
				return;
			}
			System.Data.DataRow row = _iTable.Rows[cbbx_vacname.SelectedIndex];
			// A period that is not numeric leaves the next date unchanged.
			if (!Information.IsNumeric(row["period"]))
			{
				return;
			}
			int period = Conversions.ToInteger(row["period"]);
			string unit = Information.IsDBNull(row["period_unit"]) ? "" : Conversions.ToString(row["period_unit"]);
			// Units are tested in order: year, week, day, and then months as the default. "y2"
			// counts as years because of ToUpper, and a period of 2 years becomes 24 months.
			if (unit.Contains("年") || unit.ToUpper().StartsWith("Y"))
			{
				JumpNextDate(lbl_vac_date, tbx_vacdate_next, period * 12, 0);
			}
			else if (unit.Contains("週") || unit.ToUpper().StartsWith("W"))
			{
				// A period of 3 weeks becomes 21 days.
				JumpNextDate(lbl_vac_date, tbx_vacdate_next, 0, period * 7);
			}
			else if (unit.Contains("日") || unit.ToUpper().StartsWith("D"))
			{
				JumpNextDate(lbl_vac_date, tbx_vacdate_next, 0, period);
			}
			else
			{
				// An empty or unknown unit is read as months.
				JumpNextDate(lbl_vac_date, tbx_vacdate_next, period, 0);
			}
		}

		/// <summary>
		/// A next date typed by hand: a text that is no date goes back to what the box held before,
		/// a date is written as yyyy/MM/dd, an empty box stays empty.
		/// </summary>
		private void LeaveNextDate(TextBox next, string entered)
		{
			// "abc" is put back to the text captured on Enter. A date that parses is rewritten
			// with a four-digit year and zero-padded month and day.
			string text = next.Text.Trim();
			if (text.Length == 0)
			{
				next.Text = "";
			}
			else if (Information.IsDate(text))
			{
				next.Text = Conversions.ToDate(text).ToString("yyyy/MM/dd");
			}
			else
			{
				next.Text = entered;
			}
		}

		/// <summary>
		/// The result of one antibody check item: its score (0-6, the place in the score list) and the
		/// item's name, looked up in the check's result table (read as the karte reads it).
		/// </summary>
		private void ShowVacChkResult(ComboBox score, System.Windows.Forms.Label result, System.Windows.Forms.Label name)
		{
			// The result table is loaded once and cached. After a failed load it stays null, so
			// the next score change tries again.
			if (_jVacTable == null)
			{
				DataTable table = new DataTable();
				try
				{
					// The query text is joined from g.kk.ypv(), w.ac.we and g.kk.yqa().
					using (System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.we + (string)global::g.kk.yqa(), global::w.ac.ConnectionString2))
					{
						adapter.Fill(table);
					}
				}
				catch (Exception ex)
				{
					MessageBox.Show(ex.Message);
					return;
				}
				_jVacTable = table;
			}
			// The items "0" to "6" are in order, so SelectedIndex equals the score; it is -1 when
			// nothing is selected.
			SetVacTableResultLabel(score.SelectedIndex, result, name.Text);
		}
	}
}
