/*
 * Lays out the merge dialog and handles its inputs. The two radio buttons go through
 * SetMergeTarget to switch between two ways of choosing the target: entering a new date (text box,
 * calendar button and today button) or picking a source record from the drop-down. Ticking rows in
 * the date grid keeps checkedRows and selectCount in step and then refreshes the merge view. The
 * calendar writes straight into the date text box.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogKensaMerge
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.rbtn_new = new RadioButton();
			this.rbtn_edit = new RadioButton();
			this.Label2 = new Label();
			this.GroupBox1 = new GroupBox();
			this.Label34 = new Label();
			this.c1fg_kn_merge = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.cbbx_edit_src = new ComboBox();
			this.tbx_new_date = new TextBox();
			this.c1fg_kn_datetime = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.btn_new_date = new Button();
			this.Label1 = new Label();
			this.btn_merge = new Button();
			this.btn_cancel = new Button();
			this.cbbx_format = new ComboBox();
			this.pnl_info_maxcheck = new Panel();
			this.lbl_inof_maxcheck = new Label();
			this.GroupBox2 = new GroupBox();
			this.btn_new_date_today = new Button();
			this.lbl_warn = new Label();
			this.GroupBox1.SuspendLayout();
			this.pnl_info_maxcheck.SuspendLayout();
			this.GroupBox2.SuspendLayout();
			this.SuspendLayout();
			//
			// rbtn_new
			//
			this.rbtn_new.Location = new System.Drawing.Point(12, 12);
			this.rbtn_new.Name = "rbtn_new";
			this.rbtn_new.Text = "新しい日付で統合";
			this.rbtn_new.Size = new System.Drawing.Size(120, 20);
			this.rbtn_new.TabIndex = 0;
			this.rbtn_new.UseVisualStyleBackColor = true;
			//
			// rbtn_edit
			//
			this.rbtn_edit.Location = new System.Drawing.Point(138, 12);
			this.rbtn_edit.Name = "rbtn_edit";
			this.rbtn_edit.Text = "選んだ記録へ統合";
			this.rbtn_edit.Size = new System.Drawing.Size(120, 20);
			this.rbtn_edit.TabIndex = 1;
			this.rbtn_edit.UseVisualStyleBackColor = true;
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(264, 12);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(370, 12);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(200, 120);
			this.GroupBox1.TabStop = false;
			//
			// Label34
			//
			this.Label34.Location = new System.Drawing.Point(576, 12);
			this.Label34.Name = "Label34";
			this.Label34.Size = new System.Drawing.Size(100, 20);
			//
			// c1fg_kn_merge
			//
			this.c1fg_kn_merge.Location = new System.Drawing.Point(12, 138);
			this.c1fg_kn_merge.Name = "c1fg_kn_merge";
			this.c1fg_kn_merge.Size = new System.Drawing.Size(400, 200);
			this.c1fg_kn_merge.TabIndex = 5;
			//
			// cbbx_edit_src
			//
			this.cbbx_edit_src.Location = new System.Drawing.Point(418, 138);
			this.cbbx_edit_src.Name = "cbbx_edit_src";
			this.cbbx_edit_src.Size = new System.Drawing.Size(160, 23);
			this.cbbx_edit_src.TabIndex = 6;
			//
			// tbx_new_date
			//
			this.tbx_new_date.Location = new System.Drawing.Point(584, 138);
			this.tbx_new_date.Name = "tbx_new_date";
			this.tbx_new_date.Size = new System.Drawing.Size(160, 23);
			this.tbx_new_date.TabIndex = 7;
			//
			// c1fg_kn_datetime
			//
			this.c1fg_kn_datetime.Location = new System.Drawing.Point(12, 344);
			this.c1fg_kn_datetime.Name = "c1fg_kn_datetime";
			this.c1fg_kn_datetime.Size = new System.Drawing.Size(400, 200);
			this.c1fg_kn_datetime.TabIndex = 8;
			//
			// btn_new_date
			//
			this.btn_new_date.Location = new System.Drawing.Point(418, 344);
			this.btn_new_date.Name = "btn_new_date";
			this.btn_new_date.Text = "日付";
			this.btn_new_date.Size = new System.Drawing.Size(88, 28);
			this.btn_new_date.TabIndex = 9;
			this.btn_new_date.UseVisualStyleBackColor = true;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(512, 344);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// btn_merge
			//
			this.btn_merge.Location = new System.Drawing.Point(618, 344);
			this.btn_merge.Name = "btn_merge";
			this.btn_merge.Text = "統合";
			this.btn_merge.Size = new System.Drawing.Size(88, 28);
			this.btn_merge.TabIndex = 11;
			this.btn_merge.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(712, 344);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 12;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// cbbx_format
			//
			this.cbbx_format.Location = new System.Drawing.Point(12, 550);
			this.cbbx_format.Name = "cbbx_format";
			this.cbbx_format.Size = new System.Drawing.Size(160, 23);
			this.cbbx_format.TabIndex = 13;
			//
			// pnl_info_maxcheck
			//
			this.pnl_info_maxcheck.Location = new System.Drawing.Point(178, 550);
			this.pnl_info_maxcheck.Name = "pnl_info_maxcheck";
			this.pnl_info_maxcheck.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_inof_maxcheck
			//
			this.lbl_inof_maxcheck.Location = new System.Drawing.Point(384, 550);
			this.lbl_inof_maxcheck.Name = "lbl_inof_maxcheck";
			this.lbl_inof_maxcheck.Size = new System.Drawing.Size(100, 20);
			//
			// GroupBox2
			//
			this.GroupBox2.Location = new System.Drawing.Point(490, 550);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Size = new System.Drawing.Size(200, 120);
			this.GroupBox2.TabStop = false;
			//
			// btn_new_date_today
			//
			this.btn_new_date_today.Location = new System.Drawing.Point(696, 550);
			this.btn_new_date_today.Name = "btn_new_date_today";
			this.btn_new_date_today.Text = "今日";
			this.btn_new_date_today.Size = new System.Drawing.Size(88, 28);
			this.btn_new_date_today.TabIndex = 17;
			this.btn_new_date_today.UseVisualStyleBackColor = true;
			//
			// lbl_warn
			//
			this.lbl_warn.Location = new System.Drawing.Point(12, 676);
			this.lbl_warn.Name = "lbl_warn";
			this.lbl_warn.Size = new System.Drawing.Size(100, 20);
			//
			// DialogKensaMerge
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 708);
			this.Controls.Add(this.lbl_warn);
			this.Controls.Add(this.btn_new_date_today);
			this.Controls.Add(this.GroupBox2);
			this.Controls.Add(this.lbl_inof_maxcheck);
			this.Controls.Add(this.pnl_info_maxcheck);
			this.Controls.Add(this.cbbx_format);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_merge);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.btn_new_date);
			this.Controls.Add(this.c1fg_kn_datetime);
			this.Controls.Add(this.tbx_new_date);
			this.Controls.Add(this.cbbx_edit_src);
			this.Controls.Add(this.c1fg_kn_merge);
			this.Controls.Add(this.Label34);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.rbtn_edit);
			this.Controls.Add(this.rbtn_new);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogKensaMerge";
			this.GroupBox1.ResumeLayout(false);
			this.pnl_info_maxcheck.ResumeLayout(false);
			this.GroupBox2.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void rbtn_new_CheckedChanged(object sender, EventArgs e)
		{
			SetMergeTarget();
		}

		private void rbtn_edit_CheckedChanged(object sender, EventArgs e)
		{
			SetMergeTarget();
		}

		private void cbbx_edit_src_DropDownClosed(object sender, EventArgs e)
		{
			RefreshMergeView();
		}

		// 入る前の日付を覚えておく (読めない日付は Leave でこれに戻す)
		private void tbx_new_date_Enter(object sender, EventArgs e)
		{
			prevDateText = tbx_new_date.Text;
		}

		private void tbx_new_date_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				// Handled stops the Enter key from reaching the text box. Focus then moves forward
				// to the next tab stop, wrapping past the last one.
				SelectNextControl(tbx_new_date, true, true, true, true);
			}
		}

		private void tbx_new_date_DoubleClick(object sender, EventArgs e)
		{
			ShowCalendar();
		}

		private void tbx_new_date_TextChanged(object sender, EventArgs e)
		{
		}

		// 選んだ記録の行を覚えておく
		private void c1fg_kn_datetime_CellChecked(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			// The ticked cell's value is read as a boolean: a tick adds the row and an untick
			// removes it. selectCount is re-read from the list after each change.
			if (Conversions.ToBoolean(c1fg_kn_datetime[e.Row, e.Col]))
			{
				checkedRows.Add(e.Row);
			}
			else
			{
				checkedRows.Remove(e.Row);
			}
			selectCount = checkedRows.Count;
			RefreshMergeView();
		}

		private void c1fg_kn_datetime_DoubleClick(object sender, EventArgs e)
		{
		}

		private void c1fg_kn_datetime_MouseUp(object sender, MouseEventArgs e)
		{
		}

		private void c1fg_kn_datetime_MouseDown(object sender, MouseEventArgs e)
		{
		}

		private void btn_new_date_Click(object sender, EventArgs e)
		{
			ShowCalendar();
		}

		private void btn_merge_Click(object sender, EventArgs e)
		{
		}

		private void btn_new_date_today_Click(object sender, EventArgs e)
		{
			// The "/" in the custom format is the current culture's date separator, not always a
			// literal slash.
			tbx_new_date.Text = DateTime.Today.ToString("yyyy/MM/dd");
		}

		private void DialogKensaMerge_Shown(object sender, EventArgs e)
		{
			c1fg_kn_datetime.Focus();
		}

		// 両方の一覧をカルテの色にする
		private void SetupDialog()
		{
			SetGridStyle(c1fg_kn_datetime);
			SetGridStyle(c1fg_kn_merge);
			// loaded is set only after both grids are styled.
			loaded = true;
		}

		private void LoadFormat()
		{
		}

		private void RefreshMergeView()
		{
		}

		// 統合先を新しい日付にするか、選んだ記録にするか
		private void SetMergeTarget()
		{
			// The new-date controls and the source drop-down are enabled as exact opposites, so
			// only one way of choosing the target can be edited at a time.
			bool is_new = rbtn_new.Checked;
			tbx_new_date.Enabled = is_new;
			btn_new_date.Enabled = is_new;
			btn_new_date_today.Enabled = is_new;
			cbbx_edit_src.Enabled = !is_new;
		}

		private void ShowCalendar()
		{
			TextBox tbx = tbx_new_date;
			// The screen point is the bottom-left corner of the date button, so the calendar opens
			// just below it. The calendar is handed the date text box itself.
			FormCalendar frm = new FormCalendar(btn_new_date.PointToScreen(new Point(0, btn_new_date.Height)), ref tbx);
			frm.ShowDialog(this);
		}
	}
}
