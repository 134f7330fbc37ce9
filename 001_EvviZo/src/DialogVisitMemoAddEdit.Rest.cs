using System;
using System.Data;
using System.Windows.Forms;

namespace EvviZo
{
   public partial class DialogVisitMemoAddEdit
   {
      /// <summary>
      /// When editing, the memo text of the row is shown (its last text column).
      /// </summary>
      private void DialogVisitMemoAddEdit_Load(object sender, EventArgs e)
      {
         if (this.visitmemo_row_ != null && this.visitmemo_row_.Table.Columns.Count > 0)
         {
            this.tbx_visit_memo.Text = Convert.ToString(this.visitmemo_row_[this.visitmemo_row_.Table.Columns.Count - 1]);
         }
      }

      private void DialogVisitMemoAddEdit_Shown(object sender, EventArgs e)
      {
         this.tbx_visit_memo.Focus();
         this.tbx_visit_memo.SelectionStart = this.tbx_visit_memo.TextLength;
      }

      /// <summary>
      /// OK: the caller reads the memo from tbx_visit_memo once is_done_ is set.
      /// </summary>
      private void btn_ok_Click(object sender, EventArgs e)
      {
         this.is_done_ = true;
         this.DialogResult = DialogResult.OK;
      }
   }
}
