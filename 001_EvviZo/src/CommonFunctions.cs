using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
    /// <summary>
    /// FormSales names the helper class w.e by this name (global::EvviZo.CommonFunctions.X); w.e is static, so the
    /// members FormSales calls hand on to it.
    /// </summary>
    internal static class CommonFunctions
    {
        internal static bool CheckPassword(global::w.ac.PasswordType pw_type)
        {
            return global::w.e.CheckPassword(pw_type);
        }

        internal static void OnReturnHome()
        {
            global::w.e.BeforeModeChange();
        }

        internal static void DrawImgGradBtn(Button btn, Image img, RectangleF rect, Color[] colors_off, Color[] colors_on)
        {
            global::w.e.DrawImgGradBtn(btn, img, rect, colors_off, colors_on);
        }
    }
}
