using System.Collections.Generic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Data;

namespace EvviZo
{
	public partial class DialogEkartePsSetDel
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_ok = new System.Windows.Forms.Button();
			this.Label1 = new System.Windows.Forms.Label();
			this.cbx_ps_set1 = new System.Windows.Forms.CheckBox();
			this.cbx_ps_set2 = new System.Windows.Forms.CheckBox();
			this.cbx_ps_set3 = new System.Windows.Forms.CheckBox();
			this.pbx_icon = new System.Windows.Forms.PictureBox();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.Panel1.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(218, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 1;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(312, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 2;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(406, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// cbx_ps_set1
			//
			this.cbx_ps_set1.Location = new System.Drawing.Point(512, 12);
			this.cbx_ps_set1.Name = "cbx_ps_set1";
			this.cbx_ps_set1.Size = new System.Drawing.Size(120, 20);
			this.cbx_ps_set1.TabIndex = 4;
			this.cbx_ps_set1.UseVisualStyleBackColor = true;
			//
			// cbx_ps_set2
			//
			this.cbx_ps_set2.Location = new System.Drawing.Point(638, 12);
			this.cbx_ps_set2.Name = "cbx_ps_set2";
			this.cbx_ps_set2.Size = new System.Drawing.Size(120, 20);
			this.cbx_ps_set2.TabIndex = 5;
			this.cbx_ps_set2.UseVisualStyleBackColor = true;
			//
			// cbx_ps_set3
			//
			this.cbx_ps_set3.Location = new System.Drawing.Point(12, 138);
			this.cbx_ps_set3.Name = "cbx_ps_set3";
			this.cbx_ps_set3.Size = new System.Drawing.Size(120, 20);
			this.cbx_ps_set3.TabIndex = 6;
			this.cbx_ps_set3.UseVisualStyleBackColor = true;
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new System.Drawing.Point(138, 138);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new System.Drawing.Size(100, 100);
			this.pbx_icon.TabStop = false;
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(244, 138);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(200, 120);
			this.GroupBox1.TabStop = false;
			//
			// DialogEkartePsSetDel
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 270);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.pbx_icon);
			this.Controls.Add(this.cbx_ps_set3);
			this.Controls.Add(this.cbx_ps_set2);
			this.Controls.Add(this.cbx_ps_set1);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkartePsSetDel";
			this.Panel1.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// The pet's prescription sets 1-3 as the treatment dialog read them (its set table): the checked
		// ones are deleted with their items.
		private const string COL_PET_ID = "pet_id";
		private const string COL_SET_NO = "set_no";
		private const string COL_PS_SET_ID = "ps_set_id";

		private void cbx_ps_set2_CheckedChanged(object sender, EventArgs e)
		{
			UpdateOkButton();
		}

		private void cbx_ps_set3_CheckedChanged(object sender, EventArgs e)
		{
			UpdateOkButton();
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			List<int> set_nos = new List<int>();
			CheckBox[] boxes = { cbx_ps_set1, cbx_ps_set2, cbx_ps_set3 };
			for (int i = 0; i < boxes.Length; i++)
			{
				if (boxes[i].Checked)
				{
					set_nos.Add(i + 1);
				}
			}
			if (m_dt_ps_set == null || m_dt_ps_set.Rows.Count == 0)
			{
				MessageBox.Show("削除する処方セットが登録されていません。", "処方セットの削除", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			if (MessageBox.Show("選択した処方セットを削除しますか？", "処方セットの削除", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
			{
				return;
			}
			try
			{
				using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.Q))
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					command.Transaction = connection.BeginTransaction();
					command.Parameters.AddWithValue("@pet_id", m_dt_ps_set.Rows[0][COL_PET_ID]);
					System.Data.SqlClient.SqlParameter set_no = command.Parameters.Add("@set_no", SqlDbType.Int);
					foreach (int no in set_nos)
					{
						set_no.Value = no;
						command.CommandText = "DELETE FROM " + global::w.ac.i + " WHERE " + COL_PS_SET_ID + " IN (SELECT " + COL_PS_SET_ID + " FROM " + global::w.ac.ob + " WHERE " + COL_PET_ID + " = @pet_id AND " + COL_SET_NO + " = @set_no)";
						command.ExecuteNonQuery();
						command.CommandText = "DELETE FROM " + global::w.ac.ob + " WHERE " + COL_PET_ID + " = @pet_id AND " + COL_SET_NO + " = @set_no";
						command.ExecuteNonQuery();
					}
					command.Transaction.Commit();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("処方セットを削除できませんでした。" + ex.Message, "処方セットの削除", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			DialogResult = System.Windows.Forms.DialogResult.OK;
		}

		private void cbx_ps_set1_CheckedChanged(object sender, EventArgs e)
		{
			UpdateOkButton();
		}

		// Each box shows its set's name as the treatment dialog names it; OK waits for a checked set.
		private void DialogEkartePsSetDel_Load(object sender, EventArgs e)
		{
			CheckBox[] boxes = { cbx_ps_set1, cbx_ps_set2, cbx_ps_set3 };
			for (int i = 0; i < boxes.Length; i++)
			{
				string name = "処方セット" + Conversions.ToString(i + 1);
				try
				{
					DataRow[] rows = m_dt_ps_set.Select((string)global::g.kk.ypc() + Conversions.ToString(i + 1));
					if (rows.Length > 0)
					{
						name = Conversions.ToString(rows[0][(string)global::g.kk.yqd()]);
					}
				}
				catch (Exception)
				{
				}
				boxes[i].Text = name;
			}
			UpdateOkButton();
		}

		private void UpdateOkButton()
		{
			btn_ok.Enabled = cbx_ps_set1.Checked || cbx_ps_set2.Checked || cbx_ps_set3.Checked;
		}
	}
}
