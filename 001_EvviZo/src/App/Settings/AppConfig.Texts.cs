using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Texts the screens show: the family name of a new customer, messages and their captions, a combo box's "all" item.
    internal partial class AppConfig
    {
        // Family name a new customer has until its details are entered.
        internal static readonly string ui = Conversions.ToString(ResourceStrings.gtad());

        // The e-karte's dialogs: message texts, their captions, and the "all" item of their combo boxes.
        internal static readonly string MESSAGE_CAPTION_1 = Conversions.ToString(ResourceStrings.gxbbi());

        internal static readonly string MESSAGE_CAPTION_3 = Conversions.ToString(ResourceStrings.gxbbj());

        internal static readonly string MESSAGE_CAPTION_4 = Conversions.ToString(ResourceStrings.gxbbk());

        internal static readonly string MESSAGE_EKARTE_18 = Conversions.ToString(ResourceStrings.gxbbl());

        internal static readonly string MESSAGE_EKARTE_19 = Conversions.ToString(ResourceStrings.gxbbm());

        internal static readonly string MESSAGE_EKARTE_20 = Conversions.ToString(ResourceStrings.gxbbn());

        internal static readonly string MESSAGE_EKARTE_24 = Conversions.ToString(ResourceStrings.gxbbo());

        internal static readonly string MESSAGE_CONSULT_USER_MODIFIED_1 = Conversions.ToString(ResourceStrings.gxbbp());

        internal static readonly string CBBX_ITEM_ALL = Conversions.ToString(ResourceStrings.gxbbq());
    }
}
