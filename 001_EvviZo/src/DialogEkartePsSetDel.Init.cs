/*
 * Builds a dialog of three set checkboxes and deletes the checked sets in one transaction. Load
 * labels the boxes from m_dt_ps_set and calls UpdateOkButton, as each CheckedChanged handler does.
 * That method enables OK only while at least one box is checked. OK closes the dialog with
 * DialogResult OK after the commit.
 */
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

		private void cbx_ps_set2_CheckedChanged(object sender, EventArgs e)
		{
			UpdateOkButton();
		}

		private void cbx_ps_set3_CheckedChanged(object sender, EventArgs e)
		{
			UpdateOkButton();
		}

		// The checked sets are deleted with their items by the statement SavePsSet clears a set with.
		private void btn_ok_Click(object sender, EventArgs e)
		{
			// Box index i stands for set number i + 1, the same numbering Load uses for the
			// labels.
			CheckBox[] boxes = { cbx_ps_set1, cbx_ps_set2, cbx_ps_set3 };
			try
			{
				using (System.Data.SqlClient.SqlConnection sql_con = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					sql_con.Open();
					System.Data.SqlClient.SqlCommand sql_cmd = sql_con.CreateCommand();
					// If an exception skips Commit, disposing the connection rolls the transaction
					// back. Either every checked set is deleted or none is.
					sql_cmd.Transaction = sql_con.BeginTransaction();
					// The pet comes from the first row, so an empty m_dt_ps_set throws here and is
					// reported as a failure.
					string pet = Conversions.ToString(m_dt_ps_set.Rows[0][(string)global::g.kk.yha()]);
					for (int i = 0; i < boxes.Length; i++)
					{
						if (boxes[i].Checked)
						{
							// With boxes 1 and 3 checked, this pair of statements runs for set
							// numbers 1 and 3 and is skipped for 2.
							sql_cmd.CommandText = (string)global::g.kk.adpt() + global::w.ac.i + (string)global::g.kk.ayby() + global::w.ac.ob + (string)global::g.kk.ypz() + pet + (string)global::g.kk.aybz() + Conversions.ToString(i + 1) + (string)global::g.kk.ycw() + (string)global::g.kk.yqa();
							sql_cmd.ExecuteNonQuery();
							sql_cmd.CommandText = (string)global::g.kk.yyl() + global::w.ac.ob + (string)global::g.kk.ypz() + pet + (string)global::g.kk.aybz() + Conversions.ToString(i + 1) + (string)global::g.kk.yqa();
							sql_cmd.ExecuteNonQuery();
						}
					}
					sql_cmd.Transaction.Commit();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show((string)global::g.kk.ayca() + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				// A failure leaves the dialog open with nothing committed.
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
				// The default label is the g.kk.zos() text plus the set number; for i = 1 it ends
				// in 2. A matching row's name replaces it.
				string name = (string)global::g.kk.zos() + Conversions.ToString(i + 1);
				// If Select throws, the default name stays and the remaining boxes are still
				// labelled.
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
			// Called after labelling, so OK starts disabled until a box is checked.
			UpdateOkButton();
		}

		private void UpdateOkButton()
		{
			btn_ok.Enabled = cbx_ps_set1.Checked || cbx_ps_set2.Checked || cbx_ps_set3.Checked;
		}
	}
}
