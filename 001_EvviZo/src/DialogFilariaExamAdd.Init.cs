/*
 * Dialog for entering one pet's filaria exam, in insert mode (add button) or update mode (edit
 * button), with m_fk_dataset holding the record. Load copies m_fila_exam_date into both date
 * labels and, in update mode, fills the controls from m_fk_dataset. When lbl_fk_date holds a valid
 * date, up to two earlier exams for pet_id are queried and shown by ShowOldResult. Both buttons
 * call StoreInput first, then set their own flag (is_edited or m_is_regist) and close.
 */
using System.Collections.Generic;
using System;
using System.Windows.Forms;
using System.Data;
using System.Data.SqlClient;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogFilariaExamAdd
	{
		private System.ComponentModel.IContainer components;

		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.btn_add = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.lbl_fk_date = new System.Windows.Forms.Label();
			this.btn_edit = new System.Windows.Forms.Button();
			this.Label9 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Panel3 = new System.Windows.Forms.Panel();
			this.Label5 = new System.Windows.Forms.Label();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.LabelEx9 = new LabelEx();
			this.LabelEx10 = new LabelEx();
			this.lbl_outorder_dateresult_secondlast = new LabelEx();
			this.lbl_antigen_dateresult_secondlast = new LabelEx();
			this.LabelEx13 = new LabelEx();
			this.lbl_outorder_dateresult_last = new LabelEx();
			this.lbl_antigen_dateresult_last = new LabelEx();
			this.lbl_mf_dateresult_secondlast = new LabelEx();
			this.lbl_mf_dateresult_last = new LabelEx();
			this.LabelEx18 = new LabelEx();
			this.LabelEx19 = new LabelEx();
			this.cbx_outer = new System.Windows.Forms.CheckBox();
			this.cbx_mf = new System.Windows.Forms.CheckBox();
			this.cbx_antigen = new System.Windows.Forms.CheckBox();
			this.cbbx_result = new System.Windows.Forms.ComboBox();
			this.pnl_btns = new System.Windows.Forms.Panel();
			this.pnl_old = new System.Windows.Forms.Panel();
			this.pnl_ver2 = new System.Windows.Forms.Panel();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.lbl_fk_date_ver2 = new System.Windows.Forms.Label();
			this.Panel4 = new System.Windows.Forms.Panel();
			this.Label10 = new System.Windows.Forms.Label();
			this.Label11 = new System.Windows.Forms.Label();
			this.Label12 = new System.Windows.Forms.Label();
			this.Label13 = new System.Windows.Forms.Label();
			this.Label14 = new System.Windows.Forms.Label();
			this.Label15 = new System.Windows.Forms.Label();
			this.cbbx_result_mf = new System.Windows.Forms.ComboBox();
			this.cbbx_result_outorder = new System.Windows.Forms.ComboBox();
			this.cbbx_result_antigen = new System.Windows.Forms.ComboBox();
			this.Panel3.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.pnl_btns.SuspendLayout();
			this.pnl_old.SuspendLayout();
			this.pnl_ver2.SuspendLayout();
			this.Panel4.SuspendLayout();
			this.SuspendLayout();
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(12, 12);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 0;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(106, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 1;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// lbl_fk_date
			//
			this.lbl_fk_date.Location = new System.Drawing.Point(200, 12);
			this.lbl_fk_date.Name = "lbl_fk_date";
			this.lbl_fk_date.Size = new System.Drawing.Size(100, 20);
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(306, 12);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 3;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(400, 12);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(100, 20);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(506, 12);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(612, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(12, 46);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// Panel3
			//
			this.Panel3.Location = new System.Drawing.Point(118, 46);
			this.Panel3.Name = "Panel3";
			this.Panel3.Size = new System.Drawing.Size(200, 120);
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(324, 46);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(430, 46);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// LabelEx9
			//
			this.LabelEx9.Location = new System.Drawing.Point(636, 46);
			this.LabelEx9.Name = "LabelEx9";
			this.LabelEx9.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx10
			//
			this.LabelEx10.Location = new System.Drawing.Point(12, 172);
			this.LabelEx10.Name = "LabelEx10";
			this.LabelEx10.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_outorder_dateresult_secondlast
			//
			this.lbl_outorder_dateresult_secondlast.Location = new System.Drawing.Point(118, 172);
			this.lbl_outorder_dateresult_secondlast.Name = "lbl_outorder_dateresult_secondlast";
			this.lbl_outorder_dateresult_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_antigen_dateresult_secondlast
			//
			this.lbl_antigen_dateresult_secondlast.Location = new System.Drawing.Point(224, 172);
			this.lbl_antigen_dateresult_secondlast.Name = "lbl_antigen_dateresult_secondlast";
			this.lbl_antigen_dateresult_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx13
			//
			this.LabelEx13.Location = new System.Drawing.Point(330, 172);
			this.LabelEx13.Name = "LabelEx13";
			this.LabelEx13.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_outorder_dateresult_last
			//
			this.lbl_outorder_dateresult_last.Location = new System.Drawing.Point(436, 172);
			this.lbl_outorder_dateresult_last.Name = "lbl_outorder_dateresult_last";
			this.lbl_outorder_dateresult_last.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_antigen_dateresult_last
			//
			this.lbl_antigen_dateresult_last.Location = new System.Drawing.Point(542, 172);
			this.lbl_antigen_dateresult_last.Name = "lbl_antigen_dateresult_last";
			this.lbl_antigen_dateresult_last.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_mf_dateresult_secondlast
			//
			this.lbl_mf_dateresult_secondlast.Location = new System.Drawing.Point(648, 172);
			this.lbl_mf_dateresult_secondlast.Name = "lbl_mf_dateresult_secondlast";
			this.lbl_mf_dateresult_secondlast.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_mf_dateresult_last
			//
			this.lbl_mf_dateresult_last.Location = new System.Drawing.Point(12, 198);
			this.lbl_mf_dateresult_last.Name = "lbl_mf_dateresult_last";
			this.lbl_mf_dateresult_last.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx18
			//
			this.LabelEx18.Location = new System.Drawing.Point(118, 198);
			this.LabelEx18.Name = "LabelEx18";
			this.LabelEx18.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx19
			//
			this.LabelEx19.Location = new System.Drawing.Point(224, 198);
			this.LabelEx19.Name = "LabelEx19";
			this.LabelEx19.Size = new System.Drawing.Size(100, 20);
			//
			// cbx_outer
			//
			this.cbx_outer.Location = new System.Drawing.Point(330, 198);
			this.cbx_outer.Name = "cbx_outer";
			this.cbx_outer.Size = new System.Drawing.Size(120, 20);
			this.cbx_outer.TabIndex = 22;
			this.cbx_outer.UseVisualStyleBackColor = true;
			//
			// cbx_mf
			//
			this.cbx_mf.Location = new System.Drawing.Point(456, 198);
			this.cbx_mf.Name = "cbx_mf";
			this.cbx_mf.Size = new System.Drawing.Size(120, 20);
			this.cbx_mf.TabIndex = 23;
			this.cbx_mf.UseVisualStyleBackColor = true;
			//
			// cbx_antigen
			//
			this.cbx_antigen.Location = new System.Drawing.Point(582, 198);
			this.cbx_antigen.Name = "cbx_antigen";
			this.cbx_antigen.Size = new System.Drawing.Size(120, 20);
			this.cbx_antigen.TabIndex = 24;
			this.cbx_antigen.UseVisualStyleBackColor = true;
			//
			// cbbx_result
			//
			this.cbbx_result.Location = new System.Drawing.Point(12, 224);
			this.cbbx_result.Name = "cbbx_result";
			this.cbbx_result.Size = new System.Drawing.Size(160, 23);
			this.cbbx_result.TabIndex = 25;
			//
			// pnl_btns
			//
			this.pnl_btns.Location = new System.Drawing.Point(178, 224);
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_old
			//
			this.pnl_old.Location = new System.Drawing.Point(384, 224);
			this.pnl_old.Name = "pnl_old";
			this.pnl_old.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_ver2
			//
			this.pnl_ver2.Location = new System.Drawing.Point(590, 224);
			this.pnl_ver2.Name = "pnl_ver2";
			this.pnl_ver2.Size = new System.Drawing.Size(200, 120);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(12, 350);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(118, 350);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_fk_date_ver2
			//
			this.lbl_fk_date_ver2.Location = new System.Drawing.Point(224, 350);
			this.lbl_fk_date_ver2.Name = "lbl_fk_date_ver2";
			this.lbl_fk_date_ver2.Size = new System.Drawing.Size(100, 20);
			//
			// Panel4
			//
			this.Panel4.Location = new System.Drawing.Point(330, 350);
			this.Panel4.Name = "Panel4";
			this.Panel4.Size = new System.Drawing.Size(200, 120);
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(536, 350);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(100, 20);
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(642, 350);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(100, 20);
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(12, 476);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(100, 20);
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(118, 476);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(224, 476);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(330, 476);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_result_mf
			//
			this.cbbx_result_mf.Location = new System.Drawing.Point(436, 476);
			this.cbbx_result_mf.Name = "cbbx_result_mf";
			this.cbbx_result_mf.Size = new System.Drawing.Size(160, 23);
			this.cbbx_result_mf.TabIndex = 39;
			//
			// cbbx_result_outorder
			//
			this.cbbx_result_outorder.Location = new System.Drawing.Point(602, 476);
			this.cbbx_result_outorder.Name = "cbbx_result_outorder";
			this.cbbx_result_outorder.Size = new System.Drawing.Size(160, 23);
			this.cbbx_result_outorder.TabIndex = 40;
			//
			// cbbx_result_antigen
			//
			this.cbbx_result_antigen.Location = new System.Drawing.Point(12, 505);
			this.cbbx_result_antigen.Name = "cbbx_result_antigen";
			this.cbbx_result_antigen.Size = new System.Drawing.Size(160, 23);
			this.cbbx_result_antigen.TabIndex = 41;
			//
			// DialogFilariaExamAdd
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 540);
			this.Controls.Add(this.cbbx_result_antigen);
			this.Controls.Add(this.cbbx_result_outorder);
			this.Controls.Add(this.cbbx_result_mf);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.Panel4);
			this.Controls.Add(this.lbl_fk_date_ver2);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.pnl_ver2);
			this.Controls.Add(this.pnl_old);
			this.Controls.Add(this.pnl_btns);
			this.Controls.Add(this.cbbx_result);
			this.Controls.Add(this.cbx_antigen);
			this.Controls.Add(this.cbx_mf);
			this.Controls.Add(this.cbx_outer);
			this.Controls.Add(this.LabelEx19);
			this.Controls.Add(this.LabelEx18);
			this.Controls.Add(this.lbl_mf_dateresult_last);
			this.Controls.Add(this.lbl_mf_dateresult_secondlast);
			this.Controls.Add(this.lbl_antigen_dateresult_last);
			this.Controls.Add(this.lbl_outorder_dateresult_last);
			this.Controls.Add(this.LabelEx13);
			this.Controls.Add(this.lbl_antigen_dateresult_secondlast);
			this.Controls.Add(this.lbl_outorder_dateresult_secondlast);
			this.Controls.Add(this.LabelEx10);
			this.Controls.Add(this.LabelEx9);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.Panel3);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.lbl_fk_date);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogFilariaExamAdd";
			this.Panel3.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.pnl_btns.ResumeLayout(false);
			this.pnl_old.ResumeLayout(false);
			this.pnl_ver2.ResumeLayout(false);
			this.Panel4.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void btn_edit_Click(object sender, EventArgs e)
		{
			StoreInput();
			// is_edited marks an update, whereas m_is_regist marks a new record, so a caller can
			// tell the two apart after Close.
			is_edited = true;
			Close();
		}

		private void btn_add_Click(object sender, EventArgs e)
		{
			StoreInput();
			m_is_regist = true;
			Close();
		}

		private void lbl_fk_date_TextChanged(object sender, EventArgs e)
		{
			// 検査日が決まったら、その日より前のこのペットの直近2回の検査結果を並べる
			lbl_fk_date_ver2.Text = lbl_fk_date.Text;
			// Text that is not a date, such as an empty label, returns early and leaves the
			// earlier-result labels unchanged.
			if (!Information.IsDate(lbl_fk_date.Text))
			{
				return;
			}
			DataTable exams = new DataTable();
			try
			{
				// Newest first with TOP 2, so row 0 is the last exam and row 1 the one before; the
				// strict < leaves out an exam on the same date.
				using (SqlDataAdapter adapter = new SqlDataAdapter("SELECT TOP 2 e.* FROM " + w.ac.TBL_FILA_EXAM + " e INNER JOIN " + w.ac.TBL_CONSULT_HISTORY + " h ON h.history_id = e.history_id WHERE h.gairai_id = @pet_id AND e.fila_exam_date < @exam_date ORDER BY e.fila_exam_date DESC", w.ac.ConnectionString1))
				{
					adapter.SelectCommand.Parameters.AddWithValue("@pet_id", pet_id);
					adapter.SelectCommand.Parameters.AddWithValue("@exam_date", Conversions.ToDate(lbl_fk_date.Text).ToString("yyyy/MM/dd"));
					adapter.Fill(exams);
				}
			}
			catch (Exception ex)
			{
				// On failure the labels and getOldFilaResultData keep their previous values.
				MessageBox.Show(ex.Message);
				return;
			}
			// With zero rows the flag is false and getOldFilaResultData is null.
			is_getOldFilaResultData = exams.Rows.Count > 0;
			getOldFilaResultData = is_getOldFilaResultData ? exams.Rows[0] : null;
			ShowOldResult(exams, 0, lbl_mf_dateresult_last, lbl_antigen_dateresult_last, lbl_outorder_dateresult_last);
			ShowOldResult(exams, 1, lbl_mf_dateresult_secondlast, lbl_antigen_dateresult_secondlast, lbl_outorder_dateresult_secondlast);
		}

		private void DialogFilariaExamAdd_Load(object sender, EventArgs e)
		{
			lbl_fk_date.Text = m_fila_exam_date;
			lbl_fk_date_ver2.Text = m_fila_exam_date;
			btn_add.Visible = m_qdl_mode == INSERT_MODE;
			btn_edit.Visible = m_qdl_mode == UPDATE_MODE;
			// Saved records of the old form (is_ver2 false) show their check boxes; others the result lists.
			bool ver2 = m_qdl_mode == INSERT_MODE || m_fk_dataset.is_ver2;
			pnl_ver2.Visible = ver2;
			pnl_old.Visible = !ver2;
			// In insert mode the controls keep their designer defaults.
			if (m_qdl_mode == UPDATE_MODE)
			{
				cbx_mf.Checked = m_fk_dataset.is_mf;
				cbx_antigen.Checked = m_fk_dataset.is_antigen;
				cbx_outer.Checked = m_fk_dataset.is_outer;
				cbbx_result.Text = m_fk_dataset.result;
				cbbx_result_mf.Text = m_fk_dataset.result_mf;
				cbbx_result_antigen.Text = m_fk_dataset.result_antigen;
				cbbx_result_outorder.Text = m_fk_dataset.result_outer;
			}
		}

		// The name the karte reads for m_fk_dataset.
		internal DataSet_FilaExam FilaExamDataSet
		{
			get { return m_fk_dataset; }
		}

		/// <summary>
		/// Set when the karte is to open the saved record's certificate once the dialog has closed.
		/// </summary>
		internal bool OpenCertificate;

		// Copies the results into the public fields and m_fk_dataset, which the karte writes from.
		private void StoreInput()
		{
			result_mf = cbbx_result_mf.Text;
			result_antigen = cbbx_result_antigen.Text;
			result_outorder = cbbx_result_outorder.Text;
			// The date comes from m_fila_exam_date, not from the label text.
			m_fk_dataset.fila_exam_date = m_fila_exam_date;
			m_fk_dataset.is_mf = cbx_mf.Checked;
			m_fk_dataset.is_antigen = cbx_antigen.Checked;
			m_fk_dataset.is_outer = cbx_outer.Checked;
			m_fk_dataset.result = cbbx_result.Text;
			m_fk_dataset.result_mf = result_mf;
			m_fk_dataset.result_antigen = result_antigen;
			m_fk_dataset.result_outer = result_outorder;
			// New records are marked ver2; an update keeps the is_ver2 the record already had.
			if (m_qdl_mode == INSERT_MODE)
			{
				m_fk_dataset.is_ver2 = true;
			}
		}

		/// <summary>
		/// Shows one earlier exam (index 0 the last, 1 the one before) as its date and result per test
		/// (microfilaria, antigen, outside lab); no such exam leaves the labels empty.
		/// </summary>
		private void ShowOldResult(DataTable exams, int index, Label mf, Label antigen, Label outorder)
		{
			string[] results = new string[] { "", "", "" };
			// If index is past the rows, e.g. index 1 with one row, all three labels are cleared.
			if (exams.Rows.Count > index)
			{
				DataRow row = exams.Rows[index];
				string date = Conversions.ToString(row["fila_exam_date"]);
				string[] columns = new string[] { "result_mf", "result_antigen", "result_outer" };
				for (int i = 0; i < columns.Length; i++)
				{
					// A null result gives an empty label; otherwise date D and result R show as "D
					// R".
					results[i] = Information.IsDBNull(row[columns[i]]) ? "" : date + " " + Conversions.ToString(row[columns[i]]);
				}
			}
			mf.Text = results[0];
			antigen.Text = results[1];
			outorder.Text = results[2];
		}
	}
}
