/*
 * Builds a dialog with add, edit and cancel buttons and one caution text box, and saves that text
 * for m_pet_id. Load shows add when m_row is null and edit otherwise, and fills the box from the
 * row in the edit case. Both buttons go through SavePsCaution and set DialogResult to OK only when
 * it returns true.
 */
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
	public partial class DialogEkartePsCaution
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_add = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_edit = new System.Windows.Forms.Button();
			this.Label4 = new System.Windows.Forms.Label();
			this.tbx_ps_caution = new System.Windows.Forms.TextBox();
			this.btn_dummy = new System.Windows.Forms.Button();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(218, 12);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 1;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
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
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(406, 12);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 3;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(500, 12);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_ps_caution
			//
			this.tbx_ps_caution.Location = new System.Drawing.Point(606, 12);
			this.tbx_ps_caution.Name = "tbx_ps_caution";
			this.tbx_ps_caution.Size = new System.Drawing.Size(160, 23);
			this.tbx_ps_caution.TabIndex = 5;
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(12, 138);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(88, 28);
			this.btn_dummy.TabIndex = 6;
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			// DialogEkartePsCaution
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 178);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.tbx_ps_caution);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkartePsCaution";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// The pet's prescription caution as the karte shows it (its text is the karte's tooltip): a loaded
		// record is edited, none is added (the karte passes no row then).
		private const string COL_PET_ID = "pet_id";

		private void btn_add_Click(object sender, EventArgs e)
		{
			// Add rejects blank or whitespace-only text and puts focus back in the box before any
			// database work.
			if (tbx_ps_caution.Text.Trim() == "")
			{
				MessageBox.Show("処方の注意を入力してください。", "処方の注意の追加", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				tbx_ps_caution.Focus();
				return;
			}
			if (SavePsCaution(true))
			{
				// Setting DialogResult ends a modal dialog. After a failed save it stays open, and
				// the error message has already been shown.
				DialogResult = System.Windows.Forms.DialogResult.OK;
			}
		}

		private void btn_edit_Click(object sender, EventArgs e)
		{
			if (SavePsCaution(false))
			{
				DialogResult = System.Windows.Forms.DialogResult.OK;
			}
		}

		private void DialogEkartePsCaution_Load(object sender, EventArgs e)
		{
			btn_add.Visible = m_row == null;
			btn_edit.Visible = m_row != null;
			if (m_row != null)
			{
				// The column comes from g.kk.ancn(), the same column SavePsCaution writes the
				// caution into.
				tbx_ps_caution.Text = Convert.ToString(m_row[(string)global::g.kk.ancn()]);
			}
		}

		// Adds or updates the pet's caution with a new update time, which the karte compares before it
		// opens the dialog again.
		private bool SavePsCaution(bool add)
		{
			try
			{
				using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					if (add)
					{
						// Column names are built from the same g.kk calls as the UPDATE. The
						// values travel as the three parameters added below.
						command.CommandText = "INSERT INTO " + global::w.ac.P + " (" + COL_PET_ID + ", " + (string)global::g.kk.ancn() + ", " + (string)global::g.kk.ancr() + ") VALUES (@pet_id, @caution, @updated)";
					}
					else
					{
						// The WHERE matches on pet_id alone, so every row for that pet gets the
						// new caution and time.
						command.CommandText = "UPDATE " + global::w.ac.P + " SET " + (string)global::g.kk.ancn() + " = @caution, " + (string)global::g.kk.ancr() + " = @updated WHERE " + COL_PET_ID + " = @pet_id";
					}
					command.Parameters.AddWithValue("@pet_id", m_pet_id);
					command.Parameters.AddWithValue("@caution", tbx_ps_caution.Text);
					// The time is stored as text in the pattern g.kk.zfl() returns, not as a date
					// value.
					command.Parameters.AddWithValue("@updated", DateAndTime.Now.ToString((string)global::g.kk.zfl()));
					command.ExecuteNonQuery();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("処方の注意を保存できませんでした。" + ex.Message, "処方の注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				// A failure while opening, building or running the command shows the exception
				// message and returns false.
				return false;
			}
			return true;
		}
	}
}
