/*
 * A small dialog that adds or edits one pet's inquiry text. On load, a passed row shows the edit
 * button and fills the box; with no row, only the add button shows. Both buttons call SaveInquiry,
 * which runs an INSERT or an UPDATE with the pet id, the box text and the current time, and closes
 * with OK only if it succeeded. The template button lends the inquiry box to a template dialog and
 * keeps the result only when that dialog returns OK.
 */
using System.Collections.Generic;
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogEkarteInquiry
	{
		/// <summary>
		/// Layout is suspended while the controls are placed and added, then resumed once at the
		/// end.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Panel1 = new Panel();
			this.btn_cancel = new Button();
			this.btn_edit = new Button();
			this.tbx_inquiry = new TextBox();
			this.Label4 = new Label();
			this.btn_add = new Button();
			this.btn_dummy = new Button();
			this.btn_template = new Button();
			this.Panel1.SuspendLayout();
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
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(312, 12);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 2;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// tbx_inquiry
			//
			this.tbx_inquiry.Location = new System.Drawing.Point(406, 12);
			this.tbx_inquiry.Name = "tbx_inquiry";
			this.tbx_inquiry.Size = new System.Drawing.Size(160, 23);
			this.tbx_inquiry.TabIndex = 3;
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(572, 12);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(678, 12);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 5;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(12, 138);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(88, 28);
			this.btn_dummy.TabIndex = 6;
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			// btn_template
			//
			this.btn_template.Location = new System.Drawing.Point(106, 138);
			this.btn_template.Name = "btn_template";
			this.btn_template.Size = new System.Drawing.Size(88, 28);
			this.btn_template.TabIndex = 7;
			this.btn_template.UseVisualStyleBackColor = true;
			//
			// DialogEkarteInquiry
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 178);
			this.Controls.Add(this.btn_template);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.tbx_inquiry);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteInquiry";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// The pet's inquiry (問診) as the karte shows it: a loaded record is edited, none is added (the
		// karte passes no row then).
		private const string COL_INQUIRY = "inquiry";

		private void btn_edit_Click(object sender, EventArgs e)
		{
			// A failed save leaves DialogResult unset, so the dialog stays open with the text
			// still in the box.
			if (SaveInquiry(false))
			{
				DialogResult = DialogResult.OK;
			}
		}

		private void btn_add_Click(object sender, EventArgs e)
		{
			if (SaveInquiry(true))
			{
				DialogResult = DialogResult.OK;
			}
		}

		// A template chosen in the template dialog is shown in the inquiry box and kept on paste; on
		// cancel the box gets its text back.
		private void btn_template_Click(object sender, EventArgs e)
		{
			// The template dialog receives the box itself, so its text is saved first and put back
			// on any result other than OK.
			string before = tbx_inquiry.Text;
			DialogEkarteInquiryTpl dialog = new DialogEkarteInquiryTpl(tbx_inquiry);
			if (dialog.ShowDialog(this) == DialogResult.OK)
			{
				tbx_inquiry.Text = dialog.ResultText;
			}
			else
			{
				tbx_inquiry.Text = before;
			}
		}

		private void DialogEkarteInquiry_Load(object sender, EventArgs e)
		{
			// Exactly one of the add and edit buttons is visible, chosen by whether a row was
			// passed.
			btn_add.Visible = inquiry_row == null;
			btn_edit.Visible = inquiry_row != null;
			if (inquiry_row != null)
			{
				// Convert.ToString turns a DBNull inquiry into an empty string, so a null column
				// shows an empty box.
				tbx_inquiry.Text = Convert.ToString(inquiry_row[COL_INQUIRY]);
			}
		}

		// Adds or updates the pet's inquiry with a new update time, which the karte compares before it
		// opens the dialog again.
		private bool SaveInquiry(bool add)
		{
			try
			{
				using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					if (add)
					{
						// Only the values are parameters; the table and column names are
						// concatenated into the statement.
						command.CommandText = "INSERT INTO " + global::w.ac.I + " (" + (string)global::g.kk.yha() + ", " + COL_INQUIRY + ", " + (string)global::g.kk.anxd() + ") VALUES (@pet_id, @inquiry, @updated)";
					}
					else
					{
						command.CommandText = "UPDATE " + global::w.ac.I + " SET " + COL_INQUIRY + " = @inquiry, " + (string)global::g.kk.anxd() + " = @updated" + (string)global::g.kk.ypz() + "@pet_id" + (string)global::g.kk.yqa();
					}
					command.Parameters.AddWithValue("@pet_id", pet_id);
					command.Parameters.AddWithValue("@inquiry", tbx_inquiry.Text);
					// The time is stored as text in the given format.
					command.Parameters.AddWithValue("@updated", DateAndTime.Now.ToString((string)global::g.kk.zfl()));
					command.ExecuteNonQuery();
				}
			}
			catch (Exception ex)
			{
				// Any failure is shown as its message, and false is returned.
				MessageBox.Show(ex.Message);
				return false;
			}
			return true;
		}
	}
}
