/*
 * Lets the user pick an approver. The two radio buttons refill cbbx_attending through
 * setAttendingSelector, and SetAttendingSelect builds attending_select from the chosen name. It
 * runs again whenever the job-title box changes and on Next, which always closes with OK.
 */
using System.Data;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using System.Diagnostics;
using System.Windows.Forms;
using System;
using System.Collections.Generic;

namespace EvviZo
{
	public partial class FormPrintSettingKensaGraph
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.pnl_kn_history = new System.Windows.Forms.Panel();
			this.btn_next = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.gbx_attending = new System.Windows.Forms.GroupBox();
			this.cbx_job_title = new System.Windows.Forms.CheckBox();
			this.rbtn_attending = new System.Windows.Forms.RadioButton();
			this.rbtn_director = new System.Windows.Forms.RadioButton();
			this.cbbx_attending = new System.Windows.Forms.ComboBox();
			this.cbx_print_dupe = new System.Windows.Forms.CheckBox();
			this.pnl_kn_history.SuspendLayout();
			this.gbx_attending.SuspendLayout();
			this.SuspendLayout();
			//
			// pnl_kn_history
			//
			this.pnl_kn_history.Location = new System.Drawing.Point(12, 12);
			this.pnl_kn_history.Name = "pnl_kn_history";
			this.pnl_kn_history.Size = new System.Drawing.Size(200, 120);
			//
			// btn_next
			//
			this.btn_next.Location = new System.Drawing.Point(218, 12);
			this.btn_next.Name = "btn_next";
			this.btn_next.Size = new System.Drawing.Size(88, 28);
			this.btn_next.TabIndex = 1;
			this.btn_next.Text = "次へ";
			this.btn_next.UseVisualStyleBackColor = true;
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
			// gbx_attending
			//
			this.gbx_attending.Location = new System.Drawing.Point(406, 12);
			this.gbx_attending.Name = "gbx_attending";
			this.gbx_attending.Size = new System.Drawing.Size(372, 47);
			this.gbx_attending.TabStop = false;
			//
			// cbx_job_title
			//
			this.cbx_job_title.Location = new System.Drawing.Point(12, 138);
			this.cbx_job_title.Name = "cbx_job_title";
			this.cbx_job_title.Text = "役職を印刷";
			this.cbx_job_title.Size = new System.Drawing.Size(120, 20);
			this.cbx_job_title.TabIndex = 4;
			this.cbx_job_title.UseVisualStyleBackColor = true;
			//
			// rbtn_attending
			//
			this.rbtn_attending.Location = new System.Drawing.Point(70, 18);
			this.rbtn_attending.Name = "rbtn_attending";
			this.rbtn_attending.Text = "担当";
			this.rbtn_attending.Size = new System.Drawing.Size(60, 20);
			this.rbtn_attending.TabIndex = 5;
			this.rbtn_attending.UseVisualStyleBackColor = true;
			//
			// rbtn_director
			//
			this.rbtn_director.Location = new System.Drawing.Point(6, 18);
			this.rbtn_director.Name = "rbtn_director";
			this.rbtn_director.Text = "院長";
			this.rbtn_director.Size = new System.Drawing.Size(60, 20);
			this.rbtn_director.TabIndex = 6;
			this.rbtn_director.UseVisualStyleBackColor = true;
			//
			// cbbx_attending
			//
			this.cbbx_attending.Location = new System.Drawing.Point(136, 16);
			this.cbbx_attending.Name = "cbbx_attending";
			this.cbbx_attending.Size = new System.Drawing.Size(160, 23);
			this.cbbx_attending.TabIndex = 7;
			//
			// cbx_print_dupe
			//
			this.cbx_print_dupe.Location = new System.Drawing.Point(264, 138);
			this.cbx_print_dupe.Name = "cbx_print_dupe";
			this.cbx_print_dupe.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_dupe.TabIndex = 8;
			this.cbx_print_dupe.UseVisualStyleBackColor = true;
			this.gbx_attending.Controls.Add(this.rbtn_director);
			this.gbx_attending.Controls.Add(this.rbtn_attending);
			this.gbx_attending.Controls.Add(this.cbbx_attending);
			//
			// FormPrintSettingKensaGraph
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 170);
			this.Controls.Add(this.cbx_print_dupe);
			this.Controls.Add(this.cbx_job_title);
			this.Controls.Add(this.gbx_attending);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_next);
			this.Controls.Add(this.pnl_kn_history);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "FormPrintSettingKensaGraph";
			this.pnl_kn_history.ResumeLayout(false);
			this.gbx_attending.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// 次へ: 選んだ承認者を呼び出し元に返す
		private void btn_next_Click(object sender, EventArgs e)
		{
			SetAttendingSelect();
			DialogResult = DialogResult.OK;
			Close();
		}

		// 役職を印刷するかどうかで、返す承認者を作り直す
		private void cbx_job_title_CheckedChanged(object sender, EventArgs e)
		{
			SetAttendingSelect();
		}

		// 院長から選ぶ (一覧は院長、獣医師の順) ところから始める
		private void FormPrintSettingKensaGraph_Load(object sender, EventArgs e)
		{
			rbtn_director.Checked = true;
			// This guards the empty list, where setting index 0 would throw.
			if (cbbx_attending.Items.Count > 0)
			{
				cbbx_attending.SelectedIndex = 0;
			}
		}

		/// <summary>
		/// 承認者: 選んだ名前。役職を印刷するときは役職を前に付ける (院長の一覧の先頭は院長、その他は担当獣医師、
		/// 担当から選んだときは主治医)。
		/// </summary>
		private void SetAttendingSelect()
		{
			string name = cbbx_attending.Text;
			// An empty name stays empty and gets no title.
			if (cbx_job_title.Checked && name != "")
			{
				// The title index is 1 for the attending radio. For the director radio it is 0 on
				// the first item and 2 on any other, so the fourth item becomes attending_title[2]
				// + " " + name.
				string title = rbtn_attending.Checked ? attending_title[1] : attending_title[cbbx_attending.SelectedIndex == 0 ? 0 : 2];
				name = title + " " + name;
			}
			attending_select = name;
		}

		// 院長: the list offers the director first, then the veterinarians.
		private void rbtn_director_Changed(object sender, EventArgs e)
		{
			if (rbtn_director.Checked)
			{
				setAttendingSelector(cbbx_attending, false);
			}
		}

		// 担当: the list offers the whole staff.
		private void rbtn_attending_Changed(object sender, EventArgs e)
		{
			if (rbtn_attending.Checked)
			{
				setAttendingSelector(cbbx_attending, true);
			}
		}
	}
}
