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
			this.btn_add_consult_today.Location = new System.Drawing.Point(178, 458);
			this.btn_add_consult_today.Name = "btn_add_consult_today";
			this.btn_add_consult_today.Size = new System.Drawing.Size(88, 28);
			this.btn_add_consult_today.TabIndex = 11;
			this.btn_add_consult_today.Text = "追加";
			this.btn_add_consult_today.UseVisualStyleBackColor = true;
			//
			// btn_consulthistory_add_select_date
			//
			this.btn_consulthistory_add_select_date.Location = new System.Drawing.Point(272, 458);
			this.btn_consulthistory_add_select_date.Name = "btn_consulthistory_add_select_date";
			this.btn_consulthistory_add_select_date.Size = new System.Drawing.Size(88, 28);
			this.btn_consulthistory_add_select_date.TabIndex = 12;
			this.btn_consulthistory_add_select_date.UseVisualStyleBackColor = true;
			//
			// btn_consult_del
			//
			this.btn_consult_del.Location = new System.Drawing.Point(366, 458);
			this.btn_consult_del.Name = "btn_consult_del";
			this.btn_consult_del.Size = new System.Drawing.Size(88, 28);
			this.btn_consult_del.TabIndex = 13;
			this.btn_consult_del.UseVisualStyleBackColor = true;
			//
			// c1tbx_time
			//
			this.c1tbx_time.Location = new System.Drawing.Point(460, 458);
			this.c1tbx_time.Name = "c1tbx_time";
			this.c1tbx_time.Size = new System.Drawing.Size(160, 23);
			this.c1tbx_time.TabIndex = 14;
			//
			// btn_close
			//
			this.btn_close.Location = new System.Drawing.Point(626, 458);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new System.Drawing.Size(88, 28);
			this.btn_close.TabIndex = 15;
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(12, 492);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 16;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// btn_now
			//
			this.btn_now.Location = new System.Drawing.Point(106, 492);
			this.btn_now.Name = "btn_now";
			this.btn_now.Size = new System.Drawing.Size(88, 28);
			this.btn_now.TabIndex = 17;
			this.btn_now.UseVisualStyleBackColor = true;
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(200, 492);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 18;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
			//
			// cbbx_cate_mid
			//
			this.cbbx_cate_mid.Location = new System.Drawing.Point(294, 492);
			this.cbbx_cate_mid.Name = "cbbx_cate_mid";
			this.cbbx_cate_mid.Size = new System.Drawing.Size(160, 23);
			this.cbbx_cate_mid.TabIndex = 19;
			//
			// btn_undo
			//
			this.btn_undo.Location = new System.Drawing.Point(460, 492);
			this.btn_undo.Name = "btn_undo";
			this.btn_undo.Size = new System.Drawing.Size(88, 28);
			this.btn_undo.TabIndex = 20;
			this.btn_undo.UseVisualStyleBackColor = true;
			//
			// btn_add_select_date
			//
			this.btn_add_select_date.Location = new System.Drawing.Point(554, 492);
			this.btn_add_select_date.Name = "btn_add_select_date";
			this.btn_add_select_date.Size = new System.Drawing.Size(88, 28);
			this.btn_add_select_date.TabIndex = 21;
			this.btn_add_select_date.Text = "追加";
			this.btn_add_select_date.UseVisualStyleBackColor = true;
			//
			// DialogEkarteMedicalRecord
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 532);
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
			this.Controls.Add(this.btn_add_consult_today);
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
			this.ResumeLayout(false);
		}

		private void btn_add_selectday_Click(object sender, EventArgs e)
		{
		}

		private void btn_add_consult_today_Click(object sender, EventArgs e)
		{
		}

		private void btn_consulthistory_add_select_date_Click(object sender, EventArgs e)
		{
		}

		private void btn_consult_del_Click(object sender, EventArgs e)
		{
		}

		private void c1tbx_time_Leave(object sender, EventArgs e)
		{
		}

		private void c1tbx_time_Enter(object sender, EventArgs e)
		{
		}

		private void btn_edit_Click(object sender, EventArgs e)
		{
		}

		private void btn_now_Click(object sender, EventArgs e)
		{
		}

		private void btn_add_Click(object sender, EventArgs e)
		{
		}

		private void cbbx_cate_mid_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void btn_add_select_date_Click(object sender, EventArgs e)
		{
		}

		private void Form_Load(object sender, EventArgs e)
		{
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
			Close();
		}

		private void c1fg_medical_record_DoubleClick(object sender, EventArgs e)
		{
		}

		private void c1fg_medical_record_BeforeDoubleClick(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
		}

		private void c1fg_medical_record_BeforeSelChange(object sender, C1.Win.C1FlexGrid.RangeEventArgs e)
		{
		}

		private void c1fg_medical_record_SelChange(object sender, EventArgs e)
		{
		}

		private void c1fg_term_list_Enter(object sender, EventArgs e)
		{
		}

		private void c1fg_term_list_DoubleClick(object sender, EventArgs e)
		{
		}

		private void c1fg_term_list_Leave(object sender, EventArgs e)
		{
		}
	}
}
