/*
 * Copies Ret into the three radio buttons when the dialog loads and copies the checked button back
 * into Ret when OK is pressed, then closes with DialogResult.OK.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
public partial class DialogRyokinDispType
{
   // Ret: 1 = 通常, 2 = 補足, 3 = 両方
   private void DialogRyokinDispType_Load(object sender, EventArgs e)
   {
      // A Ret outside 1 to 3 leaves every button unchecked.
      rbtn_disp_normal.Checked = Ret == 1;
      rbtn_disp_supplement.Checked = Ret == 2;
      rbtn_disp_both.Checked = Ret == 3;
   }

   private void btn_ok_Click(object sender, EventArgs e)
   {
      if (rbtn_disp_supplement.Checked)
      {
         Ret = 2;
      }
      else if (rbtn_disp_both.Checked)
      {
         Ret = 3;
      }
      else
      {
         // Reached when the normal button is checked or when none is, so OK always stores 1, 2 or
         // 3.
         Ret = 1;
      }
      DialogResult = DialogResult.OK;
      Close();
   }

   private void cbx_is_disp_tooltip_CheckedChanged(object sender, EventArgs e)
   {
   }
}
}
