using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    // The constants and connections class; App.Settings.AppConfig is its readable copy and holds
    // the members (see App.Settings.AppConfig), so ac and AppConfig name the same things.
    internal class ac : App.Settings.AppConfig
    {
        // The server's share path (AppConfig's own "a" is the native key call).
        internal static readonly string a = Conversions.ToString(ResourceStrings.bzhm());
    }
}
