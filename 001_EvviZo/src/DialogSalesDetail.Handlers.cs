/*
 * Fills two header labels from cells of row_sales when the dialog loads.
 */
using System;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
public partial class DialogSalesDetail
{
   // 売上行のカルテ番号と飼主名（列は売上の一覧 FormSpreadsheet が同じ売上行から読むもの）
   private void DialogSalesDetail_Load(object sender, EventArgs e)
   {
      lbl_karte_no.Text = Conversions.ToString(row_sales[(string)GlobalState.kk.aayt()]);
      // The name label joins two cells of the row, with a third string placed between them.
      lbl_custname.Text = Conversions.ToString(row_sales[(string)GlobalState.kk.aayu()]) + (string)GlobalState.kk.yly() + Conversions.ToString(row_sales[(string)GlobalState.kk.aayv()]);
   }
}
}
