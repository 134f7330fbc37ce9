/*
 * Dialog that adds or edits one medicine record with a date and a next date. The two constructors
 * share Init, then set the mode, the date and the consult date; the Load handler copies those
 * fields into the controls. The medicine box fills from the master table on first drop-down, and
 * picking a medicine sets the next date through JumpNextDate. Add and edit both pass through
 * StoreInput, set a result flag and close, and the caller then reads the fields.
 */
using Microsoft.VisualBasic;
using System;
using System.Windows.Forms;
using Calender;
using Microsoft.VisualBasic.CompilerServices;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogNomiAddEdit
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Label4 = new Label();
			this.lbl_date = new Label();
			this.tbx_next_date = new TextBox();
			this.Label9 = new Label();
			this.btn_add = new Button();
			this.btn_cancel = new Button();
			this.cbbx_medicine_name = new ComboBox();
			this.LabelEx8 = new LabelEx();
			this.LabelEx7 = new LabelEx();
			this.lbl_nomi_name_last = new LabelEx();
			this.lbl_nomi_name_secondlast = new LabelEx();
			this.LabelEx1 = new LabelEx();
			this.Panel1 = new Panel();
			this.lbl_nomi_date_secondlast = new LabelEx();
			this.lbl_nomi_nextdate_secondlast = new LabelEx();
			this.lbl_nomi_nextdate_last = new LabelEx();
			this.lbl_nomi_date_last = new LabelEx();
			this.LabelEx3 = new LabelEx();
			this.LabelEx2 = new LabelEx();
			this.Label2 = new Label();
			this.Label1 = new Label();
			this.Label3 = new Label();
			this.pkscal = new Peaks_Calendar7();
			this.btn_edit = new Button();
			this.lbl_jump_1year = new LabelEx();
			this.lbl_jump_6month = new LabelEx();
			this.lbl_jump_3month = new LabelEx();
			this.lbl_jump_1month = new LabelEx();
			this.lbl_jump_2month = new LabelEx();
			this.lbl_jump_4month = new LabelEx();
			this.lbl_jump_5month = new LabelEx();
			this.lbl_jump_8month = new LabelEx();
			this.lbl_jump_10month = new LabelEx();
			this.lbl_consulte_date = new Label();
			this.btn_set_consult_date = new Button();
			this.Panel2 = new Panel();
			this.lbl_DEBUG = new Label();
			this.m_customer_button = new LabelEx();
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
			// lbl_date
			//
			this.lbl_date.Location = new System.Drawing.Point(118, 12);
			this.lbl_date.Name = "lbl_date";
			this.lbl_date.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_next_date
			//
			this.tbx_next_date.Location = new System.Drawing.Point(224, 12);
			this.tbx_next_date.Name = "tbx_next_date";
			this.tbx_next_date.Size = new System.Drawing.Size(160, 23);
			this.tbx_next_date.TabIndex = 2;
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(390, 12);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(496, 12);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 4;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(590, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 5;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// cbbx_medicine_name
			//
			this.cbbx_medicine_name.Location = new System.Drawing.Point(12, 46);
			this.cbbx_medicine_name.Name = "cbbx_medicine_name";
			this.cbbx_medicine_name.Size = new System.Drawing.Size(160, 23);
			this.cbbx_medicine_name.TabIndex = 6;
			//
			// LabelEx8
			//
			this.LabelEx8.Location = new System.Drawing.Point(178, 46);
			this.LabelEx8.Name = "LabelEx8";
			this.LabelEx8.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx7
			//
			this.LabelEx7.Location = new System.Drawing.Point(284, 46);
			this.LabelEx7.Name = "LabelEx7";
			this.LabelEx7.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_nomi_name_last
			//
			this.lbl_nomi_name_last.Location = new System.Drawing.Point(390, 46);
			this.lbl_nomi_name_last.Name = "lbl_nomi_name_last";
			this.lbl_nomi_name_last.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_nomi_name_secondlast
			//
			this.lbl_nomi_name_secondlast.Location = new System.Drawing.Point(496, 46);
			this.lbl_nomi_name_secondlast.Name = "lbl_nomi_name_secondlast";
			this.lbl_nomi_name_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx1
			//
			this.LabelEx1.Location = new System.Drawing.Point(602, 46);
			this.LabelEx1.Name = "LabelEx1";
			this.LabelEx1.Size = new System.Drawing.Size(100, 20);
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 75);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_nomi_date_secondlast
			//
			this.lbl_nomi_date_secondlast.Location = new System.Drawing.Point(218, 75);
			this.lbl_nomi_date_secondlast.Name = "lbl_nomi_date_secondlast";
			this.lbl_nomi_date_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_nomi_nextdate_secondlast
			//
			this.lbl_nomi_nextdate_secondlast.Location = new System.Drawing.Point(324, 75);
			this.lbl_nomi_nextdate_secondlast.Name = "lbl_nomi_nextdate_secondlast";
			this.lbl_nomi_nextdate_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_nomi_nextdate_last
			//
			this.lbl_nomi_nextdate_last.Location = new System.Drawing.Point(430, 75);
			this.lbl_nomi_nextdate_last.Name = "lbl_nomi_nextdate_last";
			this.lbl_nomi_nextdate_last.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_nomi_date_last
			//
			this.lbl_nomi_date_last.Location = new System.Drawing.Point(536, 75);
			this.lbl_nomi_date_last.Name = "lbl_nomi_date_last";
			this.lbl_nomi_date_last.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx3
			//
			this.LabelEx3.Location = new System.Drawing.Point(642, 75);
			this.LabelEx3.Name = "LabelEx3";
			this.LabelEx3.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx2
			//
			this.LabelEx2.Location = new System.Drawing.Point(12, 201);
			this.LabelEx2.Name = "LabelEx2";
			this.LabelEx2.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(118, 201);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(224, 201);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(330, 201);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// pkscal
			//
			this.pkscal.Location = new System.Drawing.Point(436, 201);
			this.pkscal.Name = "pkscal";
			this.pkscal.Size = new System.Drawing.Size(230, 180);
			this.pkscal.TabIndex = 22;
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(672, 201);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 23;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// lbl_jump_1year
			//
			this.lbl_jump_1year.Location = new System.Drawing.Point(12, 387);
			this.lbl_jump_1year.Name = "lbl_jump_1year";
			this.lbl_jump_1year.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_6month
			//
			this.lbl_jump_6month.Location = new System.Drawing.Point(118, 387);
			this.lbl_jump_6month.Name = "lbl_jump_6month";
			this.lbl_jump_6month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_3month
			//
			this.lbl_jump_3month.Location = new System.Drawing.Point(224, 387);
			this.lbl_jump_3month.Name = "lbl_jump_3month";
			this.lbl_jump_3month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_1month
			//
			this.lbl_jump_1month.Location = new System.Drawing.Point(330, 387);
			this.lbl_jump_1month.Name = "lbl_jump_1month";
			this.lbl_jump_1month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_2month
			//
			this.lbl_jump_2month.Location = new System.Drawing.Point(436, 387);
			this.lbl_jump_2month.Name = "lbl_jump_2month";
			this.lbl_jump_2month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_4month
			//
			this.lbl_jump_4month.Location = new System.Drawing.Point(542, 387);
			this.lbl_jump_4month.Name = "lbl_jump_4month";
			this.lbl_jump_4month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_5month
			//
			this.lbl_jump_5month.Location = new System.Drawing.Point(648, 387);
			this.lbl_jump_5month.Name = "lbl_jump_5month";
			this.lbl_jump_5month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_8month
			//
			this.lbl_jump_8month.Location = new System.Drawing.Point(12, 413);
			this.lbl_jump_8month.Name = "lbl_jump_8month";
			this.lbl_jump_8month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_jump_10month
			//
			this.lbl_jump_10month.Location = new System.Drawing.Point(118, 413);
			this.lbl_jump_10month.Name = "lbl_jump_10month";
			this.lbl_jump_10month.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_consulte_date
			//
			this.lbl_consulte_date.Location = new System.Drawing.Point(224, 413);
			this.lbl_consulte_date.Name = "lbl_consulte_date";
			this.lbl_consulte_date.Size = new System.Drawing.Size(100, 20);
			//
			// btn_set_consult_date
			//
			this.btn_set_consult_date.Location = new System.Drawing.Point(330, 413);
			this.btn_set_consult_date.Name = "btn_set_consult_date";
			this.btn_set_consult_date.Size = new System.Drawing.Size(88, 28);
			this.btn_set_consult_date.TabIndex = 34;
			this.btn_set_consult_date.Text = "設定";
			this.btn_set_consult_date.UseVisualStyleBackColor = true;
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(424, 413);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_DEBUG
			//
			this.lbl_DEBUG.Location = new System.Drawing.Point(630, 413);
			this.lbl_DEBUG.Name = "lbl_DEBUG";
			this.lbl_DEBUG.Size = new System.Drawing.Size(100, 20);
			//
			// m_customer_button
			//
			this.m_customer_button.Location = new System.Drawing.Point(12, 539);
			this.m_customer_button.Name = "m_customer_button";
			this.m_customer_button.Size = new System.Drawing.Size(100, 20);
			//
			// DialogNomiAddEdit
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 571);
			this.Controls.Add(this.m_customer_button);
			this.Controls.Add(this.lbl_DEBUG);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.btn_set_consult_date);
			this.Controls.Add(this.lbl_consulte_date);
			this.Controls.Add(this.lbl_jump_10month);
			this.Controls.Add(this.lbl_jump_8month);
			this.Controls.Add(this.lbl_jump_5month);
			this.Controls.Add(this.lbl_jump_4month);
			this.Controls.Add(this.lbl_jump_2month);
			this.Controls.Add(this.lbl_jump_1month);
			this.Controls.Add(this.lbl_jump_3month);
			this.Controls.Add(this.lbl_jump_6month);
			this.Controls.Add(this.lbl_jump_1year);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.pkscal);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.LabelEx2);
			this.Controls.Add(this.LabelEx3);
			this.Controls.Add(this.lbl_nomi_date_last);
			this.Controls.Add(this.lbl_nomi_nextdate_last);
			this.Controls.Add(this.lbl_nomi_nextdate_secondlast);
			this.Controls.Add(this.lbl_nomi_date_secondlast);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.LabelEx1);
			this.Controls.Add(this.lbl_nomi_name_secondlast);
			this.Controls.Add(this.lbl_nomi_name_last);
			this.Controls.Add(this.LabelEx7);
			this.Controls.Add(this.LabelEx8);
			this.Controls.Add(this.cbbx_medicine_name);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.tbx_next_date);
			this.Controls.Add(this.lbl_date);
			this.Controls.Add(this.Label4);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogNomiAddEdit";
			this.Panel1.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		/// <summary>
		/// A blank next date is left blank; text that does not parse goes back to what it held on
		/// Enter; a valid date is rewritten as yyyy/MM/dd, which pads a one-digit month or day.
		/// </summary>
		private void tbx_next_date_Leave(object sender, EventArgs e)
		{
			if (tbx_next_date.Text.Trim().Length == 0)
			{
				return;
			}
			if (!Information.IsDate(tbx_next_date.Text))
			{
				tbx_next_date.Text = m_prev_text;
				return;
			}
			tbx_next_date.Text = Conversions.ToDate(tbx_next_date.Text).ToString("yyyy/MM/dd");
		}

		private void tbx_next_date_Enter(object sender, EventArgs e)
		{
			// m_prev_text is shared with the medicine box's Enter handler, but only this box's
			// Leave restores from it.
			m_prev_text = tbx_next_date.Text;
		}

		private void btn_add_Click(object sender, EventArgs e)
		{
			// On failed input the dialog stays open and neither result flag changes.
			if (!StoreInput())
			{
				return;
			}
			is_registered = true;
			Close();
		}

		private void cbbx_medicine_name_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Enter)
			{
				// Enter moves focus to the next tab stop, wrapping past the last control.
				SelectNextControl(cbbx_medicine_name, true, true, true, true);
			}
		}

		private void cbbx_medicine_name_TextChanged(object sender, EventArgs e)
		{
			// 追加・編集は薬の名前があるときだけ
			btn_add.Enabled = cbbx_medicine_name.Text.Trim().Length > 0;
			// Edit follows add, so neither can be used while the medicine name is blank.
			btn_edit.Enabled = btn_add.Enabled;
		}

		private void cbbx_medicine_name_DropDownClosed(object sender, EventArgs e)
		{
			ApplyMedicine();
		}

		private void cbbx_medicine_name_DropDown(object sender, EventArgs e)
		{
			// The master is read only while the list is empty; after a failed read the list stays
			// empty and the next drop-down tries again.
			if (cbbx_medicine_name.Items.Count == 0)
			{
				ListMedicines();
			}
		}

		private void cbbx_medicine_name_SelectedIndexChanged(object sender, EventArgs e)
		{
			// 一覧を開いている間の選択は閉じたとき (DropDownClosed) に反映する
			if (!cbbx_medicine_name.DroppedDown)
			{
				ApplyMedicine();
			}
		}

		private void cbbx_medicine_name_Leave(object sender, EventArgs e)
		{
			cbbx_medicine_name.Text = cbbx_medicine_name.Text.Trim();
		}

		private void cbbx_medicine_name_Enter(object sender, EventArgs e)
		{
			m_prev_text = cbbx_medicine_name.Text;
		}

		private void pkscal_DateChanged(object sender, EventArgs e)
		{
			// A day picked on the calendar replaces the record date, which JumpNextDate and
			// StoreInput read from this label.
			lbl_date.Text = pkscal.SelectedDay;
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

		private void lbl_jump_1year_Click(object sender, EventArgs e)
		{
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

		private void lbl_jump_8month_Click(object sender, EventArgs e)
		{
			JumpNextDate(8);
		}

		private void lbl_jump_10month_Click(object sender, EventArgs e)
		{
			JumpNextDate(10);
		}

		private void set_consult_date_Click(object sender, EventArgs e)
		{
			// Does nothing in edit mode, where the consult date is empty.
			if (Information.IsDate(m_consult_date))
			{
				lbl_date.Text = Conversions.ToDate(m_consult_date).ToString("yyyy/MM/dd");
			}
		}

		/// <summary>
		/// New flea record for the pet on the given day (the karte's consultation day).
		/// </summary>
		internal DialogNomiAddEdit(w.PetRecord pet, string consult_date, bool list_mode)
		{
			Init(pet, list_mode);
			m_consult_date = consult_date;
			if (Information.IsDate(consult_date))
			{
				// A parseable consult date becomes the record date in yyyy/MM/dd form; otherwise
				// today's date is used.
				nomi_date = Conversions.ToDate(consult_date).ToString("yyyy/MM/dd");
			}
			else
			{
				nomi_date = DateAndTime.Today.ToString("yyyy/MM/dd");
			}
			m_mode = 0;
		}

		/// <summary>
		/// Edit of a saved flea record: row is its TBL_NOMI row, as FormConsultHistory reads it.
		/// </summary>
		internal DialogNomiAddEdit(w.PetRecord pet, DataRow row, bool list_mode)
		{
			Init(pet, list_mode);
			// The row's table and position are kept, and its first column is read as the record
			// id.
			m_table = row.Table;
			m_index = row.Table.Rows.IndexOf(row);
			nomi_id = Conversions.ToInteger(row[0]);
			m_consult_date = "";
			m_mode = 1;
		}

		private void Init(w.PetRecord pet, bool list_mode)
		{
			// Maps a medicine box index to the row index in m_medicines; ListMedicines rebuilds
			// it.
			m_id_map = new Dictionary<int, int>();
			is_registered = false;
			is_edited = false;
			nomi_date = "";
			nomi_name = "";
			nomi_date_next = "";
			m_prev_text = "";
			m_flag = list_mode;
			// Fields are reset before the controls are built, and the Load handler is attached
			// last, so values the constructors set after Init reach the controls when the form is
			// shown.
			InitializeComponent();
			m_combo_helper = pet;
			Load += DialogNomiAddEdit_Load;
		}

		private void DialogNomiAddEdit_Load(object sender, EventArgs e)
		{
			btn_add.Visible = m_mode == 0;
			btn_edit.Visible = m_mode == 1;
			// In edit mode these fields still hold the empty values from Init.
			lbl_date.Text = nomi_date;
			cbbx_medicine_name.Text = nomi_name;
			tbx_next_date.Text = nomi_date_next;
			btn_set_consult_date.Enabled = Information.IsDate(m_consult_date);
		}

		/// <summary>
		/// The next date is the flea date plus the given months.
		/// </summary>
		private void JumpNextDate(int months)
		{
			// Without a valid record date the next date is left unchanged.
			if (!Information.IsDate(lbl_date.Text))
			{
				return;
			}
			// AddMonths keeps the day but clamps to the month's end, so the 31st plus one month
			// gives the last day of a shorter month.
			tbx_next_date.Text = Conversions.ToDate(lbl_date.Text).AddMonths(months).ToString("yyyy/MM/dd");
		}

		/// <summary>
		/// Copies the entries into the public fields the karte writes from; false when the date
		/// or the medicine is missing.
		/// </summary>
		private bool StoreInput()
		{
			// The date and the medicine name are required; the next date is optional but must
			// parse if given.
			if (!Information.IsDate(lbl_date.Text) || cbbx_medicine_name.Text.Trim().Length == 0)
			{
				return false;
			}
			if (tbx_next_date.Text.Trim().Length != 0 && !Information.IsDate(tbx_next_date.Text))
			{
				return false;
			}
			nomi_date = lbl_date.Text;
			nomi_name = cbbx_medicine_name.Text.Trim();
			nomi_date_next = tbx_next_date.Text.Trim();
			return true;
		}

		// The flea master's rows listed in the medicine box.
		private DataTable m_medicines;

		/// <summary>
		/// Lists the medicines of the flea master (MST_NOMI) in the medicine box, in their order; the
		/// box's index maps to the master row.
		/// </summary>
		private void ListMedicines()
		{
			// Filled into a new table, so a failed read leaves m_medicines and the list as they
			// were.
			DataTable medicines = new DataTable();
			try
			{
				using (System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter("SELECT * FROM " + w.ac.MST_NOMI + " ORDER BY sort_no", w.ac.ConnectionString2))
				{
					adapter.Fill(medicines);
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
				return;
			}
			m_medicines = medicines;
			m_id_map.Clear();
			cbbx_medicine_name.Items.Clear();
			for (int i = 0; i < medicines.Rows.Count; i++)
			{
				// Items.Add returns the new item's index, which is mapped to row i of the master.
				m_id_map[cbbx_medicine_name.Items.Add(Conversions.ToString(medicines.Rows[i]["nomi_name"]))] = i;
			}
		}

		/// <summary>
		/// The medicine chosen from the list gives the next date: its months of effect (tekiyou) after
		/// the flea date.
		/// </summary>
		private void ApplyMedicine()
		{
			int index;
			// No selection (index -1) or typed text has no entry, so the next date stays as it is.
			if (!m_id_map.TryGetValue(cbbx_medicine_name.SelectedIndex, out index))
			{
				return;
			}
			object months = m_medicines.Rows[index]["tekiyou"];
			// A blank or non-numeric months value leaves the next date unchanged.
			if (Information.IsNumeric(months))
			{
				JumpNextDate(Conversions.ToInteger(months));
			}
		}
	}
}
