/*
 * A dialog for adding or editing a heartworm prevention record. current_date is the medicine day,
 * always stored as yyyy/MM/dd. ShowDate sets it from the calendar, the consult date or the date
 * picker, and refreshes the Add/Edit buttons. The next date is worked out from it in one of three
 * ways: the jump labels and interval radios add a number of months, the month check boxes find the
 * next checked month, or the user types it in. Add or Edit runs StoreInput, which copies the
 * entries into fields for the caller, sets m_is_registered or is_edited and closes the dialog.
 * Each constructor sets the mode and registers Load, which shows only the button for that mode and
 * calls ShowDate.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using System.Data.SqlClient;
using System.Drawing;
using System.Text;

namespace EvviZo
{
	public partial class DialogFilariaAddEdit
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.lbl_date = new Label();
			this.tbx_next_date = new TextBox();
			this.btn_add = new Button();
			this.btn_cancel = new Button();
			this.cbbx_medicine_name = new ComboBox();
			this.LabelEx8 = new LabelEx();
			this.LabelEx7 = new LabelEx();
			this.lbl_fila_name_last = new LabelEx();
			this.lbl_fila_name_secondlast = new LabelEx();
			this.LabelEx1 = new LabelEx();
			this.Panel1 = new Panel();
			this.lbl_fila_date_secondlast = new LabelEx();
			this.lbl_fila_nextdate_secondlast = new LabelEx();
			this.lbl_fila_nextdate_last = new LabelEx();
			this.lbl_fila_date_last = new LabelEx();
			this.LabelEx3 = new LabelEx();
			this.LabelEx2 = new LabelEx();
			this.Label2 = new Label();
			this.Label1 = new Label();
			this.Label3 = new Label();
			this.pkscal = new Calender.Peaks_Calendar7();
			this.tbx_serial_no = new TextBox();
			this.tbx_quantity = new TextBox();
			this.Label7 = new Label();
			this.Label5 = new Label();
			this.pnl_medimonth = new Panel();
			this.cbx_inject = new CheckBox();
			this.cbx_month12 = new CheckBox();
			this.cbx_month11 = new CheckBox();
			this.cbx_month10 = new CheckBox();
			this.cbx_month9 = new CheckBox();
			this.cbx_month8 = new CheckBox();
			this.cbx_month7 = new CheckBox();
			this.cbx_month6 = new CheckBox();
			this.cbx_month5 = new CheckBox();
			this.cbx_month4 = new CheckBox();
			this.cbx_month3 = new CheckBox();
			this.cbx_month2 = new CheckBox();
			this.cbx_month1 = new CheckBox();
			this.Label6 = new Label();
			this.btn_edit = new Button();
			this.lbl_jump_1year = new LabelEx();
			this.lbl_jump_6month = new LabelEx();
			this.lbl_jump_3month = new LabelEx();
			this.lbl_jump_1month = new LabelEx();
			this.lbl_jump_2month = new LabelEx();
			this.lbl_jump_4month = new LabelEx();
			this.lbl_jump_5month = new LabelEx();
			this.lbl_jump_7month = new LabelEx();
			this.lbl_jump_8month = new LabelEx();
			this.gbx_interval = new GroupBox();
			this.rbtn_6month = new RadioButton();
			this.rbtn_12month = new RadioButton();
			this.btn_pvnt_recmd = new Button();
			this.btn_next_date = new Button();
			this.btn_set_consult_date = new Button();
			this.lbl_consulte_date = new Label();
			this.pnl_btns = new Panel();
			this.Label9 = new Label();
			this.lbl_DEBUG = new Label();
			this.btn_edit_fila_date = new Button();
			this.Panel1.SuspendLayout();
			this.pnl_medimonth.SuspendLayout();
			this.gbx_interval.SuspendLayout();
			this.pnl_btns.SuspendLayout();
			this.SuspendLayout();
			//
			// lbl_date
			//
			this.lbl_date.Location = new System.Drawing.Point(12, 12);
			this.lbl_date.Name = "lbl_date";
			this.lbl_date.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_next_date
			//
			this.tbx_next_date.Location = new System.Drawing.Point(118, 12);
			this.tbx_next_date.Name = "tbx_next_date";
			this.tbx_next_date.Size = new System.Drawing.Size(160, 23);
			this.tbx_next_date.TabIndex = 1;
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(284, 12);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 2;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(378, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 3;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// cbbx_medicine_name
			//
			this.cbbx_medicine_name.Location = new System.Drawing.Point(472, 12);
			this.cbbx_medicine_name.Name = "cbbx_medicine_name";
			this.cbbx_medicine_name.Size = new System.Drawing.Size(160, 23);
			this.cbbx_medicine_name.TabIndex = 4;
			//
			// LabelEx8
			//
			this.LabelEx8.Location = new System.Drawing.Point(638, 12);
			this.LabelEx8.Name = "LabelEx8";
			this.LabelEx8.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx7
			//
			this.LabelEx7.Location = new System.Drawing.Point(12, 46);
			this.LabelEx7.Name = "LabelEx7";
			this.LabelEx7.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_fila_name_last
			//
			this.lbl_fila_name_last.Location = new System.Drawing.Point(118, 46);
			this.lbl_fila_name_last.Name = "lbl_fila_name_last";
			this.lbl_fila_name_last.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_fila_name_secondlast
			//
			this.lbl_fila_name_secondlast.Location = new System.Drawing.Point(224, 46);
			this.lbl_fila_name_secondlast.Name = "lbl_fila_name_secondlast";
			this.lbl_fila_name_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx1
			//
			this.LabelEx1.Location = new System.Drawing.Point(330, 46);
			this.LabelEx1.Name = "LabelEx1";
			this.LabelEx1.Size = new System.Drawing.Size(100, 20);
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(436, 46);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_fila_date_secondlast
			//
			this.lbl_fila_date_secondlast.Location = new System.Drawing.Point(642, 46);
			this.lbl_fila_date_secondlast.Name = "lbl_fila_date_secondlast";
			this.lbl_fila_date_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_fila_nextdate_secondlast
			//
			this.lbl_fila_nextdate_secondlast.Location = new System.Drawing.Point(12, 172);
			this.lbl_fila_nextdate_secondlast.Name = "lbl_fila_nextdate_secondlast";
			this.lbl_fila_nextdate_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_fila_nextdate_last
			//
			this.lbl_fila_nextdate_last.Location = new System.Drawing.Point(118, 172);
			this.lbl_fila_nextdate_last.Name = "lbl_fila_nextdate_last";
			this.lbl_fila_nextdate_last.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_fila_date_last
			//
			this.lbl_fila_date_last.Location = new System.Drawing.Point(224, 172);
			this.lbl_fila_date_last.Name = "lbl_fila_date_last";
			this.lbl_fila_date_last.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx3
			//
			this.LabelEx3.Location = new System.Drawing.Point(330, 172);
			this.LabelEx3.Name = "LabelEx3";
			this.LabelEx3.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx2
			//
			this.LabelEx2.Location = new System.Drawing.Point(436, 172);
			this.LabelEx2.Name = "LabelEx2";
			this.LabelEx2.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(542, 172);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(648, 172);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(12, 198);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// pkscal
			//
			this.pkscal.Location = new System.Drawing.Point(118, 198);
			this.pkscal.Name = "pkscal";
			this.pkscal.Size = new System.Drawing.Size(230, 180);
			this.pkscal.TabIndex = 20;
			//
			// tbx_serial_no
			//
			this.tbx_serial_no.Location = new System.Drawing.Point(354, 198);
			this.tbx_serial_no.Name = "tbx_serial_no";
			this.tbx_serial_no.Size = new System.Drawing.Size(160, 23);
			this.tbx_serial_no.TabIndex = 21;
			//
			// tbx_quantity
			//
			this.tbx_quantity.Location = new System.Drawing.Point(520, 198);
			this.tbx_quantity.Name = "tbx_quantity";
			this.tbx_quantity.Size = new System.Drawing.Size(160, 23);
			this.tbx_quantity.TabIndex = 22;
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(686, 198);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(12, 384);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_medimonth
			//
			this.pnl_medimonth.Location = new System.Drawing.Point(118, 384);
			this.pnl_medimonth.Name = "pnl_medimonth";
			this.pnl_medimonth.Size = new System.Drawing.Size(200, 120);
			//
			// cbx_inject
			//
			this.cbx_inject.Location = new System.Drawing.Point(324, 384);
			this.cbx_inject.Name = "cbx_inject";
			this.cbx_inject.Text = "注射";
			this.cbx_inject.Size = new System.Drawing.Size(120, 20);
			this.cbx_inject.TabIndex = 26;
			this.cbx_inject.UseVisualStyleBackColor = true;
			//
			// cbx_month12
			//
			this.cbx_month12.Location = new System.Drawing.Point(450, 384);
			this.cbx_month12.Name = "cbx_month12";
			this.cbx_month12.Text = "12月";
			this.cbx_month12.Size = new System.Drawing.Size(120, 20);
			this.cbx_month12.TabIndex = 27;
			this.cbx_month12.UseVisualStyleBackColor = true;
			//
			// cbx_month11
			//
			this.cbx_month11.Location = new System.Drawing.Point(576, 384);
			this.cbx_month11.Name = "cbx_month11";
			this.cbx_month11.Text = "11月";
			this.cbx_month11.Size = new System.Drawing.Size(120, 20);
			this.cbx_month11.TabIndex = 28;
			this.cbx_month11.UseVisualStyleBackColor = true;
			//
			// cbx_month10
			//
			this.cbx_month10.Location = new System.Drawing.Point(12, 510);
			this.cbx_month10.Name = "cbx_month10";
			this.cbx_month10.Text = "10月";
			this.cbx_month10.Size = new System.Drawing.Size(120, 20);
			this.cbx_month10.TabIndex = 29;
			this.cbx_month10.UseVisualStyleBackColor = true;
			//
			// cbx_month9
			//
			this.cbx_month9.Location = new System.Drawing.Point(138, 510);
			this.cbx_month9.Name = "cbx_month9";
			this.cbx_month9.Text = "9月";
			this.cbx_month9.Size = new System.Drawing.Size(120, 20);
			this.cbx_month9.TabIndex = 30;
			this.cbx_month9.UseVisualStyleBackColor = true;
			//
			// cbx_month8
			//
			this.cbx_month8.Location = new System.Drawing.Point(264, 510);
			this.cbx_month8.Name = "cbx_month8";
			this.cbx_month8.Text = "8月";
			this.cbx_month8.Size = new System.Drawing.Size(120, 20);
			this.cbx_month8.TabIndex = 31;
			this.cbx_month8.UseVisualStyleBackColor = true;
			//
			// cbx_month7
			//
			this.cbx_month7.Location = new System.Drawing.Point(390, 510);
			this.cbx_month7.Name = "cbx_month7";
			this.cbx_month7.Text = "7月";
			this.cbx_month7.Size = new System.Drawing.Size(120, 20);
			this.cbx_month7.TabIndex = 32;
			this.cbx_month7.UseVisualStyleBackColor = true;
			//
			// cbx_month6
			//
			this.cbx_month6.Location = new System.Drawing.Point(516, 510);
			this.cbx_month6.Name = "cbx_month6";
			this.cbx_month6.Text = "6月";
			this.cbx_month6.Size = new System.Drawing.Size(120, 20);
			this.cbx_month6.TabIndex = 33;
			this.cbx_month6.UseVisualStyleBackColor = true;
			//
			// cbx_month5
			//
			this.cbx_month5.Location = new System.Drawing.Point(642, 510);
			this.cbx_month5.Name = "cbx_month5";
			this.cbx_month5.Text = "5月";
			this.cbx_month5.Size = new System.Drawing.Size(120, 20);
			this.cbx_month5.TabIndex = 34;
			this.cbx_month5.UseVisualStyleBackColor = true;
			//
			// cbx_month4
			//
			this.cbx_month4.Location = new System.Drawing.Point(12, 536);
			this.cbx_month4.Name = "cbx_month4";
			this.cbx_month4.Text = "4月";
			this.cbx_month4.Size = new System.Drawing.Size(120, 20);
			this.cbx_month4.TabIndex = 35;
			this.cbx_month4.UseVisualStyleBackColor = true;
			//
			// cbx_month3
			//
			this.cbx_month3.Location = new System.Drawing.Point(138, 536);
			this.cbx_month3.Name = "cbx_month3";
			this.cbx_month3.Text = "3月";
			this.cbx_month3.Size = new System.Drawing.Size(120, 20);
			this.cbx_month3.TabIndex = 36;
			this.cbx_month3.UseVisualStyleBackColor = true;
			//
			// cbx_month2
			//
			this.cbx_month2.Location = new System.Drawing.Point(264, 536);
			this.cbx_month2.Name = "cbx_month2";
			this.cbx_month2.Text = "2月";
			this.cbx_month2.Size = new System.Drawing.Size(120, 20);
			this.cbx_month2.TabIndex = 37;
			this.cbx_month2.UseVisualStyleBackColor = true;
			//
			// cbx_month1
			//
			this.cbx_month1.Location = new System.Drawing.Point(390, 536);
			this.cbx_month1.Name = "cbx_month1";
			this.cbx_month1.Text = "1月";
			this.cbx_month1.Size = new System.Drawing.Size(120, 20);
			this.cbx_month1.TabIndex = 38;
			this.cbx_month1.UseVisualStyleBackColor = true;
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(516, 536);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(622, 536);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 40;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// lbl_jump_1year
			//
			this.lbl_jump_1year.Location = new System.Drawing.Point(12, 570);
			this.lbl_jump_1year.Name = "lbl_jump_1year";
			this.lbl_jump_1year.Text = "1年";
			this.lbl_jump_1year.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_6month
			//
			this.lbl_jump_6month.Location = new System.Drawing.Point(118, 570);
			this.lbl_jump_6month.Name = "lbl_jump_6month";
			this.lbl_jump_6month.Text = "6ヶ月";
			this.lbl_jump_6month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_3month
			//
			this.lbl_jump_3month.Location = new System.Drawing.Point(224, 570);
			this.lbl_jump_3month.Name = "lbl_jump_3month";
			this.lbl_jump_3month.Text = "3ヶ月";
			this.lbl_jump_3month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_1month
			//
			this.lbl_jump_1month.Location = new System.Drawing.Point(330, 570);
			this.lbl_jump_1month.Name = "lbl_jump_1month";
			this.lbl_jump_1month.Text = "1ヶ月";
			this.lbl_jump_1month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_2month
			//
			this.lbl_jump_2month.Location = new System.Drawing.Point(436, 570);
			this.lbl_jump_2month.Name = "lbl_jump_2month";
			this.lbl_jump_2month.Text = "2ヶ月";
			this.lbl_jump_2month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_4month
			//
			this.lbl_jump_4month.Location = new System.Drawing.Point(542, 570);
			this.lbl_jump_4month.Name = "lbl_jump_4month";
			this.lbl_jump_4month.Text = "4ヶ月";
			this.lbl_jump_4month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_5month
			//
			this.lbl_jump_5month.Location = new System.Drawing.Point(648, 570);
			this.lbl_jump_5month.Name = "lbl_jump_5month";
			this.lbl_jump_5month.Text = "5ヶ月";
			this.lbl_jump_5month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_7month
			//
			this.lbl_jump_7month.Location = new System.Drawing.Point(12, 596);
			this.lbl_jump_7month.Name = "lbl_jump_7month";
			this.lbl_jump_7month.Text = "7ヶ月";
			this.lbl_jump_7month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_8month
			//
			this.lbl_jump_8month.Location = new System.Drawing.Point(118, 596);
			this.lbl_jump_8month.Name = "lbl_jump_8month";
			this.lbl_jump_8month.Text = "8ヶ月";
			this.lbl_jump_8month.Size = new System.Drawing.Size(100, 20);
			//
			// gbx_interval
			//
			this.gbx_interval.Location = new System.Drawing.Point(224, 596);
			this.gbx_interval.Name = "gbx_interval";
			this.gbx_interval.Size = new System.Drawing.Size(200, 120);
			this.gbx_interval.TabStop = false;
			//
			// rbtn_6month
			//
			this.rbtn_6month.Location = new System.Drawing.Point(430, 596);
			this.rbtn_6month.Name = "rbtn_6month";
			this.rbtn_6month.Text = "6ヶ月";
			this.rbtn_6month.Size = new System.Drawing.Size(120, 20);
			this.rbtn_6month.TabIndex = 51;
			this.rbtn_6month.UseVisualStyleBackColor = true;
			//
			// rbtn_12month
			//
			this.rbtn_12month.Location = new System.Drawing.Point(556, 596);
			this.rbtn_12month.Name = "rbtn_12month";
			this.rbtn_12month.Text = "12ヶ月";
			this.rbtn_12month.Size = new System.Drawing.Size(120, 20);
			this.rbtn_12month.TabIndex = 52;
			this.rbtn_12month.UseVisualStyleBackColor = true;
			//
			// btn_pvnt_recmd
			//
			this.btn_pvnt_recmd.Location = new System.Drawing.Point(682, 596);
			this.btn_pvnt_recmd.Name = "btn_pvnt_recmd";
			this.btn_pvnt_recmd.Text = "推奨";
			this.btn_pvnt_recmd.Size = new System.Drawing.Size(88, 28);
			this.btn_pvnt_recmd.TabIndex = 53;
			this.btn_pvnt_recmd.UseVisualStyleBackColor = true;
			//
			// btn_next_date
			//
			this.btn_next_date.Location = new System.Drawing.Point(12, 722);
			this.btn_next_date.Name = "btn_next_date";
			this.btn_next_date.Size = new System.Drawing.Size(88, 28);
			this.btn_next_date.TabIndex = 54;
			this.btn_next_date.Text = "次回日";
			this.btn_next_date.UseVisualStyleBackColor = true;
			//
			// btn_set_consult_date
			//
			this.btn_set_consult_date.Location = new System.Drawing.Point(106, 722);
			this.btn_set_consult_date.Name = "btn_set_consult_date";
			this.btn_set_consult_date.Size = new System.Drawing.Size(88, 28);
			this.btn_set_consult_date.TabIndex = 55;
			this.btn_set_consult_date.Text = "設定";
			this.btn_set_consult_date.UseVisualStyleBackColor = true;
			//
			// lbl_consulte_date
			//
			this.lbl_consulte_date.Location = new System.Drawing.Point(200, 722);
			this.lbl_consulte_date.Name = "lbl_consulte_date";
			this.lbl_consulte_date.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_btns
			//
			this.pnl_btns.Location = new System.Drawing.Point(306, 722);
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.Size = new System.Drawing.Size(200, 120);
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(512, 722);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_DEBUG
			//
			this.lbl_DEBUG.Location = new System.Drawing.Point(618, 722);
			this.lbl_DEBUG.Name = "lbl_DEBUG";
			this.lbl_DEBUG.Size = new System.Drawing.Size(100, 20);
			//
			// btn_edit_fila_date
			//
			this.btn_edit_fila_date.Location = new System.Drawing.Point(12, 848);
			this.btn_edit_fila_date.Name = "btn_edit_fila_date";
			this.btn_edit_fila_date.Size = new System.Drawing.Size(88, 28);
			this.btn_edit_fila_date.TabIndex = 60;
			this.btn_edit_fila_date.Text = "編集";
			this.btn_edit_fila_date.UseVisualStyleBackColor = true;
			//
			// DialogFilariaAddEdit
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 888);
			this.Controls.Add(this.btn_edit_fila_date);
			this.Controls.Add(this.lbl_DEBUG);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.pnl_btns);
			this.Controls.Add(this.lbl_consulte_date);
			this.Controls.Add(this.btn_set_consult_date);
			this.Controls.Add(this.btn_next_date);
			this.Controls.Add(this.btn_pvnt_recmd);
			this.Controls.Add(this.rbtn_12month);
			this.Controls.Add(this.rbtn_6month);
			this.Controls.Add(this.gbx_interval);
			this.Controls.Add(this.lbl_jump_8month);
			this.Controls.Add(this.lbl_jump_7month);
			this.Controls.Add(this.lbl_jump_5month);
			this.Controls.Add(this.lbl_jump_4month);
			this.Controls.Add(this.lbl_jump_2month);
			this.Controls.Add(this.lbl_jump_1month);
			this.Controls.Add(this.lbl_jump_3month);
			this.Controls.Add(this.lbl_jump_6month);
			this.Controls.Add(this.lbl_jump_1year);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.cbx_month1);
			this.Controls.Add(this.cbx_month2);
			this.Controls.Add(this.cbx_month3);
			this.Controls.Add(this.cbx_month4);
			this.Controls.Add(this.cbx_month5);
			this.Controls.Add(this.cbx_month6);
			this.Controls.Add(this.cbx_month7);
			this.Controls.Add(this.cbx_month8);
			this.Controls.Add(this.cbx_month9);
			this.Controls.Add(this.cbx_month10);
			this.Controls.Add(this.cbx_month11);
			this.Controls.Add(this.cbx_month12);
			this.Controls.Add(this.cbx_inject);
			this.Controls.Add(this.pnl_medimonth);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.tbx_quantity);
			this.Controls.Add(this.tbx_serial_no);
			this.Controls.Add(this.pkscal);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.LabelEx2);
			this.Controls.Add(this.LabelEx3);
			this.Controls.Add(this.lbl_fila_date_last);
			this.Controls.Add(this.lbl_fila_nextdate_last);
			this.Controls.Add(this.lbl_fila_nextdate_secondlast);
			this.Controls.Add(this.lbl_fila_date_secondlast);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.LabelEx1);
			this.Controls.Add(this.lbl_fila_name_secondlast);
			this.Controls.Add(this.lbl_fila_name_last);
			this.Controls.Add(this.LabelEx7);
			this.Controls.Add(this.LabelEx8);
			this.Controls.Add(this.cbbx_medicine_name);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.tbx_next_date);
			this.Controls.Add(this.lbl_date);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogFilariaAddEdit";
			this.Panel1.ResumeLayout(false);
			this.pnl_medimonth.ResumeLayout(false);
			this.gbx_interval.ResumeLayout(false);
			this.pnl_btns.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void lbl_jump_1year_Click(object sender, EventArgs e)
		{
			// One year is passed as 12 months, so JumpLabel maps it back to lbl_jump_1year.
			JumpNextDate(12);
		}

		private void lbl_jump_6month_Click(object sender, EventArgs e)
		{
			JumpNextDate(6);
		}

		private void lbl_jump_3month_Click(object sender, EventArgs e)
		{
			JumpNextDate(3);
		}

		private void lbl_jump_1month_Click(object sender, EventArgs e)
		{
			JumpNextDate(1);
		}

		private void lbl_jump_2month_Click(object sender, EventArgs e)
		{
			JumpNextDate(2);
		}

		private void lbl_jump_4month_Click(object sender, EventArgs e)
		{
			JumpNextDate(4);
		}

		private void lbl_jump_5month_Click(object sender, EventArgs e)
		{
			JumpNextDate(5);
		}

		private void lbl_jump_7month_Click(object sender, EventArgs e)
		{
			JumpNextDate(7);
		}

		private void lbl_jump_8month_Click(object sender, EventArgs e)
		{
			JumpNextDate(8);
		}

		private void rbtn_6month_CheckedChanged(object sender, EventArgs e)
		{
			// 注射の間隔: 6か月なら次回は6か月後
			if (rbtn_6month.Checked)
			{
				// The chosen interval is kept in m_interval and the next date is moved at once.
				m_interval = 6;
				JumpNextDate(6);
			}
		}

		private void rbtn_12month_CheckedChanged(object sender, EventArgs e)
		{
			if (rbtn_12month.Checked)
			{
				m_interval = 12;
				JumpNextDate(12);
			}
		}

		private void btn_pvnt_recmd_Click(object sender, EventArgs e)
		{
			// 推奨: 病院の推奨する投薬月 (印刷設定の投薬月) を月のチェックに写す
			DataTable months = new DataTable();
			try
			{
				// The query text is the value from g.kk.ypv() followed by the month query
				// constant, and it runs on ConnectionString2.
				using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + w.ac.MST_PVNT_PRT_FILA_MONTH, w.ac.ConnectionString2))
				{
					adapter.Fill(months);
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
				return;
			}
			// If the table has no rows, the month boxes stay as they were.
			if (months.Rows.Count == 0)
			{
				return;
			}
			// 表の列は 1月から12月の順
			CheckBox[] boxes = MonthBoxes();
			for (int i = 0; i < 12; i++)
			{
				// Only the first row is read, and column i sets the box for month i+1.
				boxes[i].Checked = Conversions.ToBoolean(months.Rows[0][i]);
			}
		}

		private void btn_next_date_Click(object sender, EventArgs e)
		{
			// 次回の日をカレンダーで選ぶ
			string day = PickDay(Information.IsDate(tbx_next_date.Text) ? tbx_next_date.Text : current_date);
			if (day != null)
			{
				tbx_next_date.Text = day;
				// A next date picked by hand no longer matches a jump period, so the jump label
				// mark is cleared.
				LabelEx_Selected_Cancel();
			}
		}

		private void btn_set_consult_date_Click(object sender, EventArgs e)
		{
			// This button only works when the dialog was opened with a valid consult date, and it
			// makes that date the medicine day.
			if (Information.IsDate(m_consult_date))
			{
				ShowDate(m_consult_date);
			}
		}

		private void btn_edit_fila_date_Click(object sender, EventArgs e)
		{
			// 投薬日をカレンダーで選び直す
			string day = PickDay(current_date);
			if (day != null)
			{
				ShowDate(day);
			}
		}

		private void tbx_next_date_Leave(object sender, EventArgs e)
		{
			// 日付でない入力は入る前の値に戻し、日付は yyyy/MM/dd に揃える。手で変えた次回日は期間の選択を外す
			string text = tbx_next_date.Text.Trim();
			if (text.Length == 0)
			{
				// Whitespace-only text becomes empty, which is allowed and clears the next date.
				tbx_next_date.Text = "";
			}
			else if (!Information.IsDate(text))
			{
				tbx_next_date.Text = m_next_date_entered;
				// Returns early because the value was restored, so the jump label mark stays.
				return;
			}
			else
			{
				tbx_next_date.Text = Conversions.ToDate(text).ToString("yyyy/MM/dd");
			}
			// Reformatting the same date does not clear the jump label mark; only a changed value
			// does.
			if (tbx_next_date.Text != m_next_date_entered)
			{
				LabelEx_Selected_Cancel();
			}
		}

		private void tbx_next_date_Enter(object sender, EventArgs e)
		{
			m_next_date_entered = tbx_next_date.Text;
		}

		private void btn_add_Click(object sender, EventArgs e)
		{
			// If the date or medicine is missing, the dialog stays open and nothing is stored.
			if (!StoreInput())
			{
				return;
			}
			m_is_registered = true;
			Close();
		}

		private void cbbx_medicine_name_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Enter)
			{
				// Enter moves focus to the next control instead of being handled by the combo box.
				SelectNextControl(cbbx_medicine_name, true, true, true, true);
			}
		}

		private void cbbx_medicine_name_TextChanged(object sender, EventArgs e)
		{
			UpdateButtons();
		}

		private void cbbx_medicine_name_DropDownClosed(object sender, EventArgs e)
		{
		}

		private void cbbx_medicine_name_DropDown(object sender, EventArgs e)
		{
		}

		private void cbbx_medicine_name_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void cbbx_medicine_name_Leave(object sender, EventArgs e)
		{
			cbbx_medicine_name.Text = cbbx_medicine_name.Text.Trim();
		}

		private void cbbx_medicine_name_Enter(object sender, EventArgs e)
		{
			cbbx_medicine_name.SelectAll();
		}

		private void DateChanged(object sender, EventArgs e)
		{
			// Picking a day on the calendar makes it the medicine day. The next date is not
			// recomputed.
			ShowDate(pkscal.SelectedDay);
		}

		private void cbx_inject_CheckedChanged(object sender, EventArgs e)
		{
			// is_inject follows the box at once, and StoreInput sets it again from the box when
			// saving.
			is_inject = cbx_inject.Checked;
			// 注射のときだけ間隔 (6か月・12か月) を選ぶ
			rbtn_6month.Enabled = is_inject;
			rbtn_12month.Enabled = is_inject;
		}

		private void cbx_month_clicked(object sender, EventArgs e)
		{
			// 投薬月を変えたら、次回は投薬日の後の最初の投薬月 (同じ日付)
			if (!Information.IsDate(current_date))
			{
				// Without a valid medicine day there is nothing to count from, so the next date is
				// left unchanged.
				return;
			}
			CheckBox[] boxes = MonthBoxes();
			DateTime date = Conversions.ToDate(current_date);
			for (int months = 1; months <= 12; months++)
			{
				// Each offset is mapped to its calendar month, whose box is at index month-1.
				// Example: with the medicine day in month 3 and boxes 5 and 8 checked, offset 1
				// checks month 4 (not checked) and offset 2 checks month 5 (checked), so the next
				// date is two months on. If only the medicine month itself is checked, offset 12
				// finds it. If no box is checked, the loop ends without a change.
				if (boxes[date.AddMonths(months).Month - 1].Checked)
				{
					// AddMonths keeps the day number where it can; a medicine day on the 31st
					// lands on the 30th in a 30-day month.
					tbx_next_date.Text = date.AddMonths(months).ToString("yyyy/MM/dd");
					LabelEx_Selected_Cancel();
					return;
				}
			}
		}

		private void btn_edit_Click(object sender, EventArgs e)
		{
			if (!StoreInput())
			{
				return;
			}
			is_edited = true;
			Close();
		}

		/// <summary>
		/// Set when the karte is to open the saved record's certificate once the dialog has closed.
		/// </summary>
		internal bool OpenCertificate;

		/// <summary>
		/// New heartworm prevention record for the pet on the given day.
		/// </summary>
		internal DialogFilariaAddEdit(w.PetRecord pet, string consult_date, bool list_mode) : this()
		{
			m_clspetown = pet;
			m_consult_date = consult_date;
			// list_mode selects form type 2 and the plain add selects type 0. Both show the Add
			// button, because Load only shows Edit for type 1.
			m_current_form_type = list_mode ? 2 : 0;
			// Without a valid consult date, today is used as the medicine day.
			fila_date = Information.IsDate(consult_date) ? Conversions.ToDate(consult_date).ToString("yyyy/MM/dd") : DateAndTime.Today.ToString("yyyy/MM/dd");
			current_date = fila_date;
			Load += DialogFilariaAddEdit_Load;
		}

		/// <summary>
		/// Edit of a saved prevention record: row is its row as FormConsultHistory reads it.
		/// </summary>
		internal DialogFilariaAddEdit(w.PetRecord pet, DataRow row, bool list_mode) : this()
		{
			m_clspetown = pet;
			m_consult_date = "";
			m_current_form_type = 1;
			// The record id is taken from column 0 of the row.
			fila_id = Conversions.ToInteger(row[0]);
			Load += DialogFilariaAddEdit_Load;
		}

		/// <summary>
		/// Copies the entries into the public fields the karte writes from; false when the date or
		/// the medicine is missing.
		/// </summary>
		private bool StoreInput()
		{
			if (!Information.IsDate(current_date) || cbbx_medicine_name.Text.Trim().Length == 0)
			{
				return false;
			}
			fila_date = Conversions.ToDate(current_date).ToString("yyyy/MM/dd");
			fila_name = cbbx_medicine_name.Text.Trim();
			fila_date_next = tbx_next_date.Text.Trim();
			quantity = tbx_quantity.Text.Trim();
			serial_no = tbx_serial_no.Text.Trim();
			is_inject = cbx_inject.Checked;
			// Cleared first so that repeated saves always leave exactly 12 entries, January first.
			monthlist.Clear();
			foreach (CheckBox month in new CheckBox[] { cbx_month1, cbx_month2, cbx_month3, cbx_month4, cbx_month5, cbx_month6, cbx_month7, cbx_month8, cbx_month9, cbx_month10, cbx_month11, cbx_month12 })
			{
				monthlist.Add(month.Checked);
			}
			return true;
		}

		/// <summary>
		/// The next date entered before the user typed in the box; a text that is no date goes back to it.
		/// </summary>
		private string m_next_date_entered = "";

		private void DialogFilariaAddEdit_Load(object sender, EventArgs e)
		{
			// Only type 1 (editing) shows Edit; types 0 and 2 show Add.
			btn_add.Visible = m_current_form_type != 1;
			btn_edit.Visible = m_current_form_type == 1;
			lbl_consulte_date.Text = m_consult_date;
			btn_set_consult_date.Enabled = Information.IsDate(m_consult_date);
			// Called directly so the interval radios start enabled or disabled to match the inject
			// box.
			cbx_inject_CheckedChanged(cbx_inject, EventArgs.Empty);
			ShowDate(current_date);
		}

		/// <summary>
		/// Shows the day of the medicine on its label and the calendar; the day the record is saved with.
		/// </summary>
		private void ShowDate(string day)
		{
			if (!Information.IsDate(day))
			{
				return;
			}
			// Any valid date text is stored in the normalized yyyy/MM/dd form, so later
			// comparisons and AddMonths see one format.
			current_date = Conversions.ToDate(day).ToString("yyyy/MM/dd");
			lbl_date.Text = current_date;
			pkscal.SelectedDay = current_date;
			UpdateButtons();
		}

		/// <summary>
		/// The next date is the day of the medicine plus the months of the period chosen; its label is
		/// marked as chosen.
		/// </summary>
		private void JumpNextDate(int months)
		{
			if (!Information.IsDate(current_date))
			{
				return;
			}
			// Example: a medicine day in month 11 with six months added gives month 5 of the next
			// year.
			tbx_next_date.Text = Conversions.ToDate(current_date).AddMonths(months).ToString("yyyy/MM/dd");
			LabelEx label = JumpLabel(months);
			if (label != null)
			{
				LabelEx_Selected(ref label);
			}
		}

		private LabelEx JumpLabel(int months)
		{
			switch (months)
			{
				case 1: return lbl_jump_1month;
				case 2: return lbl_jump_2month;
				case 3: return lbl_jump_3month;
				case 4: return lbl_jump_4month;
				case 5: return lbl_jump_5month;
				case 6: return lbl_jump_6month;
				case 7: return lbl_jump_7month;
				case 8: return lbl_jump_8month;
				case 12: return lbl_jump_1year;
				// Offsets 9 to 11 have no label, so no label is marked for them.
				default: return null;
			}
		}

		private CheckBox[] MonthBoxes()
		{
			return new CheckBox[] { cbx_month1, cbx_month2, cbx_month3, cbx_month4, cbx_month5, cbx_month6, cbx_month7, cbx_month8, cbx_month9, cbx_month10, cbx_month11, cbx_month12 };
		}

		/// <summary>
		/// Add and edit work with a day and a medicine.
		/// </summary>
		private void UpdateButtons()
		{
			// Uses the same check as StoreInput, so an enabled button means storing will succeed.
			bool ok = Information.IsDate(current_date) && cbbx_medicine_name.Text.Trim().Length > 0;
			btn_add.Enabled = ok;
			btn_edit.Enabled = ok;
		}

		/// <summary>
		/// The day chosen on the calendar (FormSelectConsultDay), or null when it is closed without OK.
		/// </summary>
		private string PickDay(string day)
		{
			using (FormSelectConsultDay calendar = new FormSelectConsultDay())
			{
				if (Information.IsDate(day))
				{
					// An invalid start day leaves the calendar on its own default.
					calendar.selected_day = Conversions.ToDate(day).ToString("yyyy/MM/dd");
				}
				calendar.ShowDialog(this);
				// Returns null if the calendar was closed without OK or its day is not a valid
				// date; otherwise the day is returned as yyyy/MM/dd.
				return calendar.is_ok && Information.IsDate(calendar.selected_day) ? Conversions.ToDate(calendar.selected_day).ToString("yyyy/MM/dd") : null;
			}
		}
	}
}
