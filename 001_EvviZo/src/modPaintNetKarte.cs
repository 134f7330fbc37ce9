/*
 * Holds the string constants FormPrint is keyed by: sheet-kind names, registry key paths built
 * from them, registry value names taken from w.ac, and the Japanese status and error texts shown
 * while print settings are handled. Each REG_KEYNAME_ and REG_SUBKEY_ constant is a single
 * backslash followed by a sheet name, so appending one to REG_KEYNAME_ROOT gives a subkey path;
 * for example REG_KEYNAME_ROOT + REG_KEYNAME_B5PORT ends in "\B5Port". The members taken from w.ac
 * are static readonly rather than const, so they receive w.ac's values when this class is first
 * initialized.
 */
namespace EvviZo
{
    /// <summary>
    /// Names FormPrint works with: the sheet kinds it is opened for (the A4PORT ... of w.ac and the
    /// per-form variants), the registry keys its printer settings are kept under (below
    /// ac.REG_KEYNAME_ROOT), the value names, and its messages.
    /// </summary>
    internal static class modPaintNetKarte
    {
        // Sheet kinds (the values of the ValdaVik twin's PaperRegistry).
        internal const string A4PORT = "A4Port";
        internal const string A4LAND = "A4Land";
        internal const string B5PORT = "B5Port";
        internal const string B6LAND = "B6Land";
        internal const string POSTCARD = "PostCard";
        internal const string HOSPCARD_PORT = "HospCardPort";
        internal const string HOSPCARD_LAND = "HospCardLand";

        // Forms with their own settings (FormPrint.m_reg_sheetname).
        internal const string A4PORT1 = "A4Port1";
        internal const string A4PORT2 = "A4Port2";
        internal const string A4PORT3 = "A4Port3";
        internal const string B5PORT1 = "B5Port1";
        internal const string B5PORT2 = "B5Port2";
        internal const string B5PORT3 = "B5Port3";
        internal const string B5PORTC = "B5PortC";
        internal const string POSTCARD1 = "PostCard1";
        internal const string POSTCARD2 = "PostCard2";
        internal const string POSTCARD3 = "PostCard3";
        internal const string HOSPCARD1 = "HospCard1";
        internal const string HOSPCARD2 = "HospCard2";

        // Registry keys of the printer settings.
        internal static readonly string REG_KEYNAME_ROOT = global::w.ac.REG_KEYNAME_ROOT;
        /// <summary>
        /// Each key is built by compile-time concatenation with its sheet constant above. Renaming
        /// a sheet constant therefore renames its registry key too, and settings already stored
        /// under the old key name would no longer be read.
        /// </summary>
        internal const string REG_KEYNAME_A4PORT = "\\" + A4PORT;
        internal const string REG_KEYNAME_A4LAND = "\\" + A4LAND;
        internal const string REG_KEYNAME_B5PORT = "\\" + B5PORT;
        internal const string REG_KEYNAME_B6LAND = "\\" + B6LAND;
        internal const string REG_KEYNAME_POSTCARD = "\\" + POSTCARD;
        internal const string REG_KEYNAME_HOSPCARD_PORT = "\\" + HOSPCARD_PORT;
        internal const string REG_KEYNAME_HOSPCARD_LAND = "\\" + HOSPCARD_LAND;
        /// <summary>
        /// SpecSheet is the only key in this group written as a literal rather than built from a
        /// sheet-kind constant.
        /// </summary>
        internal const string REG_KEYNAME_SPECSHEET = "\\SpecSheet";
        /// <summary>
        /// A4Port1, A4Port2 and the three B5Port forms use the REG_SUBKEY_ prefix, while A4Port3,
        /// B5PortC, the postcards and the hospital cards use REG_KEYNAME_. Both groups are built
        /// the same way.
        /// </summary>
        internal const string REG_SUBKEY_A4PORT1 = "\\" + A4PORT1;
        internal const string REG_SUBKEY_A4PORT2 = "\\" + A4PORT2;
        internal const string REG_SUBKEY_B5PORT1 = "\\" + B5PORT1;
        internal const string REG_SUBKEY_B5PORT2 = "\\" + B5PORT2;
        internal const string REG_SUBKEY_B5PORT3 = "\\" + B5PORT3;
        internal const string REG_KEYNAME_A4PORT3 = "\\" + A4PORT3;
        internal const string REG_KEYNAME_B5PORTC = "\\" + B5PORTC;
        internal const string REG_KEYNAME_POSTCARD1 = "\\" + POSTCARD1;
        internal const string REG_KEYNAME_POSTCARD2 = "\\" + POSTCARD2;
        internal const string REG_KEYNAME_POSTCARD3 = "\\" + POSTCARD3;
        internal const string REG_KEYNAME_HOSPCARD1 = "\\" + HOSPCARD1;
        internal const string REG_KEYNAME_HOSPCARD2 = "\\" + HOSPCARD2;

        // Value names of a printer setting.
        internal static readonly string REG_NAME_PRINTERNAME = global::w.ac.REG_NAME_PRINTERNAME;
        internal static readonly string REG_NAME_PAPERNAME = global::w.ac.REG_NAME_PAPERNAME;
        internal static readonly string REG_NAME_LANDSCAPE = global::w.ac.REG_NAME_LANDSCAPE;
        internal static readonly string REG_NAME_SOURCENAME = global::w.ac.REG_NAME_SOURCENAME;
        internal static readonly string REG_NAME_COLOR = global::w.ac.REG_NAME_COLOR;

        // Messages.
        internal const string msMsg1 = "印刷設定：プリンターの設定を読み込みます。";
        internal const string msMsg2 = "印刷設定：プリンターの設定を読み込みました。";
        internal const string msMsg3 = "印刷設定：プリンター［";
        internal const string msMsgB = "］の状態を表示します。";
        internal const string msMsgC = "］の状態を表示しました。";
        internal const string msMsg5 = "プリンターの詳しい設定は、コントロールパネルで行ってください。";
        /// <summary>
        /// msMsg7 opens a parenthesis around a step number with "（手順 ", and msMsg8 closes it before
        /// the printable-area text. msMsg9 is a CR LF line break.
        /// </summary>
        internal const string msMsg7 = "余白を設定できませんでした。（手順 ";
        internal const string msMsg8 = "）印刷できる範囲：";
        internal const string msMsg9 = "\r\n";
        internal const string msMsgA = "印刷設定";
        /// <summary>
        /// msMsg24, msMsg25 and msMsg26 frame the paper height and width in millimetres. For A4
        /// portrait they give "用紙の大きさ：縦 297mm × 横 210mm".
        /// </summary>
        internal const string msMsg24 = "用紙の大きさ：縦 ";
        internal const string msMsg25 = "mm × 横 ";
        internal const string msMsg26 = "mm";
        /// <summary>
        /// These texts report switching back to the default printer (通常使うプリンター).
        /// </summary>
        internal const string msMsg31 = "印刷設定：通常使うプリンターに戻します。";
        internal const string msMsg32 = "印刷設定：通常使うプリンターに戻しました。";
        /// <summary>
        /// msMsgWait means "printing", and msMsgDot is a lone period.
        /// </summary>
        internal const string msMsgWait = "印刷しています";
        internal const string msMsgDot = ".";
    }
}
