using Microsoft.VisualBasic.CompilerServices;

namespace App.Settings
{
    // Texts the screens show: the family name of a new customer, messages and their captions, a combo box's "all" item.
    internal partial class AppConfig
    {
        // Family name a new customer has until its details are entered.
        internal static readonly string ui = Conversions.ToString(ResourceStrings.gtad());

        // The e-karte's dialogs: message texts, their captions, and the "all" item of their combo boxes.
        internal const string MESSAGE_CAPTION_1 = "お知らせ";

        internal const string MESSAGE_CAPTION_3 = "確認";

        internal const string MESSAGE_CAPTION_4 = "エラー";

        internal const string MESSAGE_EKARTE_18 = "メモを登録します。よろしいですか？";

        internal const string MESSAGE_EKARTE_19 = "このメモは他の端末で更新されています。最新の内容を表示します。";

        internal const string MESSAGE_EKARTE_20 = "メモの登録に失敗しました。\r\n";

        internal const string MESSAGE_EKARTE_24 = "投与回数の取得に失敗しました。\r\n";

        internal const string MESSAGE_CONSULT_USER_MODIFIED_1 = "MEMO";

        internal const string CBBX_ITEM_ALL = "すべて";
    }
}
