/*
 * Shows a customer's memo rows in a read-only grid. A click or Enter on a data row opens that row
 * in DialogVisitMemoAddEdit. Only grid rows that map onto customer_names_table_ are opened.
 */
using System;
using System.Data;
using System.Windows.Forms;

namespace EvviZo
{
   public partial class DialogVisitMemoList
   {
      private void DialogVisitMemoList_Load(object sender, EventArgs e)
      {
         this.lbl_cust_no_and_name.Text = this.customer_id_.ToString();
         this.c1fg.AllowEditing = false;
      }

      private void DialogVisitMemoList_Shown(object sender, EventArgs e)
      {
         this.c1fg.Focus();
      }

      /// <summary>
      /// A click on a memo row opens it for editing.
      /// </summary>
      private void c1fg_MouseClick(object sender, MouseEventArgs e)
      {
         // Header rows sit below Rows.Fixed, so clicks on them open nothing.
         if (this.c1fg.MouseRow >= this.c1fg.Rows.Fixed)
         {
            EditMemo(this.c1fg.MouseRow);
         }
      }

      /// <summary>
      /// Enter on a memo row opens it for editing.
      /// </summary>
      private void c1fg_KeyPress(object sender, KeyPressEventArgs e)
      {
         if (e.KeyChar == (char)Keys.Enter && this.c1fg.Row >= this.c1fg.Rows.Fixed)
         {
            EditMemo(this.c1fg.Row);
         }
      }

      private void EditMemo(int gridRow)
      {
         // Data rows follow the fixed rows. With one fixed row, grid row 3 maps to table row 2.
         int idx = gridRow - this.c1fg.Rows.Fixed;
         // Rows outside the table's range return quietly instead of throwing.
         if (idx < 0 || idx >= this.customer_names_table_.Rows.Count)
         {
            return;
         }
         // ShowDialog blocks until the editor closes, and using then disposes it.
         using (DialogVisitMemoAddEdit dlg = new DialogVisitMemoAddEdit(this.customer_names_table_.Rows[idx], new w.PetRecord()))
         {
            dlg.ShowDialog(this);
         }
      }
   }
}
