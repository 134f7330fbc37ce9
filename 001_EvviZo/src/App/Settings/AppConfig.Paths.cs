using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Names the insurance-claim dialogs read that AppConfig does not hold.
    internal partial class AppConfig
    {
        // Result file the web connector writes for the Anicom approval request (DialogInsAnicom).
        internal static readonly string G = Conversions.ToString(ResourceStrings.g7aa());

        // Result file the web connector writes for the iPet approval request (DialogInsIPet).
        internal static readonly string H = Conversions.ToString(ResourceStrings.g7ab());

        // Service code sent in the iPet online request.
        internal static readonly string ua = Conversions.ToString(ResourceStrings.g7ac());
    }
}
