/*
 * Holds the dialog's constructor, its cancel handler, a purge of old filaria rows, and highlight
 * tracking for LabelEx controls. The constructor sets field defaults and then calls
 * InitializeComponent. cleanup_registered_info reads matching rows first and deletes them by id in
 * one batch. LabelEx_Selected and LabelEx_Selected_Cancel share m_lbselected, which records the
 * label these two methods last highlighted.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using w;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogFilariaAddEdit : Form
	{
		/// <summary>
		/// Field defaults are assigned before InitializeComponent builds the controls.
		/// </summary>
		public DialogFilariaAddEdit()
		{
			this.is_inject = false;
			this.quantity = string.Empty;
			this.serial_no = string.Empty;
			this.monthlist = new List<bool>();
			this.m_is_student = false;
			this.m_lbselected = null;
			this.current_date = string.Empty;
			this.m_dic_month = new Dictionary<int, int>();
			this.year_range = 10;
			this.m_is_sales_product = false;
			this.m_Product_Category = String.Empty;
			this.InitializeComponent();
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			this.Close();
		}

		private void cleanup_registered_info()
		{
			try
			{
				// The cutoff is the server's current date minus ten years, so rows whose next date
				// falls on or before it are matched.
				string selectCommandText = "SELECT * FROM " + w.ac.MST_FILARIA + " WHERE (DATE_NEXT<=DATEADD(year,-10,GETDATE()))";
				DataTable dataTable = new DataTable();
				using (SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(selectCommandText, w.ac.ConnectionString2))
				{
					sqlDataAdapter.Fill(dataTable);
				}
				if (dataTable.Rows.Count > 0)
				{
					StringBuilder stringBuilder = new StringBuilder();
					// Adds one DELETE per row to a single batch, using FILARIA_ID converted to an
					// integer.
					foreach (DataRow dataRow in dataTable.Rows)
					{
						stringBuilder.Append("DELETE FROM " + w.ac.MST_FILARIA + " WHERE FILARIA_ID=" + Conversions.ToString(Conversions.ToInteger(dataRow["FILARIA_ID"])) + ";");
					}
					using (SqlConnection sqlConnection = new SqlConnection(w.ac.ConnectionString2))
					{
						sqlConnection.Open();
						SqlCommand sqlCommand = sqlConnection.CreateCommand();
						sqlCommand.CommandText = stringBuilder.ToString();
						sqlCommand.ExecuteNonQuery();
					}
				}
			}
			catch (Exception ex)
			{
				// Any error from reading or deleting is caught and cleared, so the method returns
				// without reporting it.
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
		}

		private void LabelEx_Selected(ref LabelEx lbl)
		{
			// Selecting the label that is already selected changes nothing.
			if (lbl == this.m_lbselected)
			{
				return;
			}
			// The previous label goes back to Control colors before the new one is highlighted.
			if (this.m_lbselected != null)
			{
				this.m_lbselected.BackColor = SystemColors.Control;
				this.m_lbselected.BorderColor = SystemColors.Control;
			}
			lbl.BackColor = SystemColors.ControlLight;
			lbl.BorderColor = Color.Black;
			this.m_lbselected = lbl;
		}

		private void LabelEx_Selected_Cancel()
		{
			// With no label selected, there is nothing to reset.
			if (this.m_lbselected == null)
			{
				return;
			}
			this.m_lbselected.BackColor = SystemColors.Control;
			this.m_lbselected.BorderColor = SystemColors.Control;
			this.m_lbselected = null;
		}
	}
}
