using System;

namespace EvviZo
{
public partial class DialogSalesDetail
{
   // 売上行の表示: 列名は隠し文字列表 (g.kk) にあり、ここでは表示欄を埋めない
   private void DialogSalesDetail_Load(object sender, EventArgs e)
   {
   }
}
}
