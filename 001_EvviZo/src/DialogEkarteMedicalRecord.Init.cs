/*
 * Shows and saves the pet's medical records. Form_Load fills the attending list and calls
 * load_from_db, which reads the records into dt_categories and copies them into
 * c1fg_medical_record, one table row per grid row below the fixed rows. Choosing a grid row copies
 * its fields into the entry controls and keeps it as edit_row. The add and edit buttons, after the
 * licence check, pass no row or that row to save_medical_record, which writes everything in one
 * transaction and reloads. The day buttons open a calendar whose closing handler takes the chosen
 * day.
 */
using System;
using System.Text;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogEkarteMedicalRecord
	{
		/// <summary>
		/// Controls are added between SuspendLayout and ResumeLayout, so layout runs once at the
		/// end. btn_add_consult_today sits inside gbx_add_consult, so its (6, 18) is measured from
		/// the group box. btn_ok closes a modal dialog with OK through its DialogResult alone.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.btn_cancel = new Button();
			this.c1fg_medical_record = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.c1fg_term_list = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.cbbx_attend = new ComboBox();
			this.tbx_text = new TextBox();
			this.btn_add_today = new Button();
			this.btn_add_selectday = new Button();
			this.tbx_r_rate = new TextBox();
			this.tbx_p_rate = new TextBox();
			this.tbx_bw = new TextBox();
			this.tbx_bt = new TextBox();
			this.btn_add_consult_today = new Button();
			this.btn_consulthistory_add_select_date = new Button();
			this.btn_consult_del = new Button();
			this.c1tbx_time = new C1.Win.C1Input.C1TextBox();
			this.btn_close = new Button();
			this.btn_edit = new Button();
			this.btn_now = new Button();
			this.btn_add = new Button();
			this.cbbx_cate_mid = new ComboBox();
			this.btn_undo = new Button();
			this.btn_add_select_date = new Button();
			this.pnl_none_today = new Panel();
			this.pnl_item_list = new Panel();
			this.pnl_medical_record_ls = new Panel();
			this.pnl_medical_record_data = new Panel();
			this.pnl_btns = new Panel();
			this.btn_ok = new Button();
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.GroupBox1 = new GroupBox();
			this.Label4 = new Label();
			this.Label14 = new Label();
			this.Label13 = new Label();
			this.Label12 = new Label();
			this.Label11 = new Label();
			this.Label10 = new Label();
			this.Label9 = new Label();
			this.Label8 = new Label();
			this.Label7 = new Label();
			this.gbx_add_consult = new GroupBox();
			this.Label48 = new Label();
			this.Label33 = new Label();
			this.lbl_msg_nonkarte = new Label();
			this.Label3 = new Label();
			this.lbl_msg1 = new Label();
			this.lbl_attending = new Label();
			this.lbl_msg2 = new Label();
			this.Label5 = new Label();
			this.lbl_consult_date = new Label();
			this.pnl_none_today.SuspendLayout();
			this.pnl_item_list.SuspendLayout();
			this.pnl_medical_record_ls.SuspendLayout();
			this.pnl_medical_record_data.SuspendLayout();
			this.pnl_btns.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			this.gbx_add_consult.SuspendLayout();
			this.SuspendLayout();
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(12, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 0;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// c1fg_medical_record
			//
			this.c1fg_medical_record.Location = new System.Drawing.Point(106, 12);
			this.c1fg_medical_record.Name = "c1fg_medical_record";
			this.c1fg_medical_record.Size = new System.Drawing.Size(400, 200);
			this.c1fg_medical_record.TabIndex = 1;
			//
			// c1fg_term_list
			//
			this.c1fg_term_list.Location = new System.Drawing.Point(12, 218);
			this.c1fg_term_list.Name = "c1fg_term_list";
			this.c1fg_term_list.Size = new System.Drawing.Size(400, 200);
			this.c1fg_term_list.TabIndex = 2;
			//
			// cbbx_attend
			//
			this.cbbx_attend.Location = new System.Drawing.Point(418, 218);
			this.cbbx_attend.Name = "cbbx_attend";
			this.cbbx_attend.Size = new System.Drawing.Size(160, 23);
			this.cbbx_attend.TabIndex = 3;
			//
			// tbx_text
			//
			this.tbx_text.Location = new System.Drawing.Point(584, 218);
			this.tbx_text.Name = "tbx_text";
			this.tbx_text.Size = new System.Drawing.Size(160, 23);
			this.tbx_text.TabIndex = 4;
			this.tbx_text.TextChanged += new System.EventHandler(this.data_entry_change);
			//
			// btn_add_today
			//
			this.btn_add_today.Location = new System.Drawing.Point(12, 424);
			this.btn_add_today.Name = "btn_add_today";
			this.btn_add_today.Size = new System.Drawing.Size(88, 28);
			this.btn_add_today.TabIndex = 5;
			this.btn_add_today.Text = "追加";
			this.btn_add_today.UseVisualStyleBackColor = true;
			//
			// btn_add_selectday
			//
			this.btn_add_selectday.Location = new System.Drawing.Point(106, 424);
			this.btn_add_selectday.Name = "btn_add_selectday";
			this.btn_add_selectday.Size = new System.Drawing.Size(88, 28);
			this.btn_add_selectday.TabIndex = 6;
			this.btn_add_selectday.Text = "追加";
			this.btn_add_selectday.UseVisualStyleBackColor = true;
			//
			// tbx_r_rate
			//
			this.tbx_r_rate.Location = new System.Drawing.Point(200, 424);
			this.tbx_r_rate.Name = "tbx_r_rate";
			this.tbx_r_rate.Size = new System.Drawing.Size(160, 23);
			this.tbx_r_rate.TabIndex = 7;
			//
			// tbx_p_rate
			//
			this.tbx_p_rate.Location = new System.Drawing.Point(366, 424);
			this.tbx_p_rate.Name = "tbx_p_rate";
			this.tbx_p_rate.Size = new System.Drawing.Size(160, 23);
			this.tbx_p_rate.TabIndex = 8;
			//
			// tbx_bw
			//
			this.tbx_bw.Location = new System.Drawing.Point(532, 424);
			this.tbx_bw.Name = "tbx_bw";
			this.tbx_bw.Size = new System.Drawing.Size(160, 23);
			this.tbx_bw.TabIndex = 9;
			//
			// tbx_bt
			//
			this.tbx_bt.Location = new System.Drawing.Point(12, 458);
			this.tbx_bt.Name = "tbx_bt";
			this.tbx_bt.Size = new System.Drawing.Size(160, 23);
			this.tbx_bt.TabIndex = 10;
			//
			// btn_add_consult_today
			//
			this.btn_add_consult_today.Location = new System.Drawing.Point(6, 18);
			this.btn_add_consult_today.Name = "btn_add_consult_today";
			this.btn_add_consult_today.Size = new System.Drawing.Size(88, 28);
			this.btn_add_consult_today.TabIndex = 11;
			this.btn_add_consult_today.Text = "追加";
			this.btn_add_consult_today.UseVisualStyleBackColor = true;
			//
			// btn_consulthistory_add_select_date
			//
			this.btn_consulthistory_add_select_date.Location = new System.Drawing.Point(178, 458);
			this.btn_consulthistory_add_select_date.Name = "btn_consulthistory_add_select_date";
			this.btn_consulthistory_add_select_date.Size = new System.Drawing.Size(88, 28);
			this.btn_consulthistory_add_select_date.TabIndex = 12;
			this.btn_consulthistory_add_select_date.UseVisualStyleBackColor = true;
			//
			// btn_consult_del
			//
			this.btn_consult_del.Location = new System.Drawing.Point(272, 458);
			this.btn_consult_del.Name = "btn_consult_del";
			this.btn_consult_del.Size = new System.Drawing.Size(88, 28);
			this.btn_consult_del.TabIndex = 13;
			this.btn_consult_del.UseVisualStyleBackColor = true;
			//
			// c1tbx_time
			//
			this.c1tbx_time.Location = new System.Drawing.Point(366, 458);
			this.c1tbx_time.Name = "c1tbx_time";
			this.c1tbx_time.Size = new System.Drawing.Size(160, 23);
			this.c1tbx_time.TabIndex = 14;
			//
			// btn_close
			//
			this.btn_close.Location = new System.Drawing.Point(532, 458);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new System.Drawing.Size(88, 28);
			this.btn_close.TabIndex = 15;
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(626, 458);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 16;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// btn_now
			//
			this.btn_now.Location = new System.Drawing.Point(12, 492);
			this.btn_now.Name = "btn_now";
			this.btn_now.Size = new System.Drawing.Size(88, 28);
			this.btn_now.TabIndex = 17;
			this.btn_now.UseVisualStyleBackColor = true;
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(106, 492);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 18;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
			//
			// cbbx_cate_mid
			//
			this.cbbx_cate_mid.Location = new System.Drawing.Point(200, 492);
			this.cbbx_cate_mid.Name = "cbbx_cate_mid";
			this.cbbx_cate_mid.Size = new System.Drawing.Size(160, 23);
			this.cbbx_cate_mid.TabIndex = 19;
			//
			// btn_undo
			//
			this.btn_undo.Location = new System.Drawing.Point(366, 492);
			this.btn_undo.Name = "btn_undo";
			this.btn_undo.Size = new System.Drawing.Size(88, 28);
			this.btn_undo.TabIndex = 20;
			this.btn_undo.Click += new System.EventHandler(this.btn_undo_Click);
			this.btn_undo.UseVisualStyleBackColor = true;
			//
			// btn_add_select_date
			//
			this.btn_add_select_date.Location = new System.Drawing.Point(460, 492);
			this.btn_add_select_date.Name = "btn_add_select_date";
			this.btn_add_select_date.Size = new System.Drawing.Size(88, 28);
			this.btn_add_select_date.TabIndex = 21;
			this.btn_add_select_date.Text = "追加";
			this.btn_add_select_date.UseVisualStyleBackColor = true;
			//
			// pnl_none_today
			//
			this.pnl_none_today.Location = new System.Drawing.Point(554, 492);
			this.pnl_none_today.Name = "pnl_none_today";
			this.pnl_none_today.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_item_list
			//
			this.pnl_item_list.Location = new System.Drawing.Point(12, 618);
			this.pnl_item_list.Name = "pnl_item_list";
			this.pnl_item_list.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_medical_record_ls
			//
			this.pnl_medical_record_ls.Location = new System.Drawing.Point(218, 618);
			this.pnl_medical_record_ls.Name = "pnl_medical_record_ls";
			this.pnl_medical_record_ls.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_medical_record_data
			//
			this.pnl_medical_record_data.Location = new System.Drawing.Point(424, 618);
			this.pnl_medical_record_data.Name = "pnl_medical_record_data";
			this.pnl_medical_record_data.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_btns
			//
			this.pnl_btns.Location = new System.Drawing.Point(12, 744);
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.Size = new System.Drawing.Size(200, 120);
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(218, 744);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 27;
			this.btn_ok.Text = "OK";
			this.btn_ok.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(312, 744);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(418, 744);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(524, 744);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(200, 120);
			this.GroupBox1.TabStop = false;
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(12, 870);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(118, 870);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(224, 870);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(330, 870);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(100, 20);
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(436, 870);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(100, 20);
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(542, 870);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(648, 870);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(12, 896);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(118, 896);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			//
			// gbx_add_consult
			//
			this.gbx_add_consult.Location = new System.Drawing.Point(224, 896);
			this.gbx_add_consult.Name = "gbx_add_consult";
			this.gbx_add_consult.Size = new System.Drawing.Size(372, 52);
			this.gbx_add_consult.TabStop = false;
			//
			// Label48
			//
			this.Label48.Location = new System.Drawing.Point(602, 896);
			this.Label48.Name = "Label48";
			this.Label48.Size = new System.Drawing.Size(100, 20);
			//
			// Label33
			//
			this.Label33.Location = new System.Drawing.Point(12, 954);
			this.Label33.Name = "Label33";
			this.Label33.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_msg_nonkarte
			//
			this.lbl_msg_nonkarte.Location = new System.Drawing.Point(118, 954);
			this.lbl_msg_nonkarte.Name = "lbl_msg_nonkarte";
			this.lbl_msg_nonkarte.Size = new System.Drawing.Size(100, 20);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(224, 954);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_msg1
			//
			this.lbl_msg1.Location = new System.Drawing.Point(330, 954);
			this.lbl_msg1.Name = "lbl_msg1";
			this.lbl_msg1.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_attending
			//
			this.lbl_attending.Location = new System.Drawing.Point(436, 954);
			this.lbl_attending.Name = "lbl_attending";
			this.lbl_attending.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_msg2
			//
			this.lbl_msg2.Location = new System.Drawing.Point(542, 954);
			this.lbl_msg2.Name = "lbl_msg2";
			this.lbl_msg2.Size = new System.Drawing.Size(100, 20);
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(648, 954);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_consult_date
			//
			this.lbl_consult_date.Location = new System.Drawing.Point(12, 980);
			this.lbl_consult_date.Name = "lbl_consult_date";
			this.lbl_consult_date.Size = new System.Drawing.Size(100, 20);
			this.gbx_add_consult.Controls.Add(this.btn_add_consult_today);
			//
			// DialogEkarteMedicalRecord
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.AutoScroll = true;
			this.ClientSize = new System.Drawing.Size(820, 700);
			this.Controls.Add(this.lbl_consult_date);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.lbl_msg2);
			this.Controls.Add(this.lbl_attending);
			this.Controls.Add(this.lbl_msg1);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.lbl_msg_nonkarte);
			this.Controls.Add(this.Label33);
			this.Controls.Add(this.Label48);
			this.Controls.Add(this.gbx_add_consult);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.pnl_btns);
			this.Controls.Add(this.pnl_medical_record_data);
			this.Controls.Add(this.pnl_medical_record_ls);
			this.Controls.Add(this.pnl_item_list);
			this.Controls.Add(this.pnl_none_today);
			this.Controls.Add(this.btn_add_select_date);
			this.Controls.Add(this.btn_undo);
			this.Controls.Add(this.cbbx_cate_mid);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.btn_now);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.btn_close);
			this.Controls.Add(this.c1tbx_time);
			this.Controls.Add(this.btn_consult_del);
			this.Controls.Add(this.btn_consulthistory_add_select_date);
			this.Controls.Add(this.tbx_bt);
			this.Controls.Add(this.tbx_bw);
			this.Controls.Add(this.tbx_p_rate);
			this.Controls.Add(this.tbx_r_rate);
			this.Controls.Add(this.btn_add_selectday);
			this.Controls.Add(this.btn_add_today);
			this.Controls.Add(this.tbx_text);
			this.Controls.Add(this.cbbx_attend);
			this.Controls.Add(this.c1fg_term_list);
			this.Controls.Add(this.c1fg_medical_record);
			this.Controls.Add(this.btn_cancel);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteMedicalRecord";
			this.pnl_none_today.ResumeLayout(false);
			this.pnl_item_list.ResumeLayout(false);
			this.pnl_medical_record_ls.ResumeLayout(false);
			this.pnl_medical_record_data.ResumeLayout(false);
			this.pnl_btns.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.gbx_add_consult.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// The calendar's day gets its consult (SelectFormSelectConsultDay_FormClosed).
		private void btn_add_selectday_Click(object sender, EventArgs e)
		{
			select_consult_day((Button)sender);
		}

		private void btn_add_consult_today_Click(object sender, EventArgs e)
		{
			// A false result from the licence check ends the click before anything is written.
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			add_today();
		}

		private void btn_consulthistory_add_select_date_Click(object sender, EventArgs e)
		{
			select_consult_day((Button)sender);
		}

		// The chosen record (none: -1, which delete_medical_record finds no record by) is deleted
		// (delete_medical_record asks the licence and the user first).
		private void btn_consult_del_Click(object sender, EventArgs e)
		{
			System.Data.DataRow row = selected_record();
			// The first column of the loaded row is taken as the record's number.
			delete_medical_record(row != null ? Conversions.ToInteger(row[0]) : -1);
		}

		// A time is written as hours and minutes.
		private void c1tbx_time_Leave(object sender, EventArgs e)
		{
			DateTime time;
			// Text that does not parse is left as typed; "9:05" parses and is rewritten as
			// "09:05".
			if (DateTime.TryParse(c1tbx_time.Text, out time))
			{
				c1tbx_time.Text = time.ToString("HH:mm");
			}
		}

		private void c1tbx_time_Enter(object sender, EventArgs e)
		{
			c1tbx_time.SelectAll();
		}

		// The chosen record takes the entries.
		private void btn_edit_Click(object sender, EventArgs e)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// edit_row stays null until a grid row has been shown by
			// c1fg_medical_record_SelChange, so until then the button writes nothing.
			if (this.edit_row != null)
			{
				save_medical_record(this.edit_row);
			}
		}

		private void btn_now_Click(object sender, EventArgs e)
		{
			c1tbx_time.Text = DateTime.Now.ToString("HH:mm");
		}

		// The entries become a new record of the day shown.
		private void btn_add_Click(object sender, EventArgs e)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			save_medical_record(null);
		}

		private void cbbx_cate_mid_SelectedIndexChanged(object sender, EventArgs e)
		{
			// combo_lock is 0 while code itself sets the combos, so only a change the user makes,
			// with the lock at 1, marks the entries as edited (state 3).
			if (this.combo_lock == 1)
				set_edit_state(3);
		}

		private void btn_add_select_date_Click(object sender, EventArgs e)
		{
			select_consult_day((Button)sender);
		}

		private void Form_Load(object sender, EventArgs e)
		{
			lbl_consult_date.Text = this.start_date;
			// The lock is held at 0 while the items are added, then reopened.
			this.combo_lock = 0;
			cbbx_attend.Items.AddRange(get_attend_items());
			this.combo_lock = 1;
			load_from_db();
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
			Close();
		}

		// A double click on a record starts writing its text.
		private void c1fg_medical_record_DoubleClick(object sender, EventArgs e)
		{
			if (selected_record() != null)
			{
				tbx_text.Focus();
			}
		}

		private void c1fg_medical_record_BeforeDoubleClick(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
			c1fg_term_list_BeforeDoubleClick(sender, e);
		}

		private void c1fg_medical_record_BeforeSelChange(object sender, C1.Win.C1FlexGrid.RangeEventArgs e)
		{
		}

		// The chosen record is shown in the entries.
		private void c1fg_medical_record_SelChange(object sender, EventArgs e)
		{
			System.Data.DataRow row = selected_record();
			if (row == null)
			{
				return;
			}
			// The lock keeps the field copies below from counting as user edits.
			this.combo_lock = 0;
			cbbx_cate_mid.Text = record_field(row, (string)global::g.kk.ansg());
			cbbx_attend.Text = record_field(row, (string)global::g.kk.ansh());
			tbx_text.Text = record_field(row, (string)global::g.kk.ansi());
			c1tbx_time.Text = record_field(row, (string)global::g.kk.aytv());
			tbx_bw.Text = record_field(row, (string)global::g.kk.ahba());
			tbx_bt.Text = record_field(row, (string)global::g.kk.anwc());
			tbx_p_rate.Text = record_field(row, (string)global::g.kk.anwd());
			tbx_r_rate.Text = record_field(row, (string)global::g.kk.anwe());
			string day = record_field(row, (string)global::g.kk.ahbi());
			// A record without a day shows the dialog's start_date.
			lbl_consult_date.Text = Operators.CompareString(day, "", false) != 0 ? day : this.start_date;
			this.combo_lock = 1;
			// btn_edit_Click saves into this row.
			this.edit_row = row;
			set_edit_state(2);
		}

		// While the term list has the focus the text box it writes into stands out.
		private void c1fg_term_list_Enter(object sender, EventArgs e)
		{
			tbx_text.BackColor = Color.LemonChiffon;
		}

		// The chosen term goes into the text at its caret; the text before it is kept for the undo
		// button.
		private void c1fg_term_list_DoubleClick(object sender, EventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = c1fg_term_list;
			// A click on a fixed header row, or with no row chosen, inserts nothing.
			if (grid.Row < grid.Rows.Fixed)
			{
				return;
			}
			// Math.Max moves a click in a fixed column to the first data column: with Cols.Fixed
			// 1, Col 0 reads column 1.
			string term = Conversions.ToString(grid[grid.Row, Math.Max(grid.Col, grid.Cols.Fixed)]);
			this.origin_data = tbx_text.Text;
			this.origin_selection_start = tbx_text.SelectionStart;
			this.origin_cursor_index = tbx_text.SelectionStart;
			tbx_text.Focus();
			// data_entry_change is detached while the term goes in, so the insertion does not
			// raise it, and is attached again right after.
			tbx_text.TextChanged -= data_entry_change;
			tbx_text.SelectedText = term;
			tbx_text.TextChanged += data_entry_change;
			btn_undo.Enabled = true;
		}

		private void c1fg_term_list_Leave(object sender, EventArgs e)
		{
			tbx_text.BackColor = SystemColors.Window;
		}

		private void btn_undo_Click(object sender, EventArgs e)
		{
			restore_data_entry(tbx_text);
		}

		// The day-choosing calendar under the button; its day gets a consult when it closes.
		private void select_consult_day(Button button)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			FormSelectConsultDay select = new FormSelectConsultDay();
			select.FormClosed += SelectFormSelectConsultDay_FormClosed;
			select.StartPosition = FormStartPosition.Manual;
			// PointToScreen(0, Height) is the button's lower left corner on screen, so the
			// calendar opens just under it.
			select.Location = button.PointToScreen(new Point(0, button.Height));
			// Show is modeless, so this method returns before a day is picked; the day is taken in
			// SelectFormSelectConsultDay_FormClosed.
			select.Show(this);
		}

		// The record of the list's chosen row.
		private System.Data.DataRow selected_record()
		{
			// load_from_db writes table row r to grid row r + Rows.Fixed, so with one fixed row
			// grid row 3 is table row 2.
			int index = c1fg_medical_record.Row - c1fg_medical_record.Rows.Fixed;
			if (this.dt_categories == null || index < 0 || index >= this.dt_categories.Rows.Count)
			{
				return null;
			}
			return this.dt_categories.Rows[index];
		}

		private static string record_field(System.Data.DataRow row, string column)
		{
			// A missing column or a DBNull value both read as "".
			return row.Table.Columns.Contains(column) && !Information.IsDBNull(row[column]) ? Conversions.ToString(row[column]) : "";
		}

		/// <summary>記録を登録する (edit: 編集する記録。無ければ表示中の日の新しい記録)</summary>
		private void save_medical_record(System.Data.DataRow edit)
		{
			string consult_day = Operators.CompareString(lbl_consult_date.Text, "", false) != 0 ? lbl_consult_date.Text : this.start_date;
			// The edit branch swaps dt_categories for a smaller table, so the loaded one is kept
			// to put back on failure.
			System.Data.DataTable loaded = this.dt_categories;
			try
			{
				using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
				{
					cn.Open();
					SqlCommand cmd = cn.CreateCommand();
					// Every write below shares this transaction; an exception skips the Commit,
					// and closing the connection drops the uncommitted writes.
					cmd.Transaction = cn.BeginTransaction();
					// A new record is a detached row with the loaded table's columns.
					System.Data.DataRow dr = edit ?? this.dt_categories.NewRow();
					dr[(string)global::g.kk.ahbi()] = consult_day;
					dr[(string)global::g.kk.ansg()] = cbbx_cate_mid.Text;
					dr[(string)global::g.kk.ansh()] = cbbx_attend.Text;
					dr[(string)global::g.kk.ansi()] = tbx_text.Text;
					dr[(string)global::g.kk.aytv()] = c1tbx_time.Text;
					dr[(string)global::g.kk.aytw()] = c1tbx_time.Text;
					dr[(string)global::g.kk.ahba()] = tbx_bw.Text;
					dr[(string)global::g.kk.anwc()] = tbx_bt.Text;
					dr[(string)global::g.kk.anwd()] = tbx_p_rate.Text;
					dr[(string)global::g.kk.anwe()] = tbx_r_rate.Text;
					List<System.Data.DataRow> rows = new List<System.Data.DataRow>();
					if (edit == null)
					{
						// A new record takes the number of the day's consult from get_consult_num,
						// the same call add_new_consult_day uses to register a day.
						dr[(string)global::g.kk.ahax()] = get_consult_num(cmd, consult_day);
						rows.Add(dr);
					}
					else
					{
						// The consult's records are written again with the edited one; the delete takes the records it
						// is given (dt_categories) as the consult's own, so it is given this consult's alone.
						int consult_num = Conversions.ToInteger(edit[(string)global::g.kk.ahax()]);
						System.Data.DataTable consult = this.dt_categories.Clone();
						foreach (System.Data.DataRow row in this.dt_categories.Rows)
						{
							if (Conversions.ToInteger(row[(string)global::g.kk.ahax()]) == consult_num)
							{
								consult.ImportRow(row);
							}
						}
						this.dt_categories = consult;
						delete_medical_record_jobs(cmd, consult_num);
						foreach (System.Data.DataRow row in consult.Rows)
						{
							rows.Add(row);
						}
					}
					foreach (System.Data.DataRow row in rows)
					{
						int kinsf_num = add_data_medical_info(cmd, row);
						// An info number of -1 is stored as DBNull.
						row[(string)global::g.kk.ankh()] = kinsf_num != -1 ? (object)kinsf_num : DBNull.Value;
						add_data_medical_job(cmd, row);
					}
					cmd.Transaction.Commit();
				}
			}
			catch (Exception ex)
			{
				// dt_categories goes back to the loaded table, and the grid keeps showing it.
				this.dt_categories = loaded;
				MessageBox.Show((string)global::g.kk.anmd() + ex.Message, (string)global::g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			// _is_ok is set only after a commit; the reload resets the grid and the edit state to
			// 1.
			this._is_ok = true;
			load_from_db();
		}

		// 1 after a load, 2 while a record is shown, 3 once an entry is edited and not saved.
		private int m_edit_state = 1;

		private void set_edit_state(int state)
		{
			m_edit_state = state;
		}

		/// <summary>医療記録を読み込み直す (the pet's medical-term rows, newest visit first)</summary>
		private void load_from_db()
		{
			System.Data.DataTable dt = new System.Data.DataTable();
			try
			{
				using (SqlDataAdapter da = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.TBL_MEDICAL_TERM + (string)global::g.kk.ypz() + "@pet_id", global::w.ac.ConnectionString1))
				{
					// The pet's id goes in as a parameter, not as text in the query.
					da.SelectCommand.Parameters.AddWithValue("@pet_id", pet_id);
					da.Fill(dt);
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show((string)global::g.kk.aguh() + ex.Message, (string)global::g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
			// After a failed read dt is empty, so the grid is emptied too.
			dt_categories = dt;
			c1fg_medical_record.Rows.Count = c1fg_medical_record.Rows.Fixed + dt.Rows.Count;
			// The column count only grows, so a narrower result keeps the grid's existing columns.
			c1fg_medical_record.Cols.Count = Math.Max(c1fg_medical_record.Cols.Count, dt.Columns.Count);
			for (int r = 0; r < dt.Rows.Count; r++)
			{
				for (int c = 0; c < dt.Columns.Count; c++)
				{
					c1fg_medical_record[r + c1fg_medical_record.Rows.Fixed, c] = dt.Rows[r][c];
				}
			}
			set_edit_state(1);
		}

		/// <summary>今日の来院を登録する</summary>
		private void add_today()
		{
			// Today's date is written as yyyy/MM/dd for add_new_consult_day.
			add_new_consult_day(DateTime.Today.ToString("yyyy/MM/dd"));
		}

		/// <summary>指定日の来院を登録して (既にあればそのまま) 読み込み直す</summary>
		private void add_new_consult_day(string consult_day)
		{
			try
			{
				using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1))
				{
					cn.Open();
					SqlCommand cmd = cn.CreateCommand();
					cmd.Transaction = cn.BeginTransaction();
					// Only the call's side effect of registering the day is kept; the number it
					// returns is not used.
					get_consult_num(cmd, consult_day);
					cmd.Transaction.Commit();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show((string)global::g.kk.anmd() + ex.Message, (string)global::g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
			// The reload runs after a failure as well, so the grid shows what the database holds.
			load_from_db();
		}
	}
}
