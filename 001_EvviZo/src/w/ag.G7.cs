using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    // Settings of w.ag used by the insurance-claim dialogs.
    internal static partial class ag
    {
        // Time limit handed to the web connector of the online insurance requests.
        internal static int xjl()
        {
            int number = 0;
            string text = t((string)global::g.kk.g7ad()).Trim();
            if (Versioned.IsNumeric(text))
            {
                number = Conversions.ToInteger(text);
            }
            return number;
        }
    }
}
