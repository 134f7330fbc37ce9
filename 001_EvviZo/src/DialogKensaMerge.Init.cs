using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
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

		// 統合先の記録を選び直したら、統合後の値を選んだ記録から作り直す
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
				SelectNextControl(tbx_new_date, true, true, true, true);
			}
		}

		private void tbx_new_date_DoubleClick(object sender, EventArgs e)
		{
			ShowCalendar();
		}

		// 統合先の日付に既に検査の記録があれば知らせる
		private void tbx_new_date_TextChanged(object sender, EventArgs e)
		{
			if (!loaded)
			{
				return;
			}
			string day = Information.IsDate(tbx_new_date.Text) ? Conversions.ToDate(tbx_new_date.Text).ToString("yyyy/MM/dd") : "";
			bool exists = false;
			for (int r = c1fg_kn_datetime.Rows.Fixed; day != "" && r < c1fg_kn_datetime.Rows.Count; r++)
			{
				string date = Conversions.ToString(c1fg_kn_datetime[r, COL_DATE]);
				exists |= Information.IsDate(date) && Conversions.ToDate(date).ToString("yyyy/MM/dd") == day;
			}
			lbl_warn.Text = exists ? "この日付には既に検査の記録があります。" : "";
			lbl_warn.Visible = exists;
		}

		// 記録の選択: 選べるのは MAX_CHECK 件まで。越えた行は選ばずに目立たせ、案内を出す
		private void c1fg_kn_datetime_CellChecked(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			if (e.Col != COL_CHECK || e.Row < c1fg_kn_datetime.Rows.Fixed)
			{
				return;
			}
			bool on = Conversions.ToBoolean(c1fg_kn_datetime[e.Row, COL_CHECK]);
			if (on && checkedRows.Count >= MAX_CHECK)
			{
				c1fg_kn_datetime[e.Row, COL_CHECK] = false;
				maxFocusRow = e.Row;
				pnl_info_maxcheck.Visible = true;
				lbl_inof_maxcheck.Visible = true;
				c1fg_kn_datetime.Invalidate();
				return;
			}
			if (on)
			{
				checkedRows.Add(e.Row);
			}
			else
			{
				checkedRows.Remove(e.Row);
			}
			selectCount = checkedRows.Count;
			cbbx_edit_src.Items.Clear();
			foreach (int row in checkedRows)
			{
				cbbx_edit_src.Items.Add(RecordText(row));
			}
			if (cbbx_edit_src.Items.Count > 0)
			{
				cbbx_edit_src.SelectedIndex = 0;
			}
			RefreshMergeView();
		}

		// 行を二度押すとその記録の選択を切り替える
		private void c1fg_kn_datetime_DoubleClick(object sender, EventArgs e)
		{
			int row = c1fg_kn_datetime.Row;
			if (row < c1fg_kn_datetime.Rows.Fixed || c1fg_kn_datetime.Col == COL_CHECK)
			{
				return;
			}
			c1fg_kn_datetime[row, COL_CHECK] = !Conversions.ToBoolean(c1fg_kn_datetime[row, COL_CHECK]);
			c1fg_kn_datetime_CellChecked(c1fg_kn_datetime, new C1.Win.C1FlexGrid.RowColEventArgs(row, COL_CHECK));
		}

		private void c1fg_kn_datetime_MouseUp(object sender, MouseEventArgs e)
		{
		}

		// 次に押したときは上限の案内と目立たせた行を戻す
		private void c1fg_kn_datetime_MouseDown(object sender, MouseEventArgs e)
		{
			if (maxFocusRow == -1)
			{
				return;
			}
			maxFocusRow = -1;
			pnl_info_maxcheck.Visible = false;
			lbl_inof_maxcheck.Visible = false;
			c1fg_kn_datetime.Invalidate();
		}

		private void btn_new_date_Click(object sender, EventArgs e)
		{
			ShowCalendar();
		}

		/// <summary>
		/// 統合: 選んだ記録の値を一つの記録にまとめる。新しい日付なら選んだ記録を新しい日付の記録に、
		/// 選んだ記録へなら他の記録の値をその記録へ入れ、まとめた他の記録は消す。
		/// </summary>
		private void btn_merge_Click(object sender, EventArgs e)
		{
			string message = "";
			if (checkedRows.Count < 2)
			{
				message = "統合する記録を2件選んでください。";
			}
			else if (rbtn_new.Checked && !Information.IsDate(tbx_new_date.Text))
			{
				message = "統合した記録の日付を入力してください。";
			}
			else if (rbtn_edit.Checked && cbbx_edit_src.SelectedIndex < 0)
			{
				message = "統合先の記録を選んでください。";
			}
			if (message != "")
			{
				MessageBox.Show(message, "検査の統合", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			try
			{
				SaveMerge();
				mergeDone = true;
				DialogResult = DialogResult.OK;
				Close();
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "検査の統合", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
		}

		private void btn_new_date_today_Click(object sender, EventArgs e)
		{
			tbx_new_date.Text = DateTime.Today.ToString("yyyy/MM/dd");
		}

		private void DialogKensaMerge_Shown(object sender, EventArgs e)
		{
			c1fg_kn_datetime.Focus();
		}

		// 一度に統合できる記録の数
		private const int MAX_CHECK = 2;

		// 記録の一覧の列: 選択、検査日、時刻、記録の番号 (隠す)
		private const int COL_CHECK = 0;
		private const int COL_DATE = 1;
		private const int COL_TIME = 2;
		private const int COL_ID = 3;

		// 記録 (dtKensaData) の検査日・時刻・番号の列。その他の列のうち基準値マスタに範囲のあるものが検査項目
		private const string DATA_DATE = "kensa_date";
		private const string DATA_TIME = "kensa_time";
		private const string DATA_ID = "kensa_id";
		private const string MASTER_KBN = "hoken_kbn";

		// 統合した値: 項目の名前と値
		internal Dictionary<string, string> mergedValues = new Dictionary<string, string>();

		// Lists the formats, fills the records, starts accepting changes and styles both grids in the karte's colours.
		private void SetupDialog()
		{
			c1fg_kn_datetime.Styles.Add(maxFocusStyleName).BackColor = Color.Pink;
			pnl_info_maxcheck.Visible = false;
			lbl_inof_maxcheck.Visible = false;
			lbl_inof_maxcheck.Text = "統合できるのは" + Conversions.ToString(MAX_CHECK) + "件までです。";
			lbl_warn.Visible = false;
			cbbx_format.Items.Clear();
			if (dtKensaMaster != null && dtKensaMaster.Columns.Contains(MASTER_KBN))
			{
				foreach (DataRow row in dtKensaMaster.Rows)
				{
					cbbx_format.Items.Add(Conversions.ToString(row[MASTER_KBN]));
				}
			}
			if (cbbx_format.Items.Count > 0)
			{
				cbbx_format.SelectedIndex = 0;
			}
			LoadFormat();
			rbtn_new.Checked = true;
			SetMergeTarget();
			RefreshMergeView();
			loaded = true;
			SetGridStyle(c1fg_kn_datetime);
			SetGridStyle(c1fg_kn_merge);
		}

		// The records of the pet (of the chosen format where the records say theirs), one row each, none checked.
		private void LoadFormat()
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = c1fg_kn_datetime;
			grid.Rows.Count = 1;
			grid.Rows.Fixed = 1;
			grid.Cols.Count = 4;
			grid.Cols.Fixed = 0;
			grid.Cols[COL_CHECK].DataType = typeof(bool);
			grid[0, COL_CHECK] = "";
			grid[0, COL_DATE] = "検査日";
			grid[0, COL_TIME] = "時刻";
			grid.Cols[COL_ID].Visible = false;
			grid.Cols[COL_DATE].AllowEditing = false;
			grid.Cols[COL_TIME].AllowEditing = false;
			checkedRows.Clear();
			selectCount = 0;
			maxFocusRow = -1;
			cbbx_edit_src.Items.Clear();
			if (dtKensaData == null)
			{
				return;
			}
			foreach (DataRow row in dtKensaData.Rows)
			{
				if (cbbx_format.SelectedIndex >= 0 && dtKensaData.Columns.Contains(MASTER_KBN) && Conversions.ToString(row[MASTER_KBN]) != cbbx_format.Text)
				{
					continue;
				}
				int r = grid.Rows.Count;
				grid.Rows.Count = r + 1;
				grid[r, COL_CHECK] = false;
				grid[r, COL_DATE] = DataText(row, DATA_DATE);
				grid[r, COL_TIME] = DataText(row, DATA_TIME);
				grid[r, COL_ID] = DataText(row, DATA_ID);
			}
		}

		/// <summary>
		/// The merged values: for each item of the master, the value of the record merged into (the chosen record,
		/// or the latest checked for a new date) and, where it has none, of the other checked records. A value
		/// above or below the master's range is shown red or blue.
		/// </summary>
		private void RefreshMergeView()
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = c1fg_kn_merge;
			grid.Rows.Count = 1;
			grid.Rows.Fixed = 1;
			grid.Cols.Count = 3;
			grid.Cols.Fixed = 0;
			grid[0, 0] = "項目";
			grid[0, 1] = "統合後";
			grid[0, 2] = "検査日";
			grid.AllowEditing = false;
			mergedValues.Clear();
			List<DataRow> records = CheckedRecords();
			int kbn = cbbx_format.SelectedIndex >= 0 && Versioned.IsNumeric(cbbx_format.Text) ? Conversions.ToInteger(cbbx_format.Text) : -1;
			foreach (string item in ItemNames())
			{
				string value = "";
				string date = "";
				foreach (DataRow record in records)
				{
					string v = DataText(record, item);
					if (v != "")
					{
						value = v;
						date = DataText(record, DATA_DATE);
						break;
					}
				}
				mergedValues[item] = value;
				int r = grid.Rows.Count;
				grid.Rows.Count = r + 1;
				grid[r, 0] = item;
				grid[r, 1] = value;
				grid[r, 2] = date;
				int range = kbn == -1 ? 0 : CompareRange(value, kbn, item);
				if (range != 0)
				{
					C1.Win.C1FlexGrid.CellStyle style = grid.Styles.Add(range > 0 ? "High" : "Low");
					style.ForeColor = range > 0 ? Color.Red : Color.Blue;
					grid.SetCellStyle(r, 1, style);
				}
			}
		}

		// 統合先を新しい日付にするか、選んだ記録にするか
		private void SetMergeTarget()
		{
			bool is_new = rbtn_new.Checked;
			tbx_new_date.Enabled = is_new;
			btn_new_date.Enabled = is_new;
			btn_new_date_today.Enabled = is_new;
			cbbx_edit_src.Enabled = !is_new;
			if (loaded)
			{
				RefreshMergeView();
			}
		}

		// 検査項目: 基準値マスタの上限の列 (項目名 + _max_male_dbl) の項目名
		private List<string> ItemNames()
		{
			List<string> names = new List<string>();
			if (dtKensaMaster == null)
			{
				return names;
			}
			foreach (DataColumn column in dtKensaMaster.Columns)
			{
				if (column.ColumnName.EndsWith("_max_male_dbl"))
				{
					names.Add(column.ColumnName.Substring(0, column.ColumnName.Length - "_max_male_dbl".Length));
				}
			}
			return names;
		}

		// 選んだ記録 (統合先を先頭に、他は新しく選んだものから)
		private List<DataRow> CheckedRecords()
		{
			List<DataRow> records = new List<DataRow>();
			List<int> rows = new List<int>(checkedRows);
			rows.Reverse();
			if (rbtn_edit.Checked && cbbx_edit_src.SelectedIndex >= 0 && cbbx_edit_src.SelectedIndex < checkedRows.Count)
			{
				int target = checkedRows[cbbx_edit_src.SelectedIndex];
				rows.Remove(target);
				rows.Insert(0, target);
			}
			foreach (int row in rows)
			{
				DataRow record = FindRecord(Conversions.ToString(c1fg_kn_datetime[row, COL_ID]));
				if (record != null)
				{
					records.Add(record);
				}
			}
			return records;
		}

		private DataRow FindRecord(string id)
		{
			if (dtKensaData == null || !dtKensaData.Columns.Contains(DATA_ID))
			{
				return null;
			}
			foreach (DataRow row in dtKensaData.Rows)
			{
				if (DataText(row, DATA_ID) == id)
				{
					return row;
				}
			}
			return null;
		}

		private string RecordText(int row)
		{
			return (Conversions.ToString(c1fg_kn_datetime[row, COL_DATE]) + " " + Conversions.ToString(c1fg_kn_datetime[row, COL_TIME])).Trim();
		}

		private static string DataText(DataRow row, string column)
		{
			if (!row.Table.Columns.Contains(column) || Information.IsDBNull(row[column]))
			{
				return "";
			}
			return Conversions.ToString(row[column]);
		}

		private void ShowCalendar()
		{
			TextBox tbx = tbx_new_date;
			FormCalendar frm = new FormCalendar(btn_new_date.PointToScreen(new Point(0, btn_new_date.Height)), ref tbx);
			frm.ShowDialog(this);
		}

		/// <summary>
		/// 統合した値を検査結果の表 (w.ac.TBL_BLOOD_EXAM_DATA) に書く: 統合先の記録 (新しい日付なら選んだ最初の記録を
		/// その日付にしたもの) に値を入れ、まとめた他の記録を消す。値はすべてパラメータで渡す。
		/// </summary>
		private void SaveMerge()
		{
			List<DataRow> records = CheckedRecords();
			string table = global::w.ac.TBL_BLOOD_EXAM_DATA;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.Q))
			{
				connection.Open();
				System.Data.SqlClient.SqlTransaction transaction = connection.BeginTransaction();
				System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
				command.Transaction = transaction;
				List<string> sets = new List<string>();
				int n = 0;
				foreach (KeyValuePair<string, string> item in mergedValues)
				{
					if (!dtKensaData.Columns.Contains(item.Key))
					{
						continue;
					}
					sets.Add(item.Key + " = @v" + Conversions.ToString(n));
					command.Parameters.AddWithValue("@v" + Conversions.ToString(n), item.Value);
					n++;
				}
				if (rbtn_new.Checked)
				{
					sets.Add(DATA_DATE + " = @date");
					command.Parameters.AddWithValue("@date", Conversions.ToDate(tbx_new_date.Text).ToString("yyyy/MM/dd"));
				}
				command.CommandText = "UPDATE " + table + " SET " + string.Join(", ", sets.ToArray()) + " WHERE " + DATA_ID + " = @id";
				command.Parameters.AddWithValue("@id", DataText(records[0], DATA_ID));
				command.ExecuteNonQuery();
				for (int i = 1; i < records.Count; i++)
				{
					System.Data.SqlClient.SqlCommand delete = connection.CreateCommand();
					delete.Transaction = transaction;
					delete.CommandText = "DELETE FROM " + table + " WHERE " + DATA_ID + " = @id";
					delete.Parameters.AddWithValue("@id", DataText(records[i], DATA_ID));
					delete.ExecuteNonQuery();
				}
				transaction.Commit();
			}
		}
	}
}
