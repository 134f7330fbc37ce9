/*
 * Lists the rows of mdt_cust in a flex grid, with an extra check column in front. The delete
 * button stays enabled only while at least one row is checked. On delete, Ent_Flg and Ent_No are
 * set to 0 in both the customer and pet tables for each checked row's Ent_No, all in one
 * transaction, and then those rows are removed from the grid. g_liCust keeps each source row's
 * values as loaded. The grid rows hold the same values shifted one column to the right.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class DialogCustPetEnteringList
    {
        /// <summary>
        /// 来院中のまま残ったレコードを一覧にする（先頭列は削除するレコードのチェック）
        /// </summary>
        private void DialogCustPetEnteringList_Load(object sender, EventArgs e)
        {
            g_liCust.Clear();
            c1fg_list.Rows.Count = 1;
            c1fg_list.Rows.Fixed = 1;
            c1fg_list.Cols.Fixed = 0;
            // One extra column in front of the data columns holds the check box. When mdt_cust is
            // null the grid keeps only this column and the header row, so the dialog opens empty
            // instead of failing.
            c1fg_list.Cols.Count = 1 + (mdt_cust == null ? 0 : mdt_cust.Columns.Count);
            c1fg_list.Cols[0].DataType = typeof(bool);
            c1fg_list.Cols[0].Caption = "";
            if (mdt_cust == null)
            {
                return;
            }
            for (int col = 0; col < mdt_cust.Columns.Count; col++)
            {
                c1fg_list.Cols[col + 1].Caption = mdt_cust.Columns[col].ColumnName;
                c1fg_list.Cols[col + 1].AllowEditing = false;
            }
            foreach (DataRow row in mdt_cust.Rows)
            {
                g_liCust.Add(row.ItemArray);
                object[] items = new object[mdt_cust.Columns.Count + 1];
                items[0] = false;
                // CopyTo at index 1 shifts the values one place right, so grid column n+1 holds
                // data column n. btn_delete_Click relies on this when it adds 1 to the Ent_No
                // index.
                row.ItemArray.CopyTo(items, 1);
                c1fg_list.AddItem(items);
            }
        }

        private void DialogCustPetEnteringList_Shown(object sender, EventArgs e)
        {
            // Starts disabled each time the dialog is shown because no row is checked yet.
            // CellChecked turns it on later.
            btn_delete.Enabled = false;
            c1fg_list.Focus();
        }

        private void c1fg_list_CellChecked(object sender, RowColEventArgs e)
        {
            btn_delete.Enabled = CheckedRows().Count > 0;
        }

        private System.Collections.Generic.List<int> CheckedRows()
        {
            System.Collections.Generic.List<int> rows = new System.Collections.Generic.List<int>();
            for (int row = c1fg_list.Rows.Fixed; row < c1fg_list.Rows.Count; row++)
            {
                // A row counts as checked either by its check state or by a stored true value,
                // since column 0 is typed bool and its cells are filled with false at load.
                if (c1fg_list.GetCellCheck(row, 0) == CheckEnum.Checked || Equals(c1fg_list.GetData(row, 0), true))
                {
                    rows.Add(row);
                }
            }
            return rows;
        }

        /// <summary>
        /// チェックしたレコードの来院中フラグを顧客・ペットとも外す（MDIParentStart.ClearVisitingFlags と同じ更新）
        /// </summary>
        private void btn_delete_Click(object sender, EventArgs e)
        {
            System.Collections.Generic.List<int> rows = CheckedRows();
            if (rows.Count == 0)
            {
                return;
            }
            // Turns the data column index into a grid column index, e.g. Ent_No as data column 2
            // is grid column 3.
            int entNoCol = mdt_cust.Columns.IndexOf("Ent_No") + 1;
            using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
            {
                connection.Open();
                SqlCommand command = connection.CreateCommand();
                // Every update for every checked row runs in this one transaction and is committed
                // together at the end. If an exception occurs before Commit, nothing is committed.
                command.Transaction = connection.BeginTransaction();
                foreach (int row in rows)
                {
                    int entNo = Conversions.ToInteger(c1fg_list.GetData(row, entNoCol));
                    // Parameters are cleared on each pass so that @Ent_No is added once per row
                    // instead of piling up.
                    command.Parameters.Clear();
                    command.Parameters.AddWithValue("@Ent_No", entNo);
                    command.CommandText = "update " + global::w.ac.TBL_CUSTDATA + " set Ent_Flg = 0 , Ent_No = 0 where Ent_No = @Ent_No";
                    command.ExecuteNonQuery();
                    command.CommandText = "update " + global::w.ac.TBL_PETDATA + " set Ent_Flg = 0 , Ent_No = 0 where Ent_No = @Ent_No";
                    command.ExecuteNonQuery();
                }
                command.Transaction.Commit();
            }
            // Rows are removed from the highest index down, so the indexes still in the list keep
            // pointing at the same rows. Removing upward would shift every later row up by one.
            for (int i = rows.Count - 1; i >= 0; i--)
            {
                c1fg_list.Rows.Remove(rows[i]);
            }
            btn_delete.Enabled = false;
        }
    }
}
