using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
    /// <summary>
    /// FormSales names the helper class w.EtcFunction by this name (global::EvviZo.CommonFunctions.X); w.EtcFunction is static, so the
    /// members FormSales calls hand on to it.
    /// </summary>
    internal static class CommonFunctions
    {
        internal static bool CheckPassword(global::w.ac.PasswordType pw_type)
        {
            return global::w.EtcFunction.CheckPassword(pw_type);
        }

        internal static void OnReturnHome()
        {
            global::w.EtcFunction.BeforeModeChange();
        }

        internal static void DrawImgGradBtn(Button btn, Image img, RectangleF rect, Color[] colors_off, Color[] colors_on)
        {
            global::w.EtcFunction.DrawImgGradBtn(btn, img, rect, colors_off, colors_on);
        }
    }
}
