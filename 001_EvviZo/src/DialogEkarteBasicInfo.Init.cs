using System.Collections.Generic;
using System;
using System.Windows.Forms;
using System.Data;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;

namespace EvviZo
{
	public partial class DialogEkarteBasicInfo
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_add = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_edit = new System.Windows.Forms.Button();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.tbx_basic_info = new System.Windows.Forms.TextBox();
			this.tbx_anamnesis = new System.Windows.Forms.TextBox();
			this.tbx_allergy = new System.Windows.Forms.TextBox();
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
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(500, 12);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(606, 12);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(12, 138);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_basic_info
			//
			this.tbx_basic_info.Location = new System.Drawing.Point(118, 138);
			this.tbx_basic_info.Name = "tbx_basic_info";
			this.tbx_basic_info.Size = new System.Drawing.Size(160, 23);
			this.tbx_basic_info.TabIndex = 7;
			//
			// tbx_anamnesis
			//
			this.tbx_anamnesis.Location = new System.Drawing.Point(284, 138);
			this.tbx_anamnesis.Name = "tbx_anamnesis";
			this.tbx_anamnesis.Size = new System.Drawing.Size(160, 23);
			this.tbx_anamnesis.TabIndex = 8;
			//
			// tbx_allergy
			//
			this.tbx_allergy.Location = new System.Drawing.Point(450, 138);
			this.tbx_allergy.Name = "tbx_allergy";
			this.tbx_allergy.Size = new System.Drawing.Size(160, 23);
			this.tbx_allergy.TabIndex = 9;
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(616, 138);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(88, 28);
			this.btn_dummy.TabIndex = 10;
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			// DialogEkarteBasicInfo
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 178);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.tbx_allergy);
			this.Controls.Add(this.tbx_anamnesis);
			this.Controls.Add(this.tbx_basic_info);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteBasicInfo";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// The pet's basic information, history and allergies as the karte shows them: a loaded record is
		// edited, none is added (the karte passes no row then).
		private const string COL_BASIC_INFO = "basic_info";
		private const string COL_ANAMNESIS = "anamnesis";
		private const string COL_ALLERGY = "allergy";

		private void btn_edit_Click(object sender, EventArgs e)
		{
			if (SaveBasicInfo(false))
			{
				DialogResult = System.Windows.Forms.DialogResult.OK;
			}
		}

		private void btn_add_Click(object sender, EventArgs e)
		{
			if (SaveBasicInfo(true))
			{
				DialogResult = System.Windows.Forms.DialogResult.OK;
			}
		}

		private void DialogEkarteBasicInfo_Load(object sender, EventArgs e)
		{
			btn_add.Visible = mycurDataRow == null;
			btn_edit.Visible = mycurDataRow != null;
			if (mycurDataRow != null)
			{
				tbx_basic_info.Text = Convert.ToString(mycurDataRow[COL_BASIC_INFO]);
				tbx_anamnesis.Text = Convert.ToString(mycurDataRow[COL_ANAMNESIS]);
				tbx_allergy.Text = Convert.ToString(mycurDataRow[COL_ALLERGY]);
			}
		}

		// Adds or updates the pet's record with the texts and a new update time, which the karte
		// compares before it opens the dialog again.
		private bool SaveBasicInfo(bool add)
		{
			try
			{
				using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					if (add)
					{
						command.CommandText = "INSERT INTO " + global::w.ac.Z + " (" + (string)global::g.kk.yha() + ", " + COL_BASIC_INFO + ", " + COL_ANAMNESIS + ", " + COL_ALLERGY + ", " + (string)global::g.kk.anxk() + ") VALUES (@pet_id, @basic_info, @anamnesis, @allergy, @updated)";
					}
					else
					{
						command.CommandText = "UPDATE " + global::w.ac.Z + " SET " + COL_BASIC_INFO + " = @basic_info, " + COL_ANAMNESIS + " = @anamnesis, " + COL_ALLERGY + " = @allergy, " + (string)global::g.kk.anxk() + " = @updated" + (string)global::g.kk.ypz() + "@pet_id" + (string)global::g.kk.yqa();
					}
					command.Parameters.AddWithValue("@pet_id", mycurPetNumId);
					command.Parameters.AddWithValue("@basic_info", tbx_basic_info.Text);
					command.Parameters.AddWithValue("@anamnesis", tbx_anamnesis.Text);
					command.Parameters.AddWithValue("@allergy", tbx_allergy.Text);
					command.Parameters.AddWithValue("@updated", DateAndTime.Now.ToString((string)global::g.kk.zfl()));
					command.ExecuteNonQuery();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
				return false;
			}
			return true;
		}
	}
}
